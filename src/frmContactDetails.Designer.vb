<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactDetails))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblPhone = New DevExpress.XtraEditors.LabelControl()
        Me.lblMobile = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblRole = New DevExpress.XtraEditors.LabelControl()
        Me.lblContactName = New DevExpress.XtraEditors.LabelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.txtPhone = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobile = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtRole = New DevExpress.XtraEditors.TextEdit()
        Me.txtName = New DevExpress.XtraEditors.TextEdit()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.butCopyEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(51, 150)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(37, 13)
        Me.lblPhone.TabIndex = 25
        Me.lblPhone.Text = "Phone: "
        '
        'lblMobile
        '
        Me.lblMobile.Location = New System.Drawing.Point(51, 123)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(37, 13)
        Me.lblMobile.TabIndex = 24
        Me.lblMobile.Text = "Mobile: "
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(15, 96)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(73, 13)
        Me.lblEmail.TabIndex = 23
        Me.lblEmail.Text = "Email Address: "
        '
        'lblRole
        '
        Me.lblRole.Location = New System.Drawing.Point(60, 69)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(28, 13)
        Me.lblRole.TabIndex = 22
        Me.lblRole.Text = "Role: "
        '
        'lblContactName
        '
        Me.lblContactName.Location = New System.Drawing.Point(13, 42)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(75, 13)
        Me.lblContactName.TabIndex = 21
        Me.lblContactName.Text = "Contact Name: "
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(54, 15)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 19
        Me.lblClient.Text = "Client: "
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(105, 147)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(168, 20)
        Me.txtPhone.TabIndex = 17
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(105, 120)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(168, 20)
        Me.txtMobile.TabIndex = 16
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(105, 93)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(254, 20)
        Me.txtEmail.TabIndex = 15
        '
        'txtRole
        '
        Me.txtRole.Location = New System.Drawing.Point(105, 66)
        Me.txtRole.Name = "txtRole"
        Me.txtRole.Size = New System.Drawing.Size(254, 20)
        Me.txtRole.TabIndex = 14
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(105, 39)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(254, 20)
        Me.txtName.TabIndex = 13
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(105, 12)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(362, 20)
        Me.txtClient.TabIndex = 12
        Me.txtClient.TabStop = False
        '
        'butCopyEmail
        '
        Me.butCopyEmail.ImageOptions.Image = CType(resources.GetObject("butCopyEmail.ImageOptions.Image"), System.Drawing.Image)
        Me.butCopyEmail.Location = New System.Drawing.Point(369, 91)
        Me.butCopyEmail.Name = "butCopyEmail"
        Me.butCopyEmail.Size = New System.Drawing.Size(24, 24)
        ToolTipTitleItem1.Text = "Clipboard"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Copy email address to the clipboard"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butCopyEmail.SuperTip = SuperToolTip1
        Me.butCopyEmail.TabIndex = 26
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(411, 179)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Close"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butClose.SuperTip = SuperToolTip2
        Me.butClose.TabIndex = 20
        Me.butClose.Text = "Close"
        '
        'butSave
        '
        Me.butSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(349, 179)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Save"
        ToolTipItem3.Text = "Save and close"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butSave.SuperTip = SuperToolTip3
        Me.butSave.TabIndex = 27
        Me.butSave.Text = "Save"
        '
        'frmContactDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 246)
        Me.ControlBox = False
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCopyEmail)
        Me.Controls.Add(Me.butClose)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContactDetails"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact Details"
        CType(Me.txtPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMobile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRole As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblContactName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRole As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butCopyEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
End Class
