<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotesActivity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotesActivity))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.deActivity = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gcAllNotes = New DevExpress.XtraGrid.GridControl()
        Me.cnsCopy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.butCopyCaseNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvAllNotes = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNoteID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNoteType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.butClose = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFullDate = New DevExpress.XtraEditors.LabelControl()
        Me.butView = New DevExpress.XtraEditors.SimpleButton()
        Me.butViewAll = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.deActivity.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deActivity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcAllNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cnsCopy.SuspendLayout()
        CType(Me.gvAllNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'deActivity
        '
        Me.deActivity.EditValue = New Date(2016, 1, 2, 0, 0, 0, 0)
        Me.deActivity.Location = New System.Drawing.Point(145, 9)
        Me.deActivity.Name = "deActivity"
        Me.deActivity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deActivity.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deActivity.Properties.CalendarTimeProperties.DisplayFormat.FormatString = "D"
        Me.deActivity.Properties.CalendarTimeProperties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deActivity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.deActivity.Size = New System.Drawing.Size(149, 20)
        Me.deActivity.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(58, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Select Date: "
        '
        'gcAllNotes
        '
        Me.gcAllNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gcAllNotes.ContextMenuStrip = Me.cnsCopy
        Me.gcAllNotes.Location = New System.Drawing.Point(13, 45)
        Me.gcAllNotes.MainView = Me.gvAllNotes
        Me.gcAllNotes.Name = "gcAllNotes"
        Me.gcAllNotes.Size = New System.Drawing.Size(799, 337)
        Me.gcAllNotes.TabIndex = 2
        Me.gcAllNotes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAllNotes})
        '
        'cnsCopy
        '
        Me.cnsCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butCopyCaseNumber})
        Me.cnsCopy.Name = "cnsCopy"
        Me.cnsCopy.Size = New System.Drawing.Size(178, 26)
        '
        'butCopyCaseNumber
        '
        Me.butCopyCaseNumber.Name = "butCopyCaseNumber"
        Me.butCopyCaseNumber.Size = New System.Drawing.Size(177, 22)
        Me.butCopyCaseNumber.Text = "Copy Case Number"
        '
        'gvAllNotes
        '
        Me.gvAllNotes.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNoteID, Me.colDate, Me.colDateTime, Me.colCaseNumber, Me.colNoteType, Me.colDescriptio})
        Me.gvAllNotes.GridControl = Me.gcAllNotes
        Me.gvAllNotes.Name = "gvAllNotes"
        Me.gvAllNotes.OptionsBehavior.Editable = False
        Me.gvAllNotes.OptionsCustomization.AllowFilter = False
        Me.gvAllNotes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvAllNotes.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAllNotes.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvAllNotes.OptionsView.ShowGroupPanel = False
        '
        'colNoteID
        '
        Me.colNoteID.Caption = "ID"
        Me.colNoteID.FieldName = "NoteID"
        Me.colNoteID.Name = "colNoteID"
        '
        'colDate
        '
        Me.colDate.Caption = "ShortDate"
        Me.colDate.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDate.FieldName = "NoteDate"
        Me.colDate.MaxWidth = 75
        Me.colDate.MinWidth = 75
        Me.colDate.Name = "colDate"
        '
        'colDateTime
        '
        Me.colDateTime.Caption = "DateTime"
        Me.colDateTime.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.colDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateTime.FieldName = "NoteDateTime"
        Me.colDateTime.MaxWidth = 160
        Me.colDateTime.MinWidth = 160
        Me.colDateTime.Name = "colDateTime"
        Me.colDateTime.Visible = True
        Me.colDateTime.VisibleIndex = 0
        Me.colDateTime.Width = 160
        '
        'colCaseNumber
        '
        Me.colCaseNumber.Caption = "Case"
        Me.colCaseNumber.FieldName = "NoteCaseNumber"
        Me.colCaseNumber.MaxWidth = 80
        Me.colCaseNumber.MinWidth = 80
        Me.colCaseNumber.Name = "colCaseNumber"
        Me.colCaseNumber.Visible = True
        Me.colCaseNumber.VisibleIndex = 1
        Me.colCaseNumber.Width = 80
        '
        'colNoteType
        '
        Me.colNoteType.Caption = "Type"
        Me.colNoteType.FieldName = "NoteType"
        Me.colNoteType.MaxWidth = 75
        Me.colNoteType.MinWidth = 75
        Me.colNoteType.Name = "colNoteType"
        Me.colNoteType.Visible = True
        Me.colNoteType.VisibleIndex = 2
        '
        'colDescriptio
        '
        Me.colDescriptio.Caption = "Description"
        Me.colDescriptio.FieldName = "NoteDescription"
        Me.colDescriptio.Name = "colDescriptio"
        Me.colDescriptio.Visible = True
        Me.colDescriptio.VisibleIndex = 3
        Me.colDescriptio.Width = 435
        '
        'butClose
        '
        Me.butClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butClose.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butClose.ImageOptions.SvgImage = CType(resources.GetObject("butClose.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClose.Location = New System.Drawing.Point(755, 394)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem1.Text = "Close"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.butClose.SuperTip = SuperToolTip1
        Me.butClose.TabIndex = 3
        Me.butClose.Text = "Close"
        '
        'lblFullDate
        '
        Me.lblFullDate.Location = New System.Drawing.Point(338, 12)
        Me.lblFullDate.Name = "lblFullDate"
        Me.lblFullDate.Size = New System.Drawing.Size(66, 13)
        Me.lblFullDate.TabIndex = 4
        Me.lblFullDate.Text = "LabelControl2"
        '
        'butView
        '
        Me.butView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butView.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butView.ImageOptions.SvgImage = My.Resources.Resources.View
        Me.butView.Location = New System.Drawing.Point(693, 394)
        Me.butView.Name = "butView"
        Me.butView.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem2.Text = "View"
        ToolTipItem1.Text = "View selected Note"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.butView.SuperTip = SuperToolTip2
        Me.butView.TabIndex = 5
        Me.butView.Text = "View"
        Me.butView.Visible = False
        '
        'butViewAll
        '
        Me.butViewAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butViewAll.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.butViewAll.ImageOptions.SvgImage = My.Resources.Resources.ViewAll
        Me.butViewAll.Location = New System.Drawing.Point(631, 394)
        Me.butViewAll.Name = "butViewAll"
        Me.butViewAll.Size = New System.Drawing.Size(56, 56)
        ToolTipTitleItem3.Text = "View All "
        ToolTipItem2.Text = "View all Notes in a single form"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.butViewAll.SuperTip = SuperToolTip3
        Me.butViewAll.TabIndex = 6
        Me.butViewAll.Text = "View All"
        Me.butViewAll.Visible = False
        '
        'frmNotesActivity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.butViewAll)
        Me.Controls.Add(Me.butView)
        Me.Controls.Add(Me.lblFullDate)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.gcAllNotes)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.deActivity)
        Me.IconOptions.ShowIcon = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotesActivity"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Activity"
        CType(Me.deActivity.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deActivity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcAllNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cnsCopy.ResumeLayout(False)
        CType(Me.gvAllNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents deActivity As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcAllNotes As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAllNotes As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents butClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFullDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colDateTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoteType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescriptio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNoteID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents butViewAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cnsCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents butCopyCaseNumber As System.Windows.Forms.ToolStripMenuItem
End Class
