<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseViewAll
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCaseViewAll))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.mmoNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.mmoDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDetails = New DevExpress.XtraEditors.LabelControl()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblNotes = New DevExpress.XtraEditors.LabelControl()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.mmoNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mmoNotes
        '
        Me.mmoNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.mmoNotes.Location = New System.Drawing.Point(13, 180)
        Me.mmoNotes.Name = "mmoNotes"
        Me.mmoNotes.Properties.ReadOnly = True
        Me.mmoNotes.Size = New System.Drawing.Size(526, 387)
        Me.mmoNotes.TabIndex = 0
        '
        'mmoDetails
        '
        Me.mmoDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mmoDetails.Location = New System.Drawing.Point(13, 60)
        Me.mmoDetails.Name = "mmoDetails"
        Me.mmoDetails.Properties.ReadOnly = True
        Me.mmoDetails.Size = New System.Drawing.Size(526, 96)
        Me.mmoDetails.TabIndex = 2
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(119, 13)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Properties.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(420, 20)
        Me.txtDescription.TabIndex = 3
        '
        'lblDetails
        '
        Me.lblDetails.Location = New System.Drawing.Point(13, 41)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.Size = New System.Drawing.Size(36, 13)
        Me.lblDetails.TabIndex = 4
        Me.lblDetails.Text = "Details:"
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(46, 16)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(57, 13)
        Me.lblDescription.TabIndex = 5
        Me.lblDescription.Text = "Description:"
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(13, 160)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(32, 13)
        Me.lblNotes.TabIndex = 6
        Me.lblNotes.Text = "Notes:"
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(483, 577)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 0
        Me.butClose.Text = "Close"
        '
        'frmCaseViewAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 645)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.mmoDetails)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.mmoNotes)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaseViewAll"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Case - View All Notes"
        CType(Me.mmoNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mmoDetails.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mmoNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents mmoDetails As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDetails As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNotes As DevExpress.XtraEditors.LabelControl
End Class
