<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OutlookAppointmentForm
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
        Me.lblSubject = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubject = New DevExpress.XtraEditors.TextEdit()
        Me.lblLocation = New DevExpress.XtraEditors.LabelControl()
        Me.txtLocation = New DevExpress.XtraEditors.TextEdit()
        Me.lblCaseNumber = New DevExpress.XtraEditors.LabelControl()
        Me.txtCaseNumber = New DevExpress.XtraEditors.TextEdit()
        Me.lblStart = New DevExpress.XtraEditors.LabelControl()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.chkAllDay = New DevExpress.XtraEditors.CheckEdit()
        Me.lblEnd = New DevExpress.XtraEditors.LabelControl()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblLabel = New DevExpress.XtraEditors.LabelControl()
        Me.cbeLabel = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblStatus = New DevExpress.XtraEditors.LabelControl()
        Me.cbeStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblResource = New DevExpress.XtraEditors.LabelControl()
        Me.cbeResource = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.mmoDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.butDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.butOK = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeResource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmoDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSubject
        '
        Me.lblSubject.Location = New System.Drawing.Point(12, 18)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(80, 13)
        Me.lblSubject.TabIndex = 0
        Me.lblSubject.Text = "Subject:"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(100, 15)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(460, 20)
        Me.txtSubject.TabIndex = 1
        '
        'lblLocation
        '
        Me.lblLocation.Location = New System.Drawing.Point(12, 46)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(80, 13)
        Me.lblLocation.TabIndex = 2
        Me.lblLocation.Text = "Location:"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(100, 43)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(250, 20)
        Me.txtLocation.TabIndex = 3
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(370, 46)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(80, 13)
        Me.lblCaseNumber.TabIndex = 4
        Me.lblCaseNumber.Text = "Case Number:"
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(460, 43)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtCaseNumber.TabIndex = 5
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(12, 74)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(80, 13)
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Start time:"
        '
        'dtpStart
        '
        Me.dtpStart.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(100, 71)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(150, 20)
        Me.dtpStart.TabIndex = 7
        '
        'chkAllDay
        '
        Me.chkAllDay.Location = New System.Drawing.Point(270, 71)
        Me.chkAllDay.Name = "chkAllDay"
        Me.chkAllDay.Properties.Caption = "All day event"
        Me.chkAllDay.Size = New System.Drawing.Size(100, 20)
        Me.chkAllDay.TabIndex = 8
        '
        'lblEnd
        '
        Me.lblEnd.Location = New System.Drawing.Point(12, 102)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(80, 13)
        Me.lblEnd.TabIndex = 9
        Me.lblEnd.Text = "End time:"
        '
        'dtpEnd
        '
        Me.dtpEnd.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(100, 99)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(150, 20)
        Me.dtpEnd.TabIndex = 10
        '
        'lblLabel
        '
        Me.lblLabel.Location = New System.Drawing.Point(12, 130)
        Me.lblLabel.Name = "lblLabel"
        Me.lblLabel.Size = New System.Drawing.Size(80, 13)
        Me.lblLabel.TabIndex = 11
        Me.lblLabel.Text = "Label:"
        '
        'cbeLabel
        '
        Me.cbeLabel.Location = New System.Drawing.Point(100, 127)
        Me.cbeLabel.Name = "cbeLabel"
        Me.cbeLabel.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeLabel.Size = New System.Drawing.Size(150, 20)
        Me.cbeLabel.TabIndex = 12
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(290, 130)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(60, 13)
        Me.lblStatus.TabIndex = 13
        Me.lblStatus.Text = "Show time as:"
        '
        'cbeStatus
        '
        Me.cbeStatus.Location = New System.Drawing.Point(370, 127)
        Me.cbeStatus.Name = "cbeStatus"
        Me.cbeStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeStatus.Size = New System.Drawing.Size(190, 20)
        Me.cbeStatus.TabIndex = 14
        '
        'lblResource
        '
        Me.lblResource.Location = New System.Drawing.Point(12, 158)
        Me.lblResource.Name = "lblResource"
        Me.lblResource.Size = New System.Drawing.Size(80, 13)
        Me.lblResource.TabIndex = 15
        Me.lblResource.Text = "Resource:"
        '
        'cbeResource
        '
        Me.cbeResource.Location = New System.Drawing.Point(100, 155)
        Me.cbeResource.Name = "cbeResource"
        Me.cbeResource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeResource.Size = New System.Drawing.Size(150, 20)
        Me.cbeResource.TabIndex = 16
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 188)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(80, 13)
        Me.lblDescription.TabIndex = 17
        Me.lblDescription.Text = "Description:"
        '
        'mmoDescription
        '
        Me.mmoDescription.Location = New System.Drawing.Point(12, 207)
        Me.mmoDescription.Name = "mmoDescription"
        Me.mmoDescription.Size = New System.Drawing.Size(548, 150)
        Me.mmoDescription.TabIndex = 18
        '
        'butDelete
        '
        Me.butDelete.Location = New System.Drawing.Point(12, 370)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(75, 28)
        Me.butDelete.TabIndex = 19
        Me.butDelete.Text = "Delete"
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(404, 370)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(75, 28)
        Me.butOK.TabIndex = 20
        Me.butOK.Text = "OK"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(485, 370)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(75, 28)
        Me.butCancel.TabIndex = 21
        Me.butCancel.Text = "Cancel"
        '
        'OutlookAppointmentForm
        '
        Me.AcceptButton = Me.butOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(575, 410)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.mmoDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.cbeResource)
        Me.Controls.Add(Me.lblResource)
        Me.Controls.Add(Me.cbeStatus)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cbeLabel)
        Me.Controls.Add(Me.lblLabel)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.chkAllDay)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.lblSubject)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OutlookAppointmentForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Appointment"
        CType(Me.txtSubject.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeResource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmoDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSubject As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubject As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLocation As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCaseNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCaseNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblStart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkAllDay As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblEnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeLabel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeStatus As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblResource As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbeResource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmoDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents butDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
End Class
