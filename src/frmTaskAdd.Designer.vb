<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskAdd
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
        Me.cbePriority = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblPriority = New DevExpress.XtraEditors.LabelControl()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.deDateDue = New DevExpress.XtraEditors.DateEdit()
        Me.lblDateDue = New DevExpress.XtraEditors.LabelControl()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateDue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.Location = New System.Drawing.Point(425, 390)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        Me.butSave.TabIndex = 8
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.Location = New System.Drawing.Point(487, 390)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        Me.butCancel.TabIndex = 9
        Me.butCancel.Text = "Cancel"
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(120, 13)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(158, 20)
        Me.txtCaseNumber.TabIndex = 0
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(120, 40)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Size = New System.Drawing.Size(423, 20)
        Me.txtClient.TabIndex = 1
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(120, 67)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(158, 20)
        Me.txtContact.TabIndex = 2
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(24, 16)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 10
        Me.lblCaseNumber.Text = "Case Number: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(61, 43)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 11
        Me.lblClient.Text = "Client: "
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(50, 70)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(45, 13)
        Me.lblContact.TabIndex = 12
        Me.lblContact.Text = "Contact: "
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(23, 98)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 13
        Me.lblDescription.Text = "Description: "
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(23, 118)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(520, 20)
        Me.txtDescription.TabIndex = 3
        '
        'lblDetails
        '
        Me.lblDetails.Location = New System.Drawing.Point(23, 145)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(39, 13)
        Me.lblDetails.TabIndex = 14
        Me.lblDetails.Text = "Details: "
        '
        'mmoDetails
        '
        Me.mmoDetails.Location = New System.Drawing.Point(23, 165)
        Me.mmoDetails.Name = "mmoDetails"
        Me.mmoDetails.Size = New System.Drawing.Size(520, 128)
        Me.mmoDetails.TabIndex = 4
        '
        'cbePriority
        '
        Me.cbePriority.Location = New System.Drawing.Point(370, 303)
        Me.cbePriority.Name = "cbePriority"
        Me.cbePriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbePriority.Properties.Items.AddRange(New Object() {"Critical", "Urgent", "High", "Medium", "Low", "Instruction"})
        Me.cbePriority.Size = New System.Drawing.Size(173, 20)
        Me.cbePriority.TabIndex = 5
        '
        'cbeStatus
        '
        Me.cbeStatus.Location = New System.Drawing.Point(370, 330)
        Me.cbeStatus.Name = "cbeStatus"
        Me.cbeStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeStatus.Properties.Items.AddRange(New Object() {"Open", "On Hold", "Closed"})
        Me.cbeStatus.Size = New System.Drawing.Size(173, 20)
        Me.cbeStatus.TabIndex = 6
        '
        'lblPriority
        '
        Me.lblPriority.Location = New System.Drawing.Point(313, 306)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 15
        Me.lblPriority.Text = "Priority: "
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(316, 333)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 16
        Me.lblStatus.Text = "Status: "
        '
        'deDateDue
        '
        Me.deDateDue.EditValue = Nothing
        Me.deDateDue.Location = New System.Drawing.Point(370, 357)
        Me.deDateDue.Name = "deDateDue"
        Me.deDateDue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateDue.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateDue.Size = New System.Drawing.Size(173, 20)
        Me.deDateDue.TabIndex = 7
        '
        'lblDateDue
        '
        Me.lblDateDue.Location = New System.Drawing.Point(302, 360)
        Me.lblDateDue.Name = "lblDateDue"
        Me.lblDateDue.Size = New System.Drawing.Size(52, 13)
        Me.lblDateDue.TabIndex = 17
        Me.lblDateDue.Text = "Date Due: "
        '
        'frmTaskAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(553, 456)
        Me.Controls.Add(Me.lblDateDue)
        Me.Controls.Add(Me.deDateDue)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblPriority)
        Me.Controls.Add(Me.cbeStatus)
        Me.Controls.Add(Me.cbePriority)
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
        Me.Name = "frmTaskAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Task"
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateDue.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateDue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cbePriority As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblPriority As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents deDateDue As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblDateDue As DevExpress.XtraEditors.LabelControl
End Class
