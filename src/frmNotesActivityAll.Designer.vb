<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotesActivityAll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotesActivityAll))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.mmoNotesAll = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.mmoNotesAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mmoNotesAll
        '
        Me.mmoNotesAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mmoNotesAll.Location = New System.Drawing.Point(13, 38)
        Me.mmoNotesAll.Name = "mmoNotesAll"
        Me.mmoNotesAll.Properties.ReadOnly = True
        Me.mmoNotesAll.Size = New System.Drawing.Size(537, 414)
        Me.mmoNotesAll.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(13, 13)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "Date: "
        '
        'txtDateTime
        '
        Me.txtDateTime.Location = New System.Drawing.Point(59, 10)
        Me.txtDateTime.Name = "txtDateTime"
        Me.txtDateTime.Properties.ReadOnly = True
        Me.txtDateTime.Size = New System.Drawing.Size(166, 20)
        Me.txtDateTime.TabIndex = 2
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(494, 458)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 3
        Me.butClose.Text = "Close"
        '
        'frmNotesActivityAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.txtDateTime)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.mmoNotesAll)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotesActivityAll"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Notes Activity - All"
        CType(Me.mmoNotesAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mmoNotesAll As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
End Class
