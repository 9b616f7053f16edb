<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskProperties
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaskProperties))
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
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.txtContact = New DevExpress.XtraEditors.TextEdit()
        Me.lblCaseNumber = New DevExpress.XtraEditors.LabelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblContact = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDetails = New DevExpress.XtraEditors.LabelControl()
        Me.mmoDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcTasknotes = New DevExpress.XtraGrid.GridControl()
        Me.gvTasknotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskNotesID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTasknotesDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTasknotesDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cbePriority = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.butSchedule = New DevExpress.XtraEditors.SimpleButton()
        Me.lblPriority = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.butViewNotes = New DevExpress.XtraEditors.SimpleButton()
        Me.butNotesAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.deDateDue = New DevExpress.XtraEditors.DateEdit()
        Me.lblDateDue = New DevExpress.XtraEditors.LabelControl()
        Me.lblDateAdded = New DevExpress.XtraEditors.LabelControl()
        Me.txtDateAdded = New DevExpress.XtraEditors.TextEdit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTasknotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTasknotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateAdded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(425, 607)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.Text = "Save and close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSave.SuperTip = SuperToolTip1
        Me.butSave.TabIndex = 38
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(487, 607)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 37
        Me.butCancel.Text = "Cancel"
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(120, 13)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Properties.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(158, 20)
        Me.txtCaseNumber.TabIndex = 39
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(120, 40)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(423, 20)
        Me.txtClient.TabIndex = 40
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(120, 67)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Properties.ReadOnly = True
        Me.txtContact.Size = New System.Drawing.Size(158, 20)
        Me.txtContact.TabIndex = 41
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(24, 16)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 42
        Me.lblCaseNumber.Text = "Case Number: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(61, 43)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 43
        Me.lblClient.Text = "Client: "
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(50, 70)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(45, 13)
        Me.lblContact.TabIndex = 44
        Me.lblContact.Text = "Contact: "
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(23, 98)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 45
        Me.lblDescription.Text = "Description: "
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(23, 118)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(520, 20)
        Me.txtDescription.TabIndex = 46
        '
        'lblDetails
        '
        Me.lblDetails.Location = New System.Drawing.Point(23, 145)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(39, 13)
        Me.lblDetails.TabIndex = 47
        Me.lblDetails.Text = "Details: "
        '
        'mmoDetails
        '
        Me.mmoDetails.Location = New System.Drawing.Point(23, 165)
        Me.mmoDetails.Name = "mmoDetails"
        Me.mmoDetails.Properties.ReadOnly = True
        Me.mmoDetails.Size = New System.Drawing.Size(520, 128)
        Me.mmoDetails.TabIndex = 48
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 300)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 49
        Me.LabelControl1.Text = "Task Notes: "
        '
        'gcTasknotes
        '
        Me.gcTasknotes.Location = New System.Drawing.Point(23, 320)
        Me.gcTasknotes.MainView = Me.gvTasknotes
        Me.gcTasknotes.Name = "gcTasknotes"
        Me.gcTasknotes.Size = New System.Drawing.Size(520, 200)
        Me.gcTasknotes.TabIndex = 50
        Me.gcTasknotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTasknotes})
        '
        'gvTasknotes
        '
        Me.gvTasknotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskNotesID, Me.colTasknotesDateTime, Me.colTasknotesDescription})
        Me.gvTasknotes.GridControl = Me.gcTasknotes
        Me.gvTasknotes.Name = "gvTasknotes"
        Me.gvTasknotes.OptionsBehavior.Editable = False
        Me.gvTasknotes.OptionsCustomization.AllowFilter = False
        Me.gvTasknotes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTasknotes.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTasknotes.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvTasknotes.OptionsView.ShowGroupPanel = False
        '
        'colTaskNotesID
        '
        Me.colTaskNotesID.Caption = "ID"
        Me.colTaskNotesID.FieldName = "tasknotesID"
        Me.colTaskNotesID.Name = "colTaskNotesID"
        '
        'colTasknotesDateTime
        '
        Me.colTasknotesDateTime.Caption = "Date"
        Me.colTasknotesDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colTasknotesDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTasknotesDateTime.FieldName = "tasknotesDateTime"
        Me.colTasknotesDateTime.MaxWidth = 200
        Me.colTasknotesDateTime.MinWidth = 200
        Me.colTasknotesDateTime.Name = "colTasknotesDateTime"
        Me.colTasknotesDateTime.Visible = True
        Me.colTasknotesDateTime.VisibleIndex = 0
        Me.colTasknotesDateTime.Width = 200
        '
        'colTasknotesDescription
        '
        Me.colTasknotesDescription.Caption = "Description"
        Me.colTasknotesDescription.FieldName = "tasknotesDescription"
        Me.colTasknotesDescription.Name = "colTasknotesDescription"
        Me.colTasknotesDescription.Visible = True
        Me.colTasknotesDescription.VisibleIndex = 1
        '
        'cbePriority
        '
        Me.cbePriority.Location = New System.Drawing.Point(370, 527)
        Me.cbePriority.Name = "cbePriority"
        Me.cbePriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbePriority.Properties.Items.AddRange(New Object() {"Critical", "Urgent", "High", "Medium", "Low", "Instruction"})
        Me.cbePriority.Size = New System.Drawing.Size(173, 20)
        Me.cbePriority.TabIndex = 52
        '
        'cbeStatus
        '
        Me.cbeStatus.Location = New System.Drawing.Point(370, 554)
        Me.cbeStatus.Name = "cbeStatus"
        Me.cbeStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeStatus.Properties.Items.AddRange(New Object() {"Open", "On Hold", "Closed"})
        Me.cbeStatus.Size = New System.Drawing.Size(173, 20)
        Me.cbeStatus.TabIndex = 53
        '
        'butSchedule
        '
        Me.butSchedule.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.butSchedule.ImageOptions.SvgImage = CType(resources.GetObject("butSchedule.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSchedule.Location = New System.Drawing.Point(23, 530)
        Me.butSchedule.Name = "butSchedule"
        Me.butSchedule.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Schedule"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Create a schedule entry for the task"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butSchedule.SuperTip = SuperToolTip3
        Me.butSchedule.TabIndex = 54
        Me.butSchedule.Text = "Schedule"
        '
        'lblPriority
        '
        Me.lblPriority.Location = New System.Drawing.Point(313, 530)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 55
        Me.lblPriority.Text = "Priority: "
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(316, 557)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 56
        Me.lblStatus.Text = "Status: "
        '
        'butViewNotes
        '
        Me.butViewNotes.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butViewNotes.ImageOptions.SvgImage = CType(resources.GetObject("butViewNotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butViewNotes.Location = New System.Drawing.Point(147, 530)
        Me.butViewNotes.Name = "butViewNotes"
        Me.butViewNotes.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "View"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "View selected note"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butViewNotes.SuperTip = SuperToolTip4
        Me.butViewNotes.TabIndex = 57
        Me.butViewNotes.Text = "View"
        Me.butViewNotes.Visible = False
        '
        'butNotesAdd
        '
        Me.butNotesAdd.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butNotesAdd.ImageOptions.SvgImage = CType(resources.GetObject("butNotesAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butNotesAdd.Location = New System.Drawing.Point(85, 530)
        Me.butNotesAdd.Name = "butNotesAdd"
        Me.butNotesAdd.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem5.Text = "Add"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Add a note to the task"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butNotesAdd.SuperTip = SuperToolTip5
        Me.butNotesAdd.TabIndex = 58
        Me.butNotesAdd.Text = "Add"
        '
        'deDateDue
        '
        Me.deDateDue.EditValue = Nothing
        Me.deDateDue.Location = New System.Drawing.Point(370, 581)
        Me.deDateDue.Name = "deDateDue"
        Me.deDateDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateDue.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateDue.Size = New System.Drawing.Size(173, 20)
        Me.deDateDue.TabIndex = 59
        '
        'lblDateDue
        '
        Me.lblDateDue.Location = New System.Drawing.Point(302, 584)
        Me.lblDateDue.Name = "lblDateDue"
        Me.lblDateDue.Size = New System.Drawing.Size(52, 13)
        Me.lblDateDue.TabIndex = 60
        Me.lblDateDue.Text = "Date Due: "
        '
        'lblDateAdded
        '
        Me.lblDateAdded.Location = New System.Drawing.Point(313, 70)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(64, 13)
        Me.lblDateAdded.TabIndex = 61
        Me.lblDateAdded.Text = "Date Added: "
        '
        'txtDateAdded
        '
        Me.txtDateAdded.Location = New System.Drawing.Point(402, 67)
        Me.txtDateAdded.Name = "txtDateAdded"
        Me.txtDateAdded.Properties.ReadOnly = True
        Me.txtDateAdded.Size = New System.Drawing.Size(141, 20)
        Me.txtDateAdded.TabIndex = 62
        '
        'frmTaskProperties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 672)
        Me.Controls.Add(Me.txtDateAdded)
        Me.Controls.Add(Me.lblDateAdded)
        Me.Controls.Add(Me.lblDateDue)
        Me.Controls.Add(Me.deDateDue)
        Me.Controls.Add(Me.butNotesAdd)
        Me.Controls.Add(Me.butViewNotes)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblPriority)
        Me.Controls.Add(Me.butSchedule)
        Me.Controls.Add(Me.cbeStatus)
        Me.Controls.Add(Me.cbePriority)
        Me.Controls.Add(Me.gcTasknotes)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.mmoDetails)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblContact)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaskProperties"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Task Properties"
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTasknotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTasknotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateAdded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtContact As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCaseNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmoDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcTasknotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTasknotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cbePriority As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents butSchedule As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPriority As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butViewNotes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butNotesAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colTaskNotesID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTasknotesDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTasknotesDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents deDateDue As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDateDue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDateAdded As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDateAdded As DevExpress.XtraEditors.TextEdit
End Class
