<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cbeTheme = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTheme = New DevExpress.XtraEditors.LabelControl()
        Me.gcDashboard = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBrowser4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBrowser3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBrowser4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBrowser3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBrowser2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtBrowser1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblBrowser2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBrowser1 = New DevExpress.XtraEditors.LabelControl()
        Me.cePromptOnShutdown = New DevExpress.XtraEditors.CheckEdit()
        Me.ceShowClosedCases = New DevExpress.XtraEditors.CheckEdit()
        Me.ceShowCLosedTasks = New DevExpress.XtraEditors.CheckEdit()
        Me.ceOverdueTasks = New DevExpress.XtraEditors.CheckEdit()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cbeTheme.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcDashboard.SuspendLayout()
        CType(Me.txtBrowser4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrowser3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrowser2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBrowser1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cePromptOnShutdown.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceShowClosedCases.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceShowCLosedTasks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceOverdueTasks.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbeTheme
        '
        Me.cbeTheme.Location = New System.Drawing.Point(96, 15)
        Me.cbeTheme.Name = "cbeTheme"
        Me.cbeTheme.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeTheme.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeTheme.Size = New System.Drawing.Size(236, 28)
        Me.cbeTheme.TabIndex = 0
        '
        'lblTheme
        '
        Me.lblTheme.Location = New System.Drawing.Point(12, 18)
        Me.lblTheme.Name = "lblTheme"
        Me.lblTheme.Size = New System.Drawing.Size(78, 13)
        Me.lblTheme.TabIndex = 2
        Me.lblTheme.Text = "Select a theme: "
        '
        'gcDashboard
        '
        Me.gcDashboard.Controls.Add(Me.LabelControl1)
        Me.gcDashboard.Controls.Add(Me.lblBrowser4)
        Me.gcDashboard.Controls.Add(Me.lblBrowser3)
        Me.gcDashboard.Controls.Add(Me.txtBrowser4)
        Me.gcDashboard.Controls.Add(Me.txtBrowser3)
        Me.gcDashboard.Controls.Add(Me.txtBrowser2)
        Me.gcDashboard.Controls.Add(Me.txtBrowser1)
        Me.gcDashboard.Controls.Add(Me.lblBrowser2)
        Me.gcDashboard.Controls.Add(Me.lblBrowser1)
        Me.gcDashboard.Location = New System.Drawing.Point(12, 50)
        Me.gcDashboard.Name = "gcDashboard"
        Me.gcDashboard.Size = New System.Drawing.Size(556, 211)
        Me.gcDashboard.TabIndex = 3
        Me.gcDashboard.Text = "Dashboard"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(9, 165)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(336, 13)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "NOTE: New browsers will only be displayed upon restart of ManageMe"
        '
        'lblBrowser4
        '
        Me.lblBrowser4.Location = New System.Drawing.Point(9, 131)
        Me.lblBrowser4.Name = "lblBrowser4"
        Me.lblBrowser4.Size = New System.Drawing.Size(52, 13)
        Me.lblBrowser4.TabIndex = 7
        Me.lblBrowser4.Text = "Browser4: "
        '
        'lblBrowser3
        '
        Me.lblBrowser3.Location = New System.Drawing.Point(9, 97)
        Me.lblBrowser3.Name = "lblBrowser3"
        Me.lblBrowser3.Size = New System.Drawing.Size(52, 13)
        Me.lblBrowser3.TabIndex = 6
        Me.lblBrowser3.Text = "Browser3: "
        '
        'txtBrowser4
        '
        Me.txtBrowser4.Location = New System.Drawing.Point(80, 128)
        Me.txtBrowser4.Name = "txtBrowser4"
        Me.txtBrowser4.Size = New System.Drawing.Size(457, 28)
        Me.txtBrowser4.TabIndex = 5
        '
        'txtBrowser3
        '
        Me.txtBrowser3.Location = New System.Drawing.Point(80, 94)
        Me.txtBrowser3.Name = "txtBrowser3"
        Me.txtBrowser3.Size = New System.Drawing.Size(457, 28)
        Me.txtBrowser3.TabIndex = 4
        '
        'txtBrowser2
        '
        Me.txtBrowser2.Location = New System.Drawing.Point(80, 60)
        Me.txtBrowser2.Name = "txtBrowser2"
        Me.txtBrowser2.Size = New System.Drawing.Size(457, 28)
        Me.txtBrowser2.TabIndex = 3
        '
        'txtBrowser1
        '
        Me.txtBrowser1.Location = New System.Drawing.Point(80, 26)
        Me.txtBrowser1.Name = "txtBrowser1"
        Me.txtBrowser1.Size = New System.Drawing.Size(457, 28)
        Me.txtBrowser1.TabIndex = 2
        '
        'lblBrowser2
        '
        Me.lblBrowser2.Location = New System.Drawing.Point(9, 63)
        Me.lblBrowser2.Name = "lblBrowser2"
        Me.lblBrowser2.Size = New System.Drawing.Size(52, 13)
        Me.lblBrowser2.TabIndex = 1
        Me.lblBrowser2.Text = "Browser2: "
        '
        'lblBrowser1
        '
        Me.lblBrowser1.Location = New System.Drawing.Point(9, 29)
        Me.lblBrowser1.Name = "lblBrowser1"
        Me.lblBrowser1.Size = New System.Drawing.Size(52, 13)
        Me.lblBrowser1.TabIndex = 0
        Me.lblBrowser1.Text = "Browser1: "
        '
        'cePromptOnShutdown
        '
        Me.cePromptOnShutdown.EditValue = True
        Me.cePromptOnShutdown.Location = New System.Drawing.Point(12, 351)
        Me.cePromptOnShutdown.Name = "cePromptOnShutdown"
        Me.cePromptOnShutdown.Properties.Caption = "Prompt 'Are you sure?' on shutdown"
        Me.cePromptOnShutdown.Size = New System.Drawing.Size(207, 22)
        Me.cePromptOnShutdown.TabIndex = 5
        '
        'ceShowClosedCases
        '
        Me.ceShowClosedCases.Location = New System.Drawing.Point(12, 279)
        Me.ceShowClosedCases.Name = "ceShowClosedCases"
        Me.ceShowClosedCases.Properties.Caption = "Show Completed cases on startup"
        Me.ceShowClosedCases.Size = New System.Drawing.Size(229, 22)
        Me.ceShowClosedCases.TabIndex = 6
        '
        'ceShowCLosedTasks
        '
        Me.ceShowCLosedTasks.Location = New System.Drawing.Point(12, 315)
        Me.ceShowCLosedTasks.Name = "ceShowCLosedTasks"
        Me.ceShowCLosedTasks.Properties.Caption = "Show closed tasks on startup"
        Me.ceShowCLosedTasks.Size = New System.Drawing.Size(202, 22)
        Me.ceShowCLosedTasks.TabIndex = 7
        '
        'ceOverdueTasks
        '
        Me.ceOverdueTasks.EditValue = True
        Me.ceOverdueTasks.Location = New System.Drawing.Point(12, 387)
        Me.ceOverdueTasks.Name = "ceOverdueTasks"
        Me.ceOverdueTasks.Properties.Caption = "Show notification if there is Overdue tasks"
        Me.ceOverdueTasks.Size = New System.Drawing.Size(254, 22)
        Me.ceOverdueTasks.TabIndex = 8
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(512, 413)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        ToolTipItem1.Text = "Close without saving"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 1
        Me.butClose.Text = "Cancel"
        '
        'butSave
        '
        Me.butSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(450, 413)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Save"
        ToolTipItem2.Text = "Save and close"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butSave.SuperTip = SuperToolTip2
        Me.butSave.TabIndex = 4
        Me.butSave.Text = "Save"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(585, 484)
        Me.ControlBox = False
        Me.Controls.Add(Me.ceOverdueTasks)
        Me.Controls.Add(Me.ceShowCLosedTasks)
        Me.Controls.Add(Me.ceShowClosedCases)
        Me.Controls.Add(Me.cePromptOnShutdown)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.gcDashboard)
        Me.Controls.Add(Me.lblTheme)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.cbeTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.cbeTheme.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcDashboard.ResumeLayout(False)
        Me.gcDashboard.PerformLayout()
        CType(Me.txtBrowser4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrowser3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrowser2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBrowser1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cePromptOnShutdown.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceShowClosedCases.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceShowCLosedTasks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceOverdueTasks.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbeTheme As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTheme As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcDashboard As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblBrowser4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBrowser3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBrowser4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBrowser3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBrowser2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBrowser1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblBrowser2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBrowser1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cePromptOnShutdown As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceShowClosedCases As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceShowCLosedTasks As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceOverdueTasks As DevExpress.XtraEditors.CheckEdit
End Class
