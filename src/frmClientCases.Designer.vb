<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientCases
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientCases))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.gcCases = New DevExpress.XtraGrid.GridControl()
        Me.cmsCaseNumber = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnCopyNumber1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.butProperties1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvCases = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCaseNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCasePriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.butSelect = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCaseNumber.SuspendLayout()
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(640, 408)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 17
        Me.butClose.Text = "Close"
        '
        'gcCases
        '
        Me.gcCases.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcCases.ContextMenuStrip = Me.cmsCaseNumber
        Me.gcCases.Location = New System.Drawing.Point(13, 48)
        Me.gcCases.MainView = Me.gvCases
        Me.gcCases.Name = "gcCases"
        Me.gcCases.Size = New System.Drawing.Size(683, 350)
        Me.gcCases.TabIndex = 19
        Me.gcCases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCases})
        '
        'cmsCaseNumber
        '
        Me.cmsCaseNumber.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCopyNumber1, Me.ToolStripSeparator2, Me.butProperties1})
        Me.cmsCaseNumber.Name = "cmsCaseNumber"
        Me.cmsCaseNumber.Size = New System.Drawing.Size(178, 54)
        '
        'btnCopyNumber1
        '
        Me.btnCopyNumber1.Name = "btnCopyNumber1"
        Me.btnCopyNumber1.Size = New System.Drawing.Size(177, 22)
        Me.btnCopyNumber1.Text = "Copy Case Number"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(174, 6)
        '
        'butProperties1
        '
        Me.butProperties1.Name = "butProperties1"
        Me.butProperties1.Size = New System.Drawing.Size(177, 22)
        Me.butProperties1.Text = "Properties"
        '
        'gvCases
        '
        Me.gvCases.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCaseNumber, Me.colCaseDescription, Me.colCaseStatus, Me.colCasePriority})
        Me.gvCases.GridControl = Me.gcCases
        Me.gvCases.Name = "gvCases"
        Me.gvCases.OptionsBehavior.Editable = False
        Me.gvCases.OptionsCustomization.AllowFilter = False
        Me.gvCases.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCases.OptionsView.EnableAppearanceEvenRow = True
        Me.gvCases.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCases.OptionsView.ShowGroupPanel = False
        '
        'colCaseNumber
        '
        Me.colCaseNumber.Caption = "Cases"
        Me.colCaseNumber.FieldName = "caseNumber"
        Me.colCaseNumber.MinWidth = 150
        Me.colCaseNumber.Name = "colCaseNumber"
        Me.colCaseNumber.Visible = True
        Me.colCaseNumber.VisibleIndex = 0
        Me.colCaseNumber.Width = 150
        '
        'colCaseDescription
        '
        Me.colCaseDescription.Caption = "Description"
        Me.colCaseDescription.FieldName = "caseDescription"
        Me.colCaseDescription.MinWidth = 250
        Me.colCaseDescription.Name = "colCaseDescription"
        Me.colCaseDescription.Visible = True
        Me.colCaseDescription.VisibleIndex = 1
        Me.colCaseDescription.Width = 250
        '
        'colCaseStatus
        '
        Me.colCaseStatus.Caption = "Status"
        Me.colCaseStatus.FieldName = "stLabelDescription"
        Me.colCaseStatus.MinWidth = 75
        Me.colCaseStatus.Name = "colCaseStatus"
        Me.colCaseStatus.Visible = True
        Me.colCaseStatus.VisibleIndex = 2
        '
        'colCasePriority
        '
        Me.colCasePriority.Caption = "Priority"
        Me.colCasePriority.FieldName = "lbLabelDescription"
        Me.colCasePriority.MinWidth = 75
        Me.colCasePriority.Name = "colCasePriority"
        Me.colCasePriority.Visible = True
        Me.colCasePriority.VisibleIndex = 3
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(13, 16)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(34, 13)
        Me.lblClient.TabIndex = 20
        Me.lblClient.Text = "Client: "
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(60, 13)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(376, 20)
        Me.txtClient.TabIndex = 21
        '
        'butSelect
        '
        Me.butSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSelect.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butSelect.ImageOptions.SvgImage = CType(resources.GetObject("butSelect.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSelect.Location = New System.Drawing.Point(578, 408)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "Select"
        ToolTipItem1.Text = "Select and open"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.butSelect.SuperTip = SuperToolTip2
        Me.butSelect.TabIndex = 22
        Me.butSelect.Text = "Select"
        '
        'frmClientCases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(705, 474)
        Me.ControlBox = False
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.lblClient)
        Me.Controls.Add(Me.gcCases)
        Me.Controls.Add(Me.butClose)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientCases"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Client Cases"
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCaseNumber.ResumeLayout(False)
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gcCases As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCases As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCaseNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCasePriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents butSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmsCaseNumber As ContextMenuStrip
    Friend WithEvents btnCopyNumber1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents butProperties1 As ToolStripMenuItem
End Class
