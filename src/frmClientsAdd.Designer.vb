<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientsAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientsAdd))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.cbeLocation = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbeState = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cbAMS = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblState = New System.Windows.Forms.Label()
        Me.cbeOther = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblAMS = New DevExpress.XtraEditors.LabelControl()
        Me.butSave = New DevExpress.XtraEditors.SimpleButton()
        Me.butCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(89, 8)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Size = New System.Drawing.Size(452, 20)
        Me.txtClient.TabIndex = 0
        '
        'cbeLocation
        '
        Me.cbeLocation.Location = New System.Drawing.Point(89, 41)
        Me.cbeLocation.Name = "cbeLocation"
        Me.cbeLocation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeLocation.Properties.Items.AddRange(New Object() {"New Zealand", "Australia", "Papua New Guinea", "Malaysia", "Other"})
        Me.cbeLocation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeLocation.Size = New System.Drawing.Size(185, 20)
        Me.cbeLocation.TabIndex = 1
        '
        'cbeState
        '
        Me.cbeState.Location = New System.Drawing.Point(370, 41)
        Me.cbeState.Name = "cbeState"
        Me.cbeState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeState.Properties.Items.AddRange(New Object() {"Queensland", "New South Wales", "ACT", "Victoria", "Tasmainia", "South Australia", "Western Australia", "Northern Territory"})
        Me.cbeState.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeState.Size = New System.Drawing.Size(144, 20)
        Me.cbeState.TabIndex = 4
        Me.cbeState.Visible = False
        '
        'cbAMS
        '
        Me.cbAMS.AutoSize = True
        Me.cbAMS.Location = New System.Drawing.Point(90, 69)
        Me.cbAMS.Name = "cbAMS"
        Me.cbAMS.Size = New System.Drawing.Size(15, 14)
        Me.cbAMS.TabIndex = 3
        Me.cbAMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbAMS.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Client Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Location:"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(318, 44)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(37, 13)
        Me.lblState.TabIndex = 9
        Me.lblState.Text = "State:"
        Me.lblState.Visible = False
        '
        'cbeOther
        '
        Me.cbeOther.Location = New System.Drawing.Point(370, 41)
        Me.cbeOther.Name = "cbeOther"
        Me.cbeOther.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeOther.Properties.Items.AddRange(New Object() {"Fiji", "Nauru", "Samoa", "Tonga", "Tuvalu", "United Kingdom"})
        Me.cbeOther.Size = New System.Drawing.Size(171, 20)
        Me.cbeOther.TabIndex = 2
        Me.cbeOther.Visible = False
        '
        'lblAMS
        '
        Me.lblAMS.Location = New System.Drawing.Point(50, 68)
        Me.lblAMS.Name = "lblAMS"
        Me.lblAMS.Size = New System.Drawing.Size(28, 13)
        Me.lblAMS.TabIndex = 13
        Me.lblAMS.Text = "AMS: "
        '
        'butSave
        '
        Me.butSave.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSave.ImageOptions.SvgImage = CType(resources.GetObject("butSave.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSave.Location = New System.Drawing.Point(423, 89)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Save"
        ToolTipItem1.Text = "Save and close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butSave.SuperTip = SuperToolTip1
        Me.butSave.TabIndex = 4
        Me.butSave.Text = "Save"
        '
        'butCancel
        '
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butCancel.ImageOptions.SvgImage = CType(resources.GetObject("butCancel.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCancel.Location = New System.Drawing.Point(485, 89)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Cancel"
        ToolTipItem2.Text = "Close without saving"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butCancel.SuperTip = SuperToolTip2
        Me.butCancel.TabIndex = 5
        Me.butCancel.Text = "Cancel"
        '
        'frmClientsAdd
        '
        Me.AcceptButton = Me.butSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(556, 154)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAMS)
        Me.Controls.Add(Me.cbeOther)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbAMS)
        Me.Controls.Add(Me.cbeState)
        Me.Controls.Add(Me.cbeLocation)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientsAdd"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Client"
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cbeLocation As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbeState As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cbAMS As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblState As Label
    Friend WithEvents cbeOther As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblAMS As DevExpress.XtraEditors.LabelControl
End Class
