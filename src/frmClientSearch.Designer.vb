<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientSearch
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientSearch))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.butSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblSearchString = New DevExpress.XtraEditors.LabelControl()
        Me.txtSearchString = New DevExpress.XtraEditors.TextEdit()
        Me.butSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.gcClients = New DevExpress.XtraGrid.GridControl()
        Me.gvClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.txtSearchString.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butSelect
        '
        Me.butSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSelect.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSelect.ImageOptions.SvgImage = CType(resources.GetObject("butSelect.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSelect.Location = New System.Drawing.Point(303, 260)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Select"
        ToolTipItem1.Text = "Select and open"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSelect.SuperTip = SuperToolTip1
        Me.butSelect.TabIndex = 20
        Me.butSelect.Text = "Select"
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(365, 260)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 19
        Me.butCancel.Text = "Cancel"
        '
        'lblSearchString
        '
        Me.lblSearchString.Location = New System.Drawing.Point(13, 13)
        Me.lblSearchString.Name = "lblSearchString"
        Me.lblSearchString.Size = New System.Drawing.Size(71, 13)
        Me.lblSearchString.TabIndex = 21
        Me.lblSearchString.Text = "Search String: "
        '
        'txtSearchString
        '
        Me.txtSearchString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSearchString.Location = New System.Drawing.Point(105, 12)
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(289, 20)
        Me.txtSearchString.TabIndex = 0
        '
        'butSearch
        '
        Me.butSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSearch.ImageOptions.Image = CType(resources.GetObject("butSearch.ImageOptions.Image"), System.Drawing.Image)
        Me.butSearch.Location = New System.Drawing.Point(400, 11)
        Me.butSearch.Name = "butSearch"
        Me.butSearch.Size = New System.Drawing.Size(23, 23)
        Me.butSearch.TabIndex = 1
        '
        'gcClients
        '
        Me.gcClients.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcClients.Location = New System.Drawing.Point(13, 40)
        Me.gcClients.MainView = Me.gvClients
        Me.gcClients.Name = "gcClients"
        Me.gcClients.Size = New System.Drawing.Size(410, 208)
        Me.gcClients.TabIndex = 24
        Me.gcClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClients})
        '
        'gvClients
        '
        Me.gvClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientID, Me.colClientName})
        Me.gvClients.GridControl = Me.gcClients
        Me.gvClients.Name = "gvClients"
        Me.gvClients.OptionsBehavior.Editable = False
        Me.gvClients.OptionsCustomization.AllowFilter = False
        Me.gvClients.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvClients.OptionsView.EnableAppearanceEvenRow = True
        Me.gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvClients.OptionsView.ShowGroupPanel = False
        '
        'colClientID
        '
        Me.colClientID.Caption = "ID"
        Me.colClientID.FieldName = "clientID"
        Me.colClientID.Name = "colClientID"
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client"
        Me.colClientName.FieldName = "clientName"
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 0
        '
        'frmClientSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 325)
        Me.Controls.Add(Me.gcClients)
        Me.Controls.Add(Me.butSearch)
        Me.Controls.Add(Me.txtSearchString)
        Me.Controls.Add(Me.lblSearchString)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.butCancel)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientSearch"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Client Search"
        CType(Me.txtSearchString.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSearchString As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSearchString As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
End Class
