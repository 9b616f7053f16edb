<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskNotesAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaskNotesAdd))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblDetail = New DevExpress.XtraEditors.LabelControl()
        Me.memNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.txtDateTime = New DevExpress.XtraEditors.TextEdit()
        Me.lblDate = New DevExpress.XtraEditors.LabelControl()
        Me.butEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(13, 99)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(39, 13)
        Me.lblDetail.TabIndex = 43
        Me.lblDetail.Text = "Details: "
        '
        'memNotes
        '
        Me.memNotes.Location = New System.Drawing.Point(12, 118)
        Me.memNotes.Name = "memNotes"
        Me.memNotes.Size = New System.Drawing.Size(477, 215)
        Me.memNotes.TabIndex = 42
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(12, 54)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(60, 13)
        Me.lblDescription.TabIndex = 41
        Me.lblDescription.Text = "Description: "
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(13, 73)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(477, 20)
        Me.txtDescription.TabIndex = 40
        '
        'txtDateTime
        '
        Me.txtDateTime.Location = New System.Drawing.Point(13, 28)
        Me.txtDateTime.Name = "txtDateTime"
        Me.txtDateTime.Properties.ReadOnly = True
        Me.txtDateTime.Size = New System.Drawing.Size(202, 20)
        Me.txtDateTime.TabIndex = 39
        Me.txtDateTime.TabStop = False
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(13, 9)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 38
        Me.lblDate.Text = "Date: "
        '
        'butEdit
        '
        Me.butEdit.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butEdit.ImageOptions.SvgImage = CType(resources.GetObject("butEdit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butEdit.Location = New System.Drawing.Point(371, 343)
        Me.butEdit.Name = "butEdit"
        Me.butEdit.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Edit"
        ToolTipItem2.Text = "Edit the details"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butEdit.SuperTip = SuperToolTip2
        Me.butEdit.TabIndex = 46
        Me.butEdit.Text = "Edit"
        Me.butEdit.Visible = False
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(371, 343)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.Text = "Save and close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSave.SuperTip = SuperToolTip1
        Me.butSave.TabIndex = 45
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(433, 343)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "Cancel"
        ToolTipItem3.Text = "Close without saving"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butCancel.SuperTip = SuperToolTip3
        Me.butCancel.TabIndex = 44
        Me.butCancel.Text = "Cancel"
        '
        'frmTaskNotesAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 407)
        Me.ControlBox = False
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
        Me.Name = "frmTaskNotesAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Note to Task"
        CType(Me.memNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDetail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
End Class
