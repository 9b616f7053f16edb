<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoteAdd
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoteAdd))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.txtDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.memNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDetail = New DevExpress.XtraEditors.LabelControl()
        Me.butRTF = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.butEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(12, 7)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 0
        Me.lblDate.Text = "Date: "
        '
        'txtDateTime
        '
        Me.txtDateTime.Location = New System.Drawing.Point(12, 26)
        Me.txtDateTime.Name = "txtDateTime"
        Me.txtDateTime.Properties.ReadOnly = True
        Me.txtDateTime.Size = New System.Drawing.Size(202, 20)
        Me.txtDateTime.TabIndex = 1
        Me.txtDateTime.TabStop = False
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(12, 69)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(545, 20)
        Me.txtDescription.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 50)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Description: "
        '
        'memNotes
        '
        Me.memNotes.Location = New System.Drawing.Point(12, 112)
        Me.memNotes.Name = "memNotes"
        Me.memNotes.Size = New System.Drawing.Size(545, 219)
        Me.memNotes.TabIndex = 4
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(12, 94)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(39, 13)
        Me.lblDetail.TabIndex = 5
        Me.lblDetail.Text = "Details: "
        '
        'butRTF
        '
        Me.butRTF.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butRTF.ImageOptions.SvgImage = My.Resources.Resources.Rtf
        Me.butRTF.Location = New System.Drawing.Point(12, 341)
        Me.butRTF.Name = "butRTF"
        Me.butRTF.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Doc"
        ToolTipItem3.Text = "Create or edit document attachment to Note"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butRTF.SuperTip = SuperToolTip3
        Me.butRTF.TabIndex = 39
        Me.butRTF.Text = "Doc"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(500, 341)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 35
        Me.butCancel.Text = "Cancel"
        '
        'butEdit
        '
        Me.butEdit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butEdit.ImageOptions.SvgImage = CType(resources.GetObject("butEdit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butEdit.Location = New System.Drawing.Point(438, 341)
        Me.butEdit.Name = "butEdit"
        Me.butEdit.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Edit"
        ToolTipItem1.Text = "Edit note details"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butEdit.SuperTip = SuperToolTip1
        Me.butEdit.TabIndex = 38
        Me.butEdit.Text = "Edit"
        Me.butEdit.Visible = False
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(438, 341)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem4.Text = "Save"
        ToolTipItem4.Text = "Save and close"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butSave.SuperTip = SuperToolTip4
        Me.butSave.TabIndex = 37
        Me.butSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.butSave.Visible = False
        '
        'frmNoteAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(568, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.butRTF)
        Me.Controls.Add(Me.butEdit)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.memNotes)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtDateTime)
        Me.Controls.Add(Me.lblDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNoteAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add a Note"
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butRTF As DevExpress.XtraEditors.SimpleButton
End Class
