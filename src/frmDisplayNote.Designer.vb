<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayNote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisplayNote))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.txtCase = New DevExpress.XtraEditors.TextEdit()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.lblCase = New DevExpress.XtraEditors.LabelControl()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.mmoDetail = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDetail = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNoteDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.butShowCase = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtCase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmoDetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNoteDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtCase
        '
        Me.txtCase.Location = New System.Drawing.Point(109, 12)
        Me.txtCase.Name = "txtCase"
        Me.txtCase.Properties.ReadOnly = True
        Me.txtCase.Size = New System.Drawing.Size(115, 20)
        Me.txtCase.TabIndex = 0
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(109, 65)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(447, 20)
        Me.txtClient.TabIndex = 1
        '
        'lblCase
        '
        Me.lblCase.Location = New System.Drawing.Point(62, 15)
        Me.lblCase.Name = "lblCase"
        Me.lblCase.Size = New System.Drawing.Size(28, 13)
        Me.lblCase.TabIndex = 3
        Me.lblCase.Text = "Case:"
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(59, 68)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(31, 13)
        Me.lblClient.TabIndex = 4
        Me.lblClient.Text = "Client:"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(6, 41)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(84, 13)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Case Description:"
        '
        'mmoDetail
        '
        Me.mmoDetail.Location = New System.Drawing.Point(13, 157)
        Me.mmoDetail.Name = "mmoDetail"
        Me.mmoDetail.Properties.ReadOnly = True
        Me.mmoDetail.Size = New System.Drawing.Size(543, 169)
        Me.mmoDetail.TabIndex = 6
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(17, 139)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(31, 13)
        Me.lblDetail.TabIndex = 7
        Me.lblDetail.Text = "Detail:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(17, 94)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Text = "Note Description:"
        '
        'txtNoteDescription
        '
        Me.txtNoteDescription.Location = New System.Drawing.Point(13, 114)
        Me.txtNoteDescription.Name = "txtNoteDescription"
        Me.txtNoteDescription.Properties.ReadOnly = True
        Me.txtNoteDescription.Size = New System.Drawing.Size(543, 20)
        Me.txtNoteDescription.TabIndex = 10
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(109, 38)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(447, 20)
        Me.txtDescription.TabIndex = 11
        '
        'butClose
        '
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(500, 334)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 0
        Me.butClose.Text = "Close"
        '
        'butShowCase
        '
        Me.butShowCase.Location = New System.Drawing.Point(239, 10)
        Me.butShowCase.Name = "butShowCase"
        Me.butShowCase.Size = New System.Drawing.Size(90, 23)
        Me.butShowCase.TabIndex = 39
        Me.butShowCase.Text = "Show Case"
        '
        'frmDisplayNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.butShowCase)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtNoteDescription)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.mmoDetail)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.lblCase)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.txtCase)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDisplayNote"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Display Note"
        CType(Me.txtCase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmoDetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNoteDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtCase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents mmoDetail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNoteDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butShowCase As DevExpress.XtraEditors.SimpleButton
End Class
