<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactsAll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactsAll))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.gcContacts = New DevExpress.XtraGrid.GridControl()
        Me.gvContacts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colContactName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.butSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcContacts
        '
        Me.gcContacts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcContacts.Location = New System.Drawing.Point(13, 37)
        Me.gcContacts.MainView = Me.gvContacts
        Me.gcContacts.Name = "gcContacts"
        Me.gcContacts.Size = New System.Drawing.Size(744, 351)
        Me.gcContacts.TabIndex = 0
        Me.gcContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvContacts})
        '
        'gvContacts
        '
        Me.gvContacts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colContactName, Me.colContactRole, Me.colClientName, Me.colClientID})
        Me.gvContacts.GridControl = Me.gcContacts
        Me.gvContacts.Name = "gvContacts"
        Me.gvContacts.OptionsBehavior.Editable = False
        Me.gvContacts.OptionsFind.AlwaysVisible = True
        Me.gvContacts.OptionsFind.ShowCloseButton = False
        Me.gvContacts.OptionsFind.ShowFindButton = False
        Me.gvContacts.OptionsView.EnableAppearanceEvenRow = True
        Me.gvContacts.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvContacts.OptionsView.ShowGroupPanel = False
        '
        'colContactName
        '
        Me.colContactName.Caption = "Contact Name"
        Me.colContactName.FieldName = "contactName"
        Me.colContactName.MaxWidth = 100
        Me.colContactName.MinWidth = 100
        Me.colContactName.Name = "colContactName"
        Me.colContactName.Visible = True
        Me.colContactName.VisibleIndex = 0
        Me.colContactName.Width = 100
        '
        'colContactRole
        '
        Me.colContactRole.Caption = "Role"
        Me.colContactRole.FieldName = "contactRole"
        Me.colContactRole.MaxWidth = 200
        Me.colContactRole.MinWidth = 200
        Me.colContactRole.Name = "colContactRole"
        Me.colContactRole.Visible = True
        Me.colContactRole.VisibleIndex = 1
        Me.colContactRole.Width = 200
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client"
        Me.colClientName.FieldName = "clientName"
        Me.colClientName.MinWidth = 200
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 2
        Me.colClientName.Width = 200
        '
        'colClientID
        '
        Me.colClientID.Caption = "Client ID"
        Me.colClientID.FieldName = "contactClientID"
        Me.colClientID.Name = "colClientID"
        '
        'butClose
        '
        Me.butClose.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(698, 398)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 1
        Me.butClose.Text = "Close"
        '
        'butSelect
        '
        Me.butSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.butSelect.ImageOptions.SvgImage = CType(resources.GetObject("butSelect.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSelect.Location = New System.Drawing.Point(636, 398)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Select"
        ToolTipItem1.Text = "Select and open"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.butSelect.SuperTip = SuperToolTip2
        Me.butSelect.TabIndex = 2
        Me.butSelect.Text = "Select"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(234, 13)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = "Select the contact to go to Client in the Client list"
        '
        'frmContactsAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 464)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.gcContacts)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContactsAll"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contacts (All)"
        CType(Me.gcContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gcContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvContacts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colContactName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
End Class
