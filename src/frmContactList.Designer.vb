<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactList))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtClientName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcContacts = New DevExpress.XtraGrid.GridControl()
        Me.gvContacts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colContactID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactRole = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactMobile = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.butContactAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.butView = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtClientName
        '
        Me.txtClientName.Location = New System.Drawing.Point(12, 25)
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Properties.ReadOnly = True
        Me.txtClientName.Size = New System.Drawing.Size(460, 20)
        Me.txtClientName.TabIndex = 0
        Me.txtClientName.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Client: "
        '
        'gcContacts
        '
        Me.gcContacts.Location = New System.Drawing.Point(12, 62)
        Me.gcContacts.MainView = Me.gvContacts
        Me.gcContacts.Name = "gcContacts"
        Me.gcContacts.Size = New System.Drawing.Size(516, 148)
        Me.gcContacts.TabIndex = 2
        Me.gcContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvContacts})
        '
        'gvContacts
        '
        Me.gvContacts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colContactID, Me.colClientID, Me.colContactName, Me.colContactRole, Me.colContactEmail, Me.colContactMobile, Me.colContactPhone})
        Me.gvContacts.GridControl = Me.gcContacts
        Me.gvContacts.Name = "gvContacts"
        Me.gvContacts.OptionsBehavior.Editable = False
        Me.gvContacts.OptionsCustomization.AllowFilter = False
        Me.gvContacts.OptionsFilter.AllowFilterEditor = False
        Me.gvContacts.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvContacts.OptionsView.EnableAppearanceEvenRow = True
        Me.gvContacts.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvContacts.OptionsView.ShowGroupPanel = False
        '
        'colContactID
        '
        Me.colContactID.Caption = "ID"
        Me.colContactID.FieldName = "contactID"
        Me.colContactID.Name = "colContactID"
        '
        'colClientID
        '
        Me.colClientID.Caption = "GridColumn1"
        Me.colClientID.FieldName = "contactClientID"
        Me.colClientID.Name = "colClientID"
        '
        'colContactName
        '
        Me.colContactName.Caption = "Name"
        Me.colContactName.FieldName = "contactName"
        Me.colContactName.MinWidth = 170
        Me.colContactName.Name = "colContactName"
        Me.colContactName.Visible = True
        Me.colContactName.VisibleIndex = 0
        Me.colContactName.Width = 170
        '
        'colContactRole
        '
        Me.colContactRole.Caption = "Role"
        Me.colContactRole.FieldName = "contactRole"
        Me.colContactRole.MinWidth = 200
        Me.colContactRole.Name = "colContactRole"
        Me.colContactRole.Visible = True
        Me.colContactRole.VisibleIndex = 1
        Me.colContactRole.Width = 200
        '
        'colContactEmail
        '
        Me.colContactEmail.Caption = "Email"
        Me.colContactEmail.FieldName = "contactEmail"
        Me.colContactEmail.MinWidth = 200
        Me.colContactEmail.Name = "colContactEmail"
        Me.colContactEmail.Visible = True
        Me.colContactEmail.VisibleIndex = 2
        Me.colContactEmail.Width = 200
        '
        'colContactMobile
        '
        Me.colContactMobile.Caption = "Mobile"
        Me.colContactMobile.FieldName = "contactMobile"
        Me.colContactMobile.MinWidth = 130
        Me.colContactMobile.Name = "colContactMobile"
        Me.colContactMobile.Visible = True
        Me.colContactMobile.VisibleIndex = 3
        Me.colContactMobile.Width = 130
        '
        'colContactPhone
        '
        Me.colContactPhone.Caption = "Office Phone"
        Me.colContactPhone.FieldName = "contactPhone"
        Me.colContactPhone.MinWidth = 130
        Me.colContactPhone.Name = "colContactPhone"
        Me.colContactPhone.Visible = True
        Me.colContactPhone.VisibleIndex = 4
        Me.colContactPhone.Width = 130
        '
        'butContactAdd
        '
        Me.butContactAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butContactAdd.ImageOptions.SvgImage = CType(resources.GetObject("butContactAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butContactAdd.Location = New System.Drawing.Point(12, 220)
        Me.butContactAdd.Name = "butContactAdd"
        Me.butContactAdd.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Add"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Add a contact to the client"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butContactAdd.SuperTip = SuperToolTip1
        Me.butContactAdd.TabIndex = 3
        Me.butContactAdd.Text = "Add"
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(472, 220)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Close"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.butClose.SuperTip = SuperToolTip2
        Me.butClose.TabIndex = 9
        Me.butClose.Text = "Close"
        '
        'butView
        '
        Me.butView.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butView.ImageOptions.SvgImage = My.Resources.Resources.UserEdit
        Me.butView.Location = New System.Drawing.Point(74, 220)
        Me.butView.Name = "butView"
        Me.butView.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "View"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "View selected contact details"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.butView.SuperTip = SuperToolTip3
        Me.butView.TabIndex = 10
        Me.butView.Text = "Edit"
        '
        'frmContactList
        '
        Me.AcceptButton = Me.butContactAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(545, 293)
        Me.Controls.Add(Me.butView)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butContactAdd)
        Me.Controls.Add(Me.gcContacts)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtClientName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContactList"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contacts"
        CType(Me.txtClientName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtClientName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcContacts As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvContacts As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents butContactAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colContactID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactRole As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactEmail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactMobile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butView As DevExpress.XtraEditors.SimpleButton
End Class
