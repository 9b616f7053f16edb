<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientTasks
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientTasks))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.gcTasks = New DevExpress.XtraGrid.GridControl()
        Me.gvTasks = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseNamuber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskContact = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltaskPriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.txtClient = New DevExpress.XtraEditors.TextEdit()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        CType(Me.gcTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcTasks
        '
        Me.gcTasks.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcTasks.Location = New System.Drawing.Point(16, 46)
        Me.gcTasks.MainView = Me.gvTasks
        Me.gcTasks.Name = "gcTasks"
        Me.gcTasks.Size = New System.Drawing.Size(797, 366)
        Me.gcTasks.TabIndex = 23
        Me.gcTasks.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTasks})
        '
        'gvTasks
        '
        Me.gvTasks.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskID, Me.colTaskDetail, Me.colCaseNamuber, Me.colTaskContact, Me.coltaskPriority, Me.colTaskStatus})
        Me.gvTasks.GridControl = Me.gcTasks
        Me.gvTasks.Name = "gvTasks"
        Me.gvTasks.OptionsBehavior.Editable = False
        Me.gvTasks.OptionsCustomization.AllowFilter = False
        Me.gvTasks.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTasks.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTasks.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvTasks.OptionsView.ShowGroupPanel = False
        '
        'colTaskID
        '
        Me.colTaskID.Caption = "taskID"
        Me.colTaskID.FieldName = "taskID"
        Me.colTaskID.Name = "colTaskID"
        '
        'colTaskDetail
        '
        Me.colTaskDetail.Caption = "Task"
        Me.colTaskDetail.FieldName = "taskDescription"
        Me.colTaskDetail.MaxWidth = 300
        Me.colTaskDetail.MinWidth = 300
        Me.colTaskDetail.Name = "colTaskDetail"
        Me.colTaskDetail.Visible = True
        Me.colTaskDetail.VisibleIndex = 0
        Me.colTaskDetail.Width = 300
        '
        'colCaseNamuber
        '
        Me.colCaseNamuber.Caption = "Case"
        Me.colCaseNamuber.FieldName = "taskCaseNumber"
        Me.colCaseNamuber.MaxWidth = 100
        Me.colCaseNamuber.MinWidth = 100
        Me.colCaseNamuber.Name = "colCaseNamuber"
        Me.colCaseNamuber.Visible = True
        Me.colCaseNamuber.VisibleIndex = 1
        Me.colCaseNamuber.Width = 100
        '
        'colTaskContact
        '
        Me.colTaskContact.Caption = "Contact"
        Me.colTaskContact.FieldName = "taskContact"
        Me.colTaskContact.MaxWidth = 160
        Me.colTaskContact.MinWidth = 160
        Me.colTaskContact.Name = "colTaskContact"
        Me.colTaskContact.Visible = True
        Me.colTaskContact.VisibleIndex = 2
        Me.colTaskContact.Width = 160
        '
        'coltaskPriority
        '
        Me.coltaskPriority.Caption = "Priority"
        Me.coltaskPriority.FieldName = "taskPriority"
        Me.coltaskPriority.MaxWidth = 100
        Me.coltaskPriority.MinWidth = 100
        Me.coltaskPriority.Name = "coltaskPriority"
        Me.coltaskPriority.Visible = True
        Me.coltaskPriority.VisibleIndex = 3
        Me.coltaskPriority.Width = 100
        '
        'colTaskStatus
        '
        Me.colTaskStatus.Caption = "Status"
        Me.colTaskStatus.FieldName = "taskStatus"
        Me.colTaskStatus.MaxWidth = 100
        Me.colTaskStatus.MinWidth = 100
        Me.colTaskStatus.Name = "colTaskStatus"
        Me.colTaskStatus.Visible = True
        Me.colTaskStatus.VisibleIndex = 4
        Me.colTaskStatus.Width = 100
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(757, 419)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 22
        Me.butClose.Text = "Close"
        '
        'txtClient
        '
        Me.txtClient.Location = New System.Drawing.Point(60, 11)
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Properties.ReadOnly = True
        Me.txtClient.Size = New System.Drawing.Size(376, 20)
        Me.txtClient.TabIndex = 25
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(16, 11)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(37, 13)
        Me.lblClient.TabIndex = 24
        Me.lblClient.Text = "CLient: "
        '
        'frmClientTasks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(825, 485)
        Me.Controls.Add(Me.gcTasks)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.txtClient)
        Me.Controls.Add(Me.lblClient)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClientTasks"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Client Tasks"
        CType(Me.gcTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gcTasks As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTasks As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTaskDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseNamuber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskContact As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltaskPriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtClient As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colTaskID As DevExpress.XtraGrid.Columns.GridColumn
End Class
