<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactAdd))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.txtRole = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.txtPhone = New DevExpress.XtraEditors.TextEdit()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactName = New DevExpress.XtraEditors.LabelControl()
        Me.lblRole = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobile = New DevExpress.XtraEditors.LabelControl()
        Me.lblPhone = New DevExpress.XtraEditors.LabelControl()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(110, 10)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(362, 20)
        Me.txtClient.TabIndex = 0
        Me.txtClient.TabStop = False
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(110, 37)
        Me.txtName.Name = "txtName"
        Me.txtName.Properties.MaxLength = 40
        Me.txtName.Size = New System.Drawing.Size(254, 20)
        Me.txtName.TabIndex = 1
        '
        'txtRole
        '
        Me.txtRole.Location = New System.Drawing.Point(110, 64)
        Me.txtRole.Name = "txtRole"
        Me.txtRole.Properties.MaxLength = 40
        Me.txtRole.Size = New System.Drawing.Size(254, 20)
        Me.txtRole.TabIndex = 2
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(110, 91)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.MaxLength = 50
        Me.txtEmail.Size = New System.Drawing.Size(254, 20)
        Me.txtEmail.TabIndex = 3
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(110, 118)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(168, 20)
        Me.txtMobile.TabIndex = 4
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(110, 145)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(168, 20)
        Me.txtPhone.TabIndex = 5
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(55, 13)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 6
        Me.lblClient.Text = "Client: "
        '
        'lblContactName
        '
        Me.lblContactName.Location = New System.Drawing.Point(14, 40)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(75, 13)
        Me.lblContactName.TabIndex = 7
        Me.lblContactName.Text = "Contact Name: "
        '
        'lblRole
        '
        Me.lblRole.Location = New System.Drawing.Point(61, 67)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(28, 13)
        Me.lblRole.TabIndex = 8
        Me.lblRole.Text = "Role: "
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(16, 94)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(73, 13)
        Me.lblEmail.TabIndex = 9
        Me.lblEmail.Text = "Email Address: "
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(52, 121)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(37, 13)
        Me.lblMobile.TabIndex = 10
        Me.lblMobile.Text = "Mobile: "
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(52, 148)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(37, 13)
        Me.lblPhone.TabIndex = 11
        Me.lblPhone.Text = "Phone: "
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(354, 176)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "Save"
        ToolTipItem4.Text = "Save and close"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butSave.SuperTip = SuperToolTip4
        Me.butSave.TabIndex = 6
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(416, 176)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem5.Text = "Cancel"
        ToolTipItem5.Text = "Close without saving"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butCancel.SuperTip = SuperToolTip5
        Me.butCancel.TabIndex = 7
        Me.butCancel.Text = "Cancel"
        '
        'frmContactAdd
        '
        Me.AcceptButton = Me.butSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(484, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.lblMobile)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblRole)
        Me.Controls.Add(Me.lblContactName)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.txtMobile)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtRole)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtClient)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Name = "frmContactAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Contact"
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRole As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
End Class
