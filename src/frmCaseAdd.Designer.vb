<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCaseAdd))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.FluentDesignFormContainer1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.butClientAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.butContactNew = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FluentDesignFormContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCaseNumber
        '
        Me.txtCaseNumber.Location = New System.Drawing.Point(108, 13)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(137, 20)
        Me.txtCaseNumber.TabIndex = 0
        '
        'cbeClient
        '
        Me.cbeClient.Enabled = False
        Me.cbeClient.Location = New System.Drawing.Point(108, 39)
        Me.cbeClient.Name = "cbeClient"
        Me.cbeClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeClient.Properties.Sorted = True
        Me.cbeClient.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeClient.Size = New System.Drawing.Size(430, 20)
        Me.cbeClient.TabIndex = 1
        '
        'cbeContact
        '
        Me.cbeContact.Enabled = False
        Me.cbeContact.Location = New System.Drawing.Point(108, 65)
        Me.cbeContact.Name = "cbeContact"
        Me.cbeContact.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeContact.Properties.Sorted = True
        Me.cbeContact.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeContact.Size = New System.Drawing.Size(169, 20)
        Me.cbeContact.TabIndex = 2
        '
        'cbeStatus
        '
        Me.cbeStatus.Location = New System.Drawing.Point(108, 91)
        Me.cbeStatus.Name = "cbeStatus"
        Me.cbeStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeStatus.Size = New System.Drawing.Size(169, 20)
        Me.cbeStatus.TabIndex = 3
        '
        'cbePriority
        '
        Me.cbePriority.Location = New System.Drawing.Point(108, 117)
        Me.cbePriority.Name = "cbePriority"
        Me.cbePriority.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbePriority.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbePriority.Size = New System.Drawing.Size(169, 20)
        Me.cbePriority.TabIndex = 4
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.Location = New System.Drawing.Point(53, 16)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(44, 13)
        Me.lblCaseNumber.TabIndex = 5
        Me.lblCaseNumber.Text = "Number: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(63, 42)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 6
        Me.lblClient.Text = "Client: "
        '
        'lblContact
        '
        Me.lblContact.Location = New System.Drawing.Point(52, 68)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(45, 13)
        Me.lblContact.TabIndex = 7
        Me.lblContact.Text = "Contact: "
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(60, 94)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(38, 13)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "Status: "
        '
        'lblPriority
        '
        Me.lblPriority.Location = New System.Drawing.Point(56, 121)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 9
        Me.lblPriority.Text = "Priority: "
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(108, 143)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(459, 20)
        Me.txtDescription.TabIndex = 10
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(37, 148)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 11
        Me.lblDescription.Text = "Description: "
        '
        'memDetails
        '
        Me.memDetails.Location = New System.Drawing.Point(108, 169)
        Me.memDetails.Name = "memDetails"
        Me.memDetails.Size = New System.Drawing.Size(459, 96)
        Me.memDetails.TabIndex = 13
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(63, 170)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(34, 13)
        Me.lblDetail.TabIndex = 14
        Me.lblDetail.Text = "Detail: "
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(108, 272)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(459, 20)
        Me.txtEmail.TabIndex = 19
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(16, 261)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(79, 26)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "Email Subject" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from Salesforce:"
        '
        'FluentDesignFormContainer1
        '
        Me.FluentDesignFormContainer1.Controls.Add(Me.butSave)
        Me.FluentDesignFormContainer1.Controls.Add(Me.butCancel)
        Me.FluentDesignFormContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FluentDesignFormContainer1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormContainer1.Name = "FluentDesignFormContainer1"
        Me.FluentDesignFormContainer1.Size = New System.Drawing.Size(586, 374)
        Me.FluentDesignFormContainer1.TabIndex = 21
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(449, 305)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Save"
        ToolTipItem3.Text = "Save and close"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.butSave.SuperTip = SuperToolTip2
        Me.butSave.TabIndex = 16
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(511, 305)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "Cancel"
        ToolTipItem4.Text = "Close without saving"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.butCancel.SuperTip = SuperToolTip3
        Me.butCancel.TabIndex = 15
        Me.butCancel.Text = "Cancel"
        '
        'butClientAdd
        '
        Me.butClientAdd.Enabled = False
        Me.butClientAdd.ImageOptions.Image = CType(resources.GetObject("butClientAdd.ImageOptions.Image"), System.Drawing.Image)
        Me.butClientAdd.Location = New System.Drawing.Point(544, 37)
        Me.butClientAdd.Name = "butClientAdd"
        Me.butClientAdd.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem5.Text = "Client"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Add a new client"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.butClientAdd.SuperTip = SuperToolTip4
        Me.butClientAdd.TabIndex = 18
        '
        'butContactNew
        '
        Me.butContactNew.Enabled = False
        Me.butContactNew.ImageOptions.Image = CType(resources.GetObject("butContactNew.ImageOptions.Image"), System.Drawing.Image)
        Me.butContactNew.Location = New System.Drawing.Point(283, 63)
        Me.butContactNew.Name = "butContactNew"
        Me.butContactNew.Size = New System.Drawing.Size(23, 23)
        ToolTipTitleItem6.Text = "Contact"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Add a new contact to the selected client"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.butContactNew.SuperTip = SuperToolTip5
        Me.butContactNew.TabIndex = 17
        '
        'frmCaseAdd
        '
        Me.AcceptButton = Me.butSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(586, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.butClientAdd)
        Me.Controls.Add(Me.butContactNew)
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
        Me.Controls.Add(Me.FluentDesignFormContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaseAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Case"
        CType(Me.txtCaseNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FluentDesignFormContainer1.ResumeLayout(False)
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
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butContactNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butClientAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FluentDesignFormContainer1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
End Class
