<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseProperties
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCaseProperties))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit()
        Me.cbeClient = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeContact = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbePriority = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblCaseNumber = New DevExpress.XtraEditors.LabelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblContact = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.lblPriority = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.memDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDetail = New DevExpress.XtraEditors.LabelControl()
        Me.gcNotes = New DevExpress.XtraGrid.GridControl()
        Me.cmsForTimesheet = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnCopyTimesheetLine = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvNotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNotesID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.butViewNote = New DevExpress.XtraEditors.SimpleButton()
        Me.cmsViewAll = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmViewAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblNotes = New DevExpress.XtraEditors.LabelControl()
        Me.butNoteAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.butContactDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCaseEmail = New DevExpress.XtraEditors.TextEdit()
        Me.lblCaseEmailString = New DevExpress.XtraEditors.LabelControl()
        Me.butEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.butSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.butClientDetails = New DevExpress.XtraEditors.SimpleButton()
        Me.butUserAdd = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsForTimesheet.SuspendLayout()
        CType(Me.gvNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsViewAll.SuspendLayout()
        CType(Me.txtCaseEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(112, 14)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Properties.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(118, 20)
        Me.txtCaseNumber.TabIndex = 18
        Me.txtCaseNumber.TabStop = False
        '
        'cbeClient
        '
        Me.cbeClient.Location = New System.Drawing.Point(112, 40)
        Me.cbeClient.Name = "cbeClient"
        Me.cbeClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeClient.Properties.ReadOnly = True
        Me.cbeClient.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeClient.Size = New System.Drawing.Size(362, 20)
        Me.cbeClient.TabIndex = 19
        '
        'cbeContact
        '
        Me.cbeContact.Location = New System.Drawing.Point(112, 66)
        Me.cbeContact.Name = "cbeContact"
        Me.cbeContact.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeContact.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeContact.Size = New System.Drawing.Size(152, 20)
        Me.cbeContact.TabIndex = 20
        '
        'cbeStatus
        '
        Me.cbeStatus.Location = New System.Drawing.Point(399, 597)
        Me.cbeStatus.Name = "cbeStatus"
        Me.cbeStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeStatus.Size = New System.Drawing.Size(152, 20)
        Me.cbeStatus.TabIndex = 21
        '
        'cbePriority
        '
        Me.cbePriority.Location = New System.Drawing.Point(399, 623)
        Me.cbePriority.Name = "cbePriority"
        Me.cbePriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbePriority.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbePriority.Size = New System.Drawing.Size(152, 20)
        Me.cbePriority.TabIndex = 22
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(57, 17)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(44, 13)
        Me.lblCaseNumber.TabIndex = 23
        Me.lblCaseNumber.Text = "Number: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(67, 43)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 24
        Me.lblClient.Text = "Client: "
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(54, 69)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(45, 13)
        Me.lblContact.TabIndex = 25
        Me.lblContact.Text = "Contact: "
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(349, 600)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 26
        Me.lblStatus.Text = "Status: "
        '
        'lblPriority
        '
        Me.lblPriority.Location = New System.Drawing.Point(345, 627)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 27
        Me.lblPriority.Text = "Priority: "
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(19, 118)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(532, 20)
        Me.txtDescription.TabIndex = 28
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(25, 97)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 29
        Me.lblDescription.Text = "Description: "
        '
        'memDetails
        '
        Me.memDetails.Location = New System.Drawing.Point(19, 165)
        Me.memDetails.Name = "memDetails"
        Me.memDetails.Properties.ReadOnly = True
        Me.memDetails.Size = New System.Drawing.Size(532, 96)
        Me.memDetails.TabIndex = 30
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(25, 144)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(34, 13)
        Me.lblDetail.TabIndex = 31
        Me.lblDetail.Text = "Detail: "
        '
        'gcNotes
        '
        Me.gcNotes.ContextMenuStrip = Me.cmsForTimesheet
        Me.gcNotes.Location = New System.Drawing.Point(19, 332)
        Me.gcNotes.MainView = Me.gvNotes
        Me.gcNotes.Name = "gcNotes"
        Me.gcNotes.Size = New System.Drawing.Size(532, 258)
        Me.gcNotes.TabIndex = 32
        Me.gcNotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNotes})
        '
        'cmsForTimesheet
        '
        Me.cmsForTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCopyTimesheetLine})
        Me.cmsForTimesheet.Name = "cmsForTimesheet"
        Me.cmsForTimesheet.Size = New System.Drawing.Size(185, 26)
        '
        'btnCopyTimesheetLine
        '
        Me.btnCopyTimesheetLine.Name = "btnCopyTimesheetLine"
        Me.btnCopyTimesheetLine.Size = New System.Drawing.Size(184, 22)
        Me.btnCopyTimesheetLine.Text = "Copy Timesheet Line"
        '
        'gvNotes
        '
        Me.gvNotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNotesID, Me.colDateTime, Me.colDescription, Me.colDocs})
        Me.gvNotes.GridControl = Me.gcNotes
        Me.gvNotes.Name = "gvNotes"
        Me.gvNotes.OptionsBehavior.Editable = False
        Me.gvNotes.OptionsCustomization.AllowFilter = False
        Me.gvNotes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvNotes.OptionsView.EnableAppearanceEvenRow = True
        Me.gvNotes.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvNotes.OptionsView.ShowGroupPanel = False
        '
        'colNotesID
        '
        Me.colNotesID.Caption = "ID"
        Me.colNotesID.FieldName = "notesID"
        Me.colNotesID.Name = "colNotesID"
        '
        'colDateTime
        '
        Me.colDateTime.Caption = "Date"
        Me.colDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateTime.FieldName = "notesDateTime"
        Me.colDateTime.MaxWidth = 120
        Me.colDateTime.MinWidth = 120
        Me.colDateTime.Name = "colDateTime"
        Me.colDateTime.Visible = True
        Me.colDateTime.VisibleIndex = 0
        Me.colDateTime.Width = 120
        '
        'colDescription
        '
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "notesDescription"
        Me.colDescription.MinWidth = 300
        Me.colDescription.Name = "colDescription"
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 1
        Me.colDescription.Width = 394
        '
        'colDocs
        '
        Me.colDocs.Caption = "Docs"
        Me.colDocs.FieldName = "Docs"
        Me.colDocs.MaxWidth = 60
        Me.colDocs.MinWidth = 60
        Me.colDocs.Name = "colDocs"
        Me.colDocs.OptionsColumn.AllowEdit = False
        Me.colDocs.OptionsFilter.AllowFilter = False
        Me.colDocs.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colDocs.Visible = True
        Me.colDocs.VisibleIndex = 2
        Me.colDocs.Width = 60
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(432, 652)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.Text = "Save and close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSave.SuperTip = SuperToolTip1
        Me.butSave.TabIndex = 34
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(494, 652)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 33
        Me.butCancel.Text = "Cancel"
        '
        'butViewNote
        '
        Me.butViewNote.ContextMenuStrip = Me.cmsViewAll
        Me.butViewNote.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butViewNote.ImageOptions.SvgImage = CType(resources.GetObject("butViewNote.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butViewNote.Location = New System.Drawing.Point(143, 596)
        Me.butViewNote.Name = "butViewNote"
        Me.butViewNote.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "View"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "View selected note"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butViewNote.SuperTip = SuperToolTip3
        Me.butViewNote.TabIndex = 36
        Me.butViewNote.Text = "View"
        Me.butViewNote.Visible = False
        '
        'cmsViewAll
        '
        Me.cmsViewAll.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmViewAll})
        Me.cmsViewAll.Name = "cmsViewAll"
        Me.cmsViewAll.Size = New System.Drawing.Size(117, 26)
        '
        'tsmViewAll
        '
        Me.tsmViewAll.Name = "tsmViewAll"
        Me.tsmViewAll.Size = New System.Drawing.Size(116, 22)
        Me.tsmViewAll.Text = "View All"
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(25, 313)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(62, 13)
        Me.lblNotes.TabIndex = 37
        Me.lblNotes.Text = "Case Notes: "
        '
        'butNoteAdd
        '
        Me.butNoteAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butNoteAdd.ImageOptions.SvgImage = CType(resources.GetObject("butNoteAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butNoteAdd.Location = New System.Drawing.Point(81, 596)
        Me.butNoteAdd.Name = "butNoteAdd"
        Me.butNoteAdd.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "Add"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add note to case"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butNoteAdd.SuperTip = SuperToolTip4
        Me.butNoteAdd.TabIndex = 39
        Me.butNoteAdd.Text = "Add"
        '
        'butContactDetails
        '
        Me.butContactDetails.ImageOptions.Image = CType(resources.GetObject("butContactDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.butContactDetails.Location = New System.Drawing.Point(274, 65)
        Me.butContactDetails.Name = "butContactDetails"
        Me.butContactDetails.Size = New System.Drawing.Size(24, 24)
        ToolTipTitleItem5.Text = "Contact"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Display Contact details"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butContactDetails.SuperTip = SuperToolTip5
        Me.butContactDetails.TabIndex = 40
        '
        'txtCaseEmail
        '
        Me.txtCaseEmail.Location = New System.Drawing.Point(19, 287)
        Me.txtCaseEmail.Name = "txtCaseEmail"
        Me.txtCaseEmail.Size = New System.Drawing.Size(531, 20)
        Me.txtCaseEmail.TabIndex = 41
        '
        'lblCaseEmailString
        '
        Me.lblCaseEmailString.Location = New System.Drawing.Point(25, 267)
        Me.lblCaseEmailString.Name = "lblCaseEmailString"
        Me.lblCaseEmailString.Size = New System.Drawing.Size(136, 13)
        Me.lblCaseEmailString.TabIndex = 42
        Me.lblCaseEmailString.Text = "Case Email (for Salesforce): "
        '
        'butEmail
        '
        Me.butEmail.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butEmail.ImageOptions.SvgImage = CType(resources.GetObject("butEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butEmail.Location = New System.Drawing.Point(205, 596)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem6.Text = "Email"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Email selected note to Salesforce"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.butEmail.SuperTip = SuperToolTip6
        Me.butEmail.TabIndex = 43
        Me.butEmail.Text = "Email"
        Me.butEmail.Visible = False
        '
        'butSchedule
        '
        Me.butSchedule.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSchedule.ImageOptions.SvgImage = CType(resources.GetObject("butSchedule.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSchedule.Location = New System.Drawing.Point(19, 596)
        Me.butSchedule.Name = "butSchedule"
        Me.butSchedule.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem7.Text = "Schedule"
        ToolTipItem7.Text = "Add appointment to schedule"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.butSchedule.SuperTip = SuperToolTip7
        Me.butSchedule.TabIndex = 44
        Me.butSchedule.Text = "Schedule"
        '
        'butClientDetails
        '
        Me.butClientDetails.ImageOptions.Image = CType(resources.GetObject("butClientDetails.ImageOptions.Image"), System.Drawing.Image)
        Me.butClientDetails.Location = New System.Drawing.Point(480, 38)
        Me.butClientDetails.Name = "butClientDetails"
        Me.butClientDetails.Size = New System.Drawing.Size(24, 24)
        ToolTipTitleItem8.Text = "Client"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Display Client details"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.butClientDetails.SuperTip = SuperToolTip8
        Me.butClientDetails.TabIndex = 45
        '
        'butUserAdd
        '
        Me.butUserAdd.ImageOptions.SvgImage = My.Resources.Resources.UserAdd
        Me.butUserAdd.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.butUserAdd.Location = New System.Drawing.Point(304, 65)
        Me.butUserAdd.Name = "butUserAdd"
        Me.butUserAdd.Size = New System.Drawing.Size(24, 24)
        ToolTipTitleItem9.Text = "Add Contact"
        ToolTipItem9.Text = "Add New Contact to Client"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.butUserAdd.SuperTip = SuperToolTip9
        Me.butUserAdd.TabIndex = 46
        '
        'frmCaseProperties
        '
        Me.AcceptButton = Me.butSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(574, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.butUserAdd)
        Me.Controls.Add(Me.butClientDetails)
        Me.Controls.Add(Me.butSchedule)
        Me.Controls.Add(Me.butEmail)
        Me.Controls.Add(Me.lblCaseEmailString)
        Me.Controls.Add(Me.txtCaseEmail)
        Me.Controls.Add(Me.butContactDetails)
        Me.Controls.Add(Me.butNoteAdd)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.butViewNote)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.gcNotes)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.memDetails)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblPriority)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.cbePriority)
        Me.Controls.Add(Me.cbeStatus)
        Me.Controls.Add(Me.cbeContact)
        Me.Controls.Add(Me.cbeClient)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaseProperties"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Case Properties"
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsForTimesheet.ResumeLayout(False)
        CType(Me.gvNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsViewAll.ResumeLayout(False)
        CType(Me.txtCaseEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeClient As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeContact As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbePriority As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblCaseNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPriority As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcNotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butViewNote As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNotesID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butNoteAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butContactDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCaseEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCaseEmailString As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsViewAll As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmViewAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colDocs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsForTimesheet As ContextMenuStrip
    Friend WithEvents btnCopyTimesheetLine As ToolStripMenuItem
    Friend WithEvents butClientDetails As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butUserAdd As DevExpress.XtraEditors.SimpleButton
End Class
