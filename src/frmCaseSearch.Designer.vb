<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCaseSearch))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.butGo = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.gvCases = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCaseNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCases = New DevExpress.XtraGrid.GridControl()
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butGo
        '
        Me.butGo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butGo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butGo.ImageOptions.SvgImage = CType(resources.GetObject("butGo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butGo.Location = New System.Drawing.Point(797, 402)
        Me.butGo.Name = "butGo"
        Me.butGo.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Select"
        ToolTipItem1.Text = "Select and open"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butGo.SuperTip = SuperToolTip1
        Me.butGo.TabIndex = 36
        Me.butGo.Text = "Select"
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(859, 402)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Cancel and close"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 35
        Me.butCancel.Text = "Cancel"
        '
        'gvCases
        '
        Me.gvCases.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCaseNumber, Me.colClientName, Me.colCaseDescription})
        Me.gvCases.GridControl = Me.gcCases
        Me.gvCases.Name = "gvCases"
        Me.gvCases.OptionsBehavior.Editable = False
        Me.gvCases.OptionsCustomization.AllowFilter = False
        Me.gvCases.OptionsFind.AlwaysVisible = True
        Me.gvCases.OptionsFind.ShowCloseButton = False
        Me.gvCases.OptionsFind.ShowFindButton = False
        Me.gvCases.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCases.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCases.OptionsView.ShowGroupPanel = False
        '
        'colCaseNumber
        '
        Me.colCaseNumber.Caption = "Case"
        Me.colCaseNumber.FieldName = "caseNumber"
        Me.colCaseNumber.MaxWidth = 100
        Me.colCaseNumber.MinWidth = 100
        Me.colCaseNumber.Name = "colCaseNumber"
        Me.colCaseNumber.Visible = True
        Me.colCaseNumber.VisibleIndex = 0
        Me.colCaseNumber.Width = 100
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client"
        Me.colClientName.FieldName = "clientName"
        Me.colClientName.MaxWidth = 300
        Me.colClientName.MinWidth = 300
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 1
        Me.colClientName.Width = 300
        '
        'colCaseDescription
        '
        Me.colCaseDescription.Caption = "Description"
        Me.colCaseDescription.FieldName = "caseDescription"
        Me.colCaseDescription.MinWidth = 200
        Me.colCaseDescription.Name = "colCaseDescription"
        Me.colCaseDescription.Visible = True
        Me.colCaseDescription.VisibleIndex = 2
        Me.colCaseDescription.Width = 200
        '
        'gcCases
        '
        Me.gcCases.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcCases.Location = New System.Drawing.Point(13, 12)
        Me.gcCases.MainView = Me.gvCases
        Me.gcCases.Name = "gcCases"
        Me.gcCases.Size = New System.Drawing.Size(902, 381)
        Me.gcCases.TabIndex = 39
        Me.gcCases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCases})
        '
        'frmCaseSearch
        '
        Me.AcceptButton = Me.butGo
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(932, 470)
        Me.ControlBox = False
        Me.Controls.Add(Me.gcCases)
        Me.Controls.Add(Me.butGo)
        Me.Controls.Add(Me.butCancel)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaseSearch"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Case Lookup"
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gvCases As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcCases As DevExpress.XtraGrid.GridControl
    Friend WithEvents colCaseNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseDescription As DevExpress.XtraGrid.Columns.GridColumn
End Class
