<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucToDo
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucToDo))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleDateOccuring1 As DevExpress.XtraEditors.FormatConditionRuleDateOccuring = New DevExpress.XtraEditors.FormatConditionRuleDateOccuring()
        Me.colDateDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.butAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.butEdit = New DevExpress.XtraBars.BarButtonItem()
        Me.butNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.chkLow = New DevExpress.XtraBars.BarCheckItem()
        Me.chkMedium = New DevExpress.XtraBars.BarCheckItem()
        Me.chkHigh = New DevExpress.XtraBars.BarCheckItem()
        Me.chkUrgent = New DevExpress.XtraBars.BarCheckItem()
        Me.chkOpen = New DevExpress.XtraBars.BarCheckItem()
        Me.chkOnHold = New DevExpress.XtraBars.BarCheckItem()
        Me.chkClosed = New DevExpress.XtraBars.BarCheckItem()
        Me.bbgView = New DevExpress.XtraBars.BarButtonGroup()
        Me.butCalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.SwitchToDayViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToDayViewItem()
        Me.SwitchToWorkWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem()
        Me.SwitchToWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToWeekViewItem()
        Me.SwitchToFullWeekViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToFullWeekViewItem()
        Me.SwitchToMonthViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToMonthViewItem()
        Me.SwitchToTimelineViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem()
        Me.SwitchToGanttViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToGanttViewItem()
        Me.SwitchToAgendaViewItem1 = New DevExpress.XtraScheduler.UI.SwitchToAgendaViewItem()
        Me.SwitchTimeScalesItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesItem()
        Me.ChangeScaleWidthItem1 = New DevExpress.XtraScheduler.UI.ChangeScaleWidthItem()
        Me.SwitchTimeScalesCaptionItem1 = New DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem()
        Me.SwitchCompressWeekendItem1 = New DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem()
        Me.SwitchShowWorkTimeOnlyItem1 = New DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem()
        Me.SwitchCellsAutoHeightItem1 = New DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem()
        Me.ChangeSnapToCellsUIItem1 = New DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem()
        Me.butDisplayCalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.NewAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewAppointmentItem()
        Me.NewRecurringAppointmentItem1 = New DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem()
        Me.NavigateViewBackwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewBackwardItem()
        Me.NavigateViewForwardItem1 = New DevExpress.XtraScheduler.UI.NavigateViewForwardItem()
        Me.GotoTodayItem1 = New DevExpress.XtraScheduler.UI.GotoTodayItem()
        Me.ViewZoomInItem1 = New DevExpress.XtraScheduler.UI.ViewZoomInItem()
        Me.ViewZoomOutItem1 = New DevExpress.XtraScheduler.UI.ViewZoomOutItem()
        Me.GroupByNoneItem1 = New DevExpress.XtraScheduler.UI.GroupByNoneItem()
        Me.GroupByDateItem1 = New DevExpress.XtraScheduler.UI.GroupByDateItem()
        Me.GroupByResourceItem1 = New DevExpress.XtraScheduler.UI.GroupByResourceItem()
        Me.butAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.butSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.beOpen = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beOnHold = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beClosed = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiRows = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.butSearchSyntax = New DevExpress.XtraBars.BarButtonItem()
        Me.rpToDo = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgTasks = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgView = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgManageMe = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.RepositoryItemRadioGroup2 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.gcTasks = New DevExpress.XtraGrid.GridControl()
        Me.cmsCopy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.butCopyNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvTasks = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskPriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateAdded = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SchedulerDataStorage1 = New DevExpress.XtraScheduler.SchedulerDataStorage(Me.components)
        Me.SchedulerBarController1 = New DevExpress.XtraScheduler.UI.SchedulerBarController(Me.components)
        Me.acOverdue = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCopy.SuspendLayout()
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colDateDue
        '
        Me.colDateDue.Caption = "Date Due"
        Me.colDateDue.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colDateDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateDue.FieldName = "taskDateDue"
        Me.colDateDue.MaxWidth = 100
        Me.colDateDue.MinWidth = 100
        Me.colDateDue.Name = "colDateDue"
        Me.colDateDue.Visible = True
        Me.colDateDue.VisibleIndex = 7
        Me.colDateDue.Width = 100
        '
        'RepositoryItemSpinEdit1
        '
        Me.RepositoryItemSpinEdit1.AutoHeight = False
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        '
        '
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.butAdd, Me.butEdit, Me.butNotes, Me.chkLow, Me.chkMedium, Me.chkHigh, Me.chkUrgent, Me.chkOpen, Me.chkOnHold, Me.chkClosed, Me.bbgView, Me.butCalendar, Me.SwitchToDayViewItem1, Me.SwitchToWorkWeekViewItem1, Me.SwitchToWeekViewItem1, Me.SwitchToFullWeekViewItem1, Me.SwitchToMonthViewItem1, Me.SwitchToTimelineViewItem1, Me.SwitchToGanttViewItem1, Me.SwitchToAgendaViewItem1, Me.SwitchTimeScalesItem1, Me.ChangeScaleWidthItem1, Me.SwitchTimeScalesCaptionItem1, Me.SwitchCompressWeekendItem1, Me.SwitchShowWorkTimeOnlyItem1, Me.SwitchCellsAutoHeightItem1, Me.ChangeSnapToCellsUIItem1, Me.butDisplayCalendar, Me.NewAppointmentItem1, Me.NewRecurringAppointmentItem1, Me.NavigateViewBackwardItem1, Me.NavigateViewForwardItem1, Me.GotoTodayItem1, Me.ViewZoomInItem1, Me.ViewZoomOutItem1, Me.GroupByNoneItem1, Me.GroupByDateItem1, Me.GroupByResourceItem1, Me.butAbout, Me.butSettings, Me.beOpen, Me.beOnHold, Me.beClosed, Me.beiRows, Me.butSearchSyntax})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 64
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsPageCategories.ShowCaptions = False
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpToDo})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemRadioGroup1, Me.RepositoryItemRadioGroup2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1050, 119)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'butAdd
        '
        Me.butAdd.Caption = "Add"
        Me.butAdd.Id = 1
        Me.butAdd.ImageOptions.SvgImage = CType(resources.GetObject("butAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butAdd.Name = "butAdd"
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Add"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Add a task"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butAdd.SuperTip = SuperToolTip1
        '
        'butEdit
        '
        Me.butEdit.Caption = "Edit"
        Me.butEdit.Id = 2
        Me.butEdit.ImageOptions.SvgImage = CType(resources.GetObject("butEdit.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butEdit.Name = "butEdit"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Edit"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Edit and add notes to the selected task"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butEdit.SuperTip = SuperToolTip2
        '
        'butNotes
        '
        Me.butNotes.Caption = "Notes"
        Me.butNotes.Id = 4
        Me.butNotes.ImageOptions.SvgImage = CType(resources.GetObject("butNotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butNotes.Name = "butNotes"
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Notes"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Add notes to the selected task"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butNotes.SuperTip = SuperToolTip3
        '
        'chkLow
        '
        Me.chkLow.BindableChecked = True
        Me.chkLow.Caption = "Low"
        Me.chkLow.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkLow.Checked = True
        Me.chkLow.Id = 5
        Me.chkLow.Name = "chkLow"
        '
        'chkMedium
        '
        Me.chkMedium.BindableChecked = True
        Me.chkMedium.Caption = "Medium"
        Me.chkMedium.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkMedium.Checked = True
        Me.chkMedium.Id = 6
        Me.chkMedium.Name = "chkMedium"
        '
        'chkHigh
        '
        Me.chkHigh.BindableChecked = True
        Me.chkHigh.Caption = "High"
        Me.chkHigh.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkHigh.Checked = True
        Me.chkHigh.Id = 7
        Me.chkHigh.Name = "chkHigh"
        '
        'chkUrgent
        '
        Me.chkUrgent.BindableChecked = True
        Me.chkUrgent.Caption = "Urgent"
        Me.chkUrgent.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkUrgent.Checked = True
        Me.chkUrgent.Id = 8
        Me.chkUrgent.Name = "chkUrgent"
        '
        'chkOpen
        '
        Me.chkOpen.BindableChecked = True
        Me.chkOpen.Caption = "Open"
        Me.chkOpen.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkOpen.Checked = True
        Me.chkOpen.Id = 9
        Me.chkOpen.Name = "chkOpen"
        '
        'chkOnHold
        '
        Me.chkOnHold.BindableChecked = True
        Me.chkOnHold.Caption = "On Hold"
        Me.chkOnHold.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkOnHold.Checked = True
        Me.chkOnHold.Id = 10
        Me.chkOnHold.Name = "chkOnHold"
        '
        'chkClosed
        '
        Me.chkClosed.BindableChecked = True
        Me.chkClosed.Caption = "Closed"
        Me.chkClosed.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.chkClosed.Checked = True
        Me.chkClosed.Id = 11
        Me.chkClosed.Name = "chkClosed"
        '
        'bbgView
        '
        Me.bbgView.Caption = "View"
        Me.bbgView.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me.bbgView.Id = 15
        Me.bbgView.Name = "bbgView"
        '
        'butCalendar
        '
        Me.butCalendar.Caption = "Add to Schedule"
        Me.butCalendar.Id = 24
        Me.butCalendar.ImageOptions.SvgImage = CType(resources.GetObject("butCalendar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCalendar.Name = "butCalendar"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Schedule"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Schedule an appointment for the selected task"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butCalendar.SuperTip = SuperToolTip4
        '
        'SwitchToDayViewItem1
        '
        Me.SwitchToDayViewItem1.Caption = "&Day View"
        Me.SwitchToDayViewItem1.Enabled = False
        Me.SwitchToDayViewItem1.Id = 25
        Me.SwitchToDayViewItem1.Name = "SwitchToDayViewItem1"
        '
        'SwitchToWorkWeekViewItem1
        '
        Me.SwitchToWorkWeekViewItem1.Caption = "Wo&rk Week View"
        Me.SwitchToWorkWeekViewItem1.Enabled = False
        Me.SwitchToWorkWeekViewItem1.Id = 26
        Me.SwitchToWorkWeekViewItem1.Name = "SwitchToWorkWeekViewItem1"
        '
        'SwitchToWeekViewItem1
        '
        Me.SwitchToWeekViewItem1.Caption = "&Week View"
        Me.SwitchToWeekViewItem1.Enabled = False
        Me.SwitchToWeekViewItem1.Id = 27
        Me.SwitchToWeekViewItem1.Name = "SwitchToWeekViewItem1"
        '
        'SwitchToFullWeekViewItem1
        '
        Me.SwitchToFullWeekViewItem1.Caption = "&Full Week View"
        Me.SwitchToFullWeekViewItem1.Enabled = False
        Me.SwitchToFullWeekViewItem1.Id = 28
        Me.SwitchToFullWeekViewItem1.Name = "SwitchToFullWeekViewItem1"
        '
        'SwitchToMonthViewItem1
        '
        Me.SwitchToMonthViewItem1.Caption = "&Month View"
        Me.SwitchToMonthViewItem1.Enabled = False
        Me.SwitchToMonthViewItem1.Id = 29
        Me.SwitchToMonthViewItem1.Name = "SwitchToMonthViewItem1"
        '
        'SwitchToTimelineViewItem1
        '
        Me.SwitchToTimelineViewItem1.Caption = "&Timeline View"
        Me.SwitchToTimelineViewItem1.Enabled = False
        Me.SwitchToTimelineViewItem1.Id = 30
        Me.SwitchToTimelineViewItem1.Name = "SwitchToTimelineViewItem1"
        '
        'SwitchToGanttViewItem1
        '
        Me.SwitchToGanttViewItem1.Caption = "&Gantt View"
        Me.SwitchToGanttViewItem1.Enabled = False
        Me.SwitchToGanttViewItem1.Id = 31
        Me.SwitchToGanttViewItem1.Name = "SwitchToGanttViewItem1"
        '
        'SwitchToAgendaViewItem1
        '
        Me.SwitchToAgendaViewItem1.Caption = "&Agenda View"
        Me.SwitchToAgendaViewItem1.Enabled = False
        Me.SwitchToAgendaViewItem1.Id = 32
        Me.SwitchToAgendaViewItem1.Name = "SwitchToAgendaViewItem1"
        '
        'SwitchTimeScalesItem1
        '
        Me.SwitchTimeScalesItem1.Caption = "&Time Scales"
        Me.SwitchTimeScalesItem1.Enabled = False
        Me.SwitchTimeScalesItem1.Id = 33
        Me.SwitchTimeScalesItem1.Name = "SwitchTimeScalesItem1"
        '
        'ChangeScaleWidthItem1
        '
        Me.ChangeScaleWidthItem1.Caption = "Scale Width"
        Me.ChangeScaleWidthItem1.Edit = Me.RepositoryItemSpinEdit1
        Me.ChangeScaleWidthItem1.Enabled = False
        Me.ChangeScaleWidthItem1.Id = 34
        Me.ChangeScaleWidthItem1.Name = "ChangeScaleWidthItem1"
        Me.ChangeScaleWidthItem1.UseCommandCaption = True
        '
        'SwitchTimeScalesCaptionItem1
        '
        Me.SwitchTimeScalesCaptionItem1.Caption = "Time Scale &Captions"
        Me.SwitchTimeScalesCaptionItem1.Enabled = False
        Me.SwitchTimeScalesCaptionItem1.Id = 35
        Me.SwitchTimeScalesCaptionItem1.Name = "SwitchTimeScalesCaptionItem1"
        '
        'SwitchCompressWeekendItem1
        '
        Me.SwitchCompressWeekendItem1.Caption = "Compress Weekend"
        Me.SwitchCompressWeekendItem1.Enabled = False
        Me.SwitchCompressWeekendItem1.Id = 36
        Me.SwitchCompressWeekendItem1.Name = "SwitchCompressWeekendItem1"
        '
        'SwitchShowWorkTimeOnlyItem1
        '
        Me.SwitchShowWorkTimeOnlyItem1.Caption = "Working Hours"
        Me.SwitchShowWorkTimeOnlyItem1.Enabled = False
        Me.SwitchShowWorkTimeOnlyItem1.Id = 37
        Me.SwitchShowWorkTimeOnlyItem1.Name = "SwitchShowWorkTimeOnlyItem1"
        '
        'SwitchCellsAutoHeightItem1
        '
        Me.SwitchCellsAutoHeightItem1.Caption = "Cell Auto Height"
        Me.SwitchCellsAutoHeightItem1.Enabled = False
        Me.SwitchCellsAutoHeightItem1.Id = 38
        Me.SwitchCellsAutoHeightItem1.Name = "SwitchCellsAutoHeightItem1"
        '
        'ChangeSnapToCellsUIItem1
        '
        Me.ChangeSnapToCellsUIItem1.Caption = "Snap to Cells"
        Me.ChangeSnapToCellsUIItem1.Enabled = False
        Me.ChangeSnapToCellsUIItem1.Id = 39
        Me.ChangeSnapToCellsUIItem1.Name = "ChangeSnapToCellsUIItem1"
        '
        'butDisplayCalendar
        '
        Me.butDisplayCalendar.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.butDisplayCalendar.Caption = "Calendar"
        Me.butDisplayCalendar.Down = True
        Me.butDisplayCalendar.Id = 40
        Me.butDisplayCalendar.ImageOptions.SvgImage = CType(resources.GetObject("butDisplayCalendar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butDisplayCalendar.Name = "butDisplayCalendar"
        '
        'NewAppointmentItem1
        '
        Me.NewAppointmentItem1.Caption = "New App&ointment"
        Me.NewAppointmentItem1.Enabled = False
        Me.NewAppointmentItem1.Id = 41
        Me.NewAppointmentItem1.Name = "NewAppointmentItem1"
        '
        'NewRecurringAppointmentItem1
        '
        Me.NewRecurringAppointmentItem1.Caption = "New Recurring &Appointment"
        Me.NewRecurringAppointmentItem1.Enabled = False
        Me.NewRecurringAppointmentItem1.Id = 42
        Me.NewRecurringAppointmentItem1.Name = "NewRecurringAppointmentItem1"
        '
        'NavigateViewBackwardItem1
        '
        Me.NavigateViewBackwardItem1.Caption = "Backward"
        Me.NavigateViewBackwardItem1.Enabled = False
        Me.NavigateViewBackwardItem1.Id = 43
        Me.NavigateViewBackwardItem1.ImageOptions.SvgImage = CType(resources.GetObject("NavigateViewBackwardItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavigateViewBackwardItem1.Name = "NavigateViewBackwardItem1"
        '
        'NavigateViewForwardItem1
        '
        Me.NavigateViewForwardItem1.Caption = "Forward"
        Me.NavigateViewForwardItem1.Enabled = False
        Me.NavigateViewForwardItem1.Id = 44
        Me.NavigateViewForwardItem1.ImageOptions.SvgImage = CType(resources.GetObject("NavigateViewForwardItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.NavigateViewForwardItem1.Name = "NavigateViewForwardItem1"
        '
        'GotoTodayItem1
        '
        Me.GotoTodayItem1.Caption = "Go to &Today"
        Me.GotoTodayItem1.Enabled = False
        Me.GotoTodayItem1.Id = 45
        Me.GotoTodayItem1.Name = "GotoTodayItem1"
        '
        'ViewZoomInItem1
        '
        Me.ViewZoomInItem1.Caption = "Zoom In"
        Me.ViewZoomInItem1.Enabled = False
        Me.ViewZoomInItem1.Id = 46
        Me.ViewZoomInItem1.Name = "ViewZoomInItem1"
        '
        'ViewZoomOutItem1
        '
        Me.ViewZoomOutItem1.Caption = "Zoom Out"
        Me.ViewZoomOutItem1.Enabled = False
        Me.ViewZoomOutItem1.Id = 47
        Me.ViewZoomOutItem1.Name = "ViewZoomOutItem1"
        '
        'GroupByNoneItem1
        '
        Me.GroupByNoneItem1.Caption = "&Group by None"
        Me.GroupByNoneItem1.Enabled = False
        Me.GroupByNoneItem1.Id = 48
        Me.GroupByNoneItem1.Name = "GroupByNoneItem1"
        '
        'GroupByDateItem1
        '
        Me.GroupByDateItem1.Caption = "&Group by Date"
        Me.GroupByDateItem1.Enabled = False
        Me.GroupByDateItem1.Id = 49
        Me.GroupByDateItem1.Name = "GroupByDateItem1"
        '
        'GroupByResourceItem1
        '
        Me.GroupByResourceItem1.Caption = "&Group by Resource"
        Me.GroupByResourceItem1.Enabled = False
        Me.GroupByResourceItem1.Id = 50
        Me.GroupByResourceItem1.Name = "GroupByResourceItem1"
        '
        'butAbout
        '
        Me.butAbout.Caption = "About"
        Me.butAbout.Id = 52
        Me.butAbout.ImageOptions.SvgImage = CType(resources.GetObject("butAbout.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butAbout.Name = "butAbout"
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "About"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "About Manage Me"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butAbout.SuperTip = SuperToolTip5
        '
        'butSettings
        '
        Me.butSettings.Caption = "Settings"
        Me.butSettings.Id = 53
        Me.butSettings.ImageOptions.SvgImage = CType(resources.GetObject("butSettings.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSettings.Name = "butSettings"
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Settings"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Manage Me Startup Settings"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.butSettings.SuperTip = SuperToolTip6
        '
        'beOpen
        '
        Me.beOpen.Caption = "Open    "
        Me.beOpen.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beOpen.Edit = Me.RepositoryItemCheckEdit1
        Me.beOpen.Id = 55
        Me.beOpen.Name = "beOpen"
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Open"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Hide or display Open tasks"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.beOpen.SuperTip = SuperToolTip7
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = ""
        Me.RepositoryItemCheckEdit1.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'beOnHold
        '
        Me.beOnHold.Caption = "On Hold"
        Me.beOnHold.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beOnHold.Edit = Me.RepositoryItemCheckEdit2
        Me.beOnHold.Id = 56
        Me.beOnHold.Name = "beOnHold"
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "On Hold"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Hide or display On Hold tasks"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.beOnHold.SuperTip = SuperToolTip8
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = ""
        Me.RepositoryItemCheckEdit2.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit2.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'beClosed
        '
        Me.beClosed.Caption = "Closed  "
        Me.beClosed.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beClosed.Edit = Me.RepositoryItemCheckEdit3
        Me.beClosed.Id = 57
        Me.beClosed.Name = "beClosed"
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Closed"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Hide or display Closed tasks"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.beClosed.SuperTip = SuperToolTip10
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = ""
        Me.RepositoryItemCheckEdit3.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit3.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'beiRows
        '
        Me.beiRows.Caption = "Row Count: "
        Me.beiRows.Edit = Me.RepositoryItemTextEdit1
        Me.beiRows.Id = 61
        Me.beiRows.Name = "beiRows"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.ReadOnly = True
        '
        'butSearchSyntax
        '
        Me.butSearchSyntax.Caption = "Search Syntax"
        Me.butSearchSyntax.Id = 63
        Me.butSearchSyntax.ImageOptions.SvgImage = CType(resources.GetObject("butSearchSyntax.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSearchSyntax.Name = "butSearchSyntax"
        ToolTipTitleItem9.Text = "Search Syntax"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Display the syntax used to search the Tasks grid"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.butSearchSyntax.SuperTip = SuperToolTip9
        '
        'rpToDo
        '
        Me.rpToDo.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgTasks, Me.rpgView, Me.rpgManageMe})
        Me.rpToDo.ImageOptions.Image = CType(resources.GetObject("rpToDo.ImageOptions.Image"), System.Drawing.Image)
        Me.rpToDo.Name = "rpToDo"
        Me.rpToDo.Text = "ToDo"
        '
        'rpgTasks
        '
        Me.rpgTasks.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgTasks.ItemLinks.Add(Me.butAdd)
        Me.rpgTasks.ItemLinks.Add(Me.butEdit)
        Me.rpgTasks.ItemLinks.Add(Me.butNotes)
        Me.rpgTasks.ItemLinks.Add(Me.butCalendar)
        Me.rpgTasks.Name = "rpgTasks"
        Me.rpgTasks.Text = "Tasks"
        '
        'rpgView
        '
        Me.rpgView.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgView.ItemLinks.Add(Me.beOpen)
        Me.rpgView.ItemLinks.Add(Me.beOnHold)
        Me.rpgView.ItemLinks.Add(Me.beClosed)
        Me.rpgView.Name = "rpgView"
        Me.rpgView.Text = "View"
        '
        'rpgManageMe
        '
        Me.rpgManageMe.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.rpgManageMe.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgManageMe.ItemLinks.Add(Me.butAbout)
        Me.rpgManageMe.ItemLinks.Add(Me.butSettings)
        Me.rpgManageMe.ItemLinks.Add(Me.butSearchSyntax)
        Me.rpgManageMe.Name = "rpgManageMe"
        Me.rpgManageMe.Text = "Manage Me"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'RepositoryItemRadioGroup2
        '
        Me.RepositoryItemRadioGroup2.Name = "RepositoryItemRadioGroup2"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.ReadOnly = True
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beiRows)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 564)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1050, 24)
        '
        'gcTasks
        '
        Me.gcTasks.ContextMenuStrip = Me.cmsCopy
        Me.gcTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcTasks.Location = New System.Drawing.Point(0, 119)
        Me.gcTasks.MainView = Me.gvTasks
        Me.gcTasks.MenuManager = Me.RibbonControl1
        Me.gcTasks.Name = "gcTasks"
        Me.gcTasks.Size = New System.Drawing.Size(1050, 445)
        Me.gcTasks.TabIndex = 4
        Me.gcTasks.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTasks})
        '
        'cmsCopy
        '
        Me.cmsCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butCopyNumber})
        Me.cmsCopy.Name = "cmsCopy"
        Me.cmsCopy.Size = New System.Drawing.Size(178, 26)
        '
        'butCopyNumber
        '
        Me.butCopyNumber.Name = "butCopyNumber"
        Me.butCopyNumber.Size = New System.Drawing.Size(177, 22)
        Me.butCopyNumber.Text = "Copy Case Number"
        '
        'gvTasks
        '
        Me.gvTasks.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskID, Me.colTaskDescription, Me.colDetail, Me.colCaseStatus, Me.colTaskPriority, Me.colCaseNumber, Me.colClient, Me.colDateAdded, Me.colDateDue})
        GridFormatRule1.Column = Me.colDateDue
        GridFormatRule1.Name = "dateOverdue"
        FormatConditionRuleDateOccuring1.DateType = CType(268435456, DevExpress.XtraEditors.FilterDateType)
        FormatConditionRuleDateOccuring1.PredefinedName = "Red Bold Text"
        GridFormatRule1.Rule = FormatConditionRuleDateOccuring1
        Me.gvTasks.FormatRules.Add(GridFormatRule1)
        Me.gvTasks.GridControl = Me.gcTasks
        Me.gvTasks.Name = "gvTasks"
        Me.gvTasks.OptionsBehavior.Editable = False
        Me.gvTasks.OptionsCustomization.AllowFilter = False
        Me.gvTasks.OptionsFind.AlwaysVisible = True
        Me.gvTasks.OptionsFind.ShowCloseButton = False
        Me.gvTasks.OptionsFind.ShowFindButton = False
        Me.gvTasks.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvTasks.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvTasks.OptionsView.ShowGroupPanel = False
        '
        'colTaskID
        '
        Me.colTaskID.Caption = "task"
        Me.colTaskID.FieldName = "taskID"
        Me.colTaskID.Name = "colTaskID"
        '
        'colTaskDescription
        '
        Me.colTaskDescription.Caption = "Description"
        Me.colTaskDescription.FieldName = "taskDescription"
        Me.colTaskDescription.MaxWidth = 350
        Me.colTaskDescription.MinWidth = 350
        Me.colTaskDescription.Name = "colTaskDescription"
        Me.colTaskDescription.Visible = True
        Me.colTaskDescription.VisibleIndex = 0
        Me.colTaskDescription.Width = 350
        '
        'colDetail
        '
        Me.colDetail.Caption = "Detail"
        Me.colDetail.FieldName = "taskDetails"
        Me.colDetail.MinWidth = 400
        Me.colDetail.Name = "colDetail"
        Me.colDetail.Visible = True
        Me.colDetail.VisibleIndex = 1
        Me.colDetail.Width = 400
        '
        'colCaseStatus
        '
        Me.colCaseStatus.Caption = "Status"
        Me.colCaseStatus.FieldName = "taskStatus"
        Me.colCaseStatus.MaxWidth = 90
        Me.colCaseStatus.MinWidth = 90
        Me.colCaseStatus.Name = "colCaseStatus"
        Me.colCaseStatus.Visible = True
        Me.colCaseStatus.VisibleIndex = 2
        Me.colCaseStatus.Width = 90
        '
        'colTaskPriority
        '
        Me.colTaskPriority.Caption = "Priority"
        Me.colTaskPriority.FieldName = "taskPriority"
        Me.colTaskPriority.MaxWidth = 100
        Me.colTaskPriority.MinWidth = 100
        Me.colTaskPriority.Name = "colTaskPriority"
        Me.colTaskPriority.Visible = True
        Me.colTaskPriority.VisibleIndex = 3
        Me.colTaskPriority.Width = 100
        '
        'colCaseNumber
        '
        Me.colCaseNumber.Caption = "Case"
        Me.colCaseNumber.FieldName = "taskCaseNumber"
        Me.colCaseNumber.MaxWidth = 100
        Me.colCaseNumber.MinWidth = 100
        Me.colCaseNumber.Name = "colCaseNumber"
        Me.colCaseNumber.Visible = True
        Me.colCaseNumber.VisibleIndex = 4
        Me.colCaseNumber.Width = 100
        '
        'colClient
        '
        Me.colClient.Caption = "Client"
        Me.colClient.FieldName = "taskClient"
        Me.colClient.MaxWidth = 250
        Me.colClient.MinWidth = 250
        Me.colClient.Name = "colClient"
        Me.colClient.Visible = True
        Me.colClient.VisibleIndex = 5
        Me.colClient.Width = 250
        '
        'colDateAdded
        '
        Me.colDateAdded.Caption = "Date Added"
        Me.colDateAdded.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.colDateAdded.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateAdded.FieldName = "taskDateAdded"
        Me.colDateAdded.MaxWidth = 100
        Me.colDateAdded.MinWidth = 100
        Me.colDateAdded.Name = "colDateAdded"
        Me.colDateAdded.Visible = True
        Me.colDateAdded.VisibleIndex = 6
        Me.colDateAdded.Width = 100
        '
        'SchedulerDataStorage1
        '
        Me.SchedulerDataStorage1.AppointmentDependencies.AutoReload = False
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(0, "None", "&None", System.Drawing.SystemColors.Window)
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(1, "Important", "&Important", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(190, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(2, "Business", "&Business", System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(3, "Personal", "&Personal", System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(156, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(4, "Vacation", "&Vacation", System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(199, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(5, "Must Attend", "Must &Attend", System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(147, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(6, "Travel Required", "&Travel Required", System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(7, "Needs Preparation", "&Needs Preparation", System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(152, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(8, "Birthday", "&Birthday", System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(9, "Anniversary", "&Anniversary", System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(223, Byte), Integer)))
        Me.SchedulerDataStorage1.Appointments.Labels.CreateNewLabel(10, "Phone Call", "Phone &Call", System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(165, Byte), Integer)))
        '
        'SchedulerBarController1
        '
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToDayViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWorkWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToFullWeekViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToMonthViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToTimelineViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToGanttViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchToAgendaViewItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeScaleWidthItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchTimeScalesCaptionItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchCompressWeekendItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchShowWorkTimeOnlyItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.SwitchCellsAutoHeightItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ChangeSnapToCellsUIItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NewAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NewRecurringAppointmentItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewBackwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.NavigateViewForwardItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GotoTodayItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomInItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.ViewZoomOutItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByNoneItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByDateItem1)
        Me.SchedulerBarController1.BarItems.Add(Me.GroupByResourceItem1)
        '
        'acOverdue
        '
        Me.acOverdue.AllowHotTrack = False
        '
        'ucToDo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcTasks)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "ucToDo"
        Me.Size = New System.Drawing.Size(1050, 588)
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCopy.ResumeLayout(False)
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerDataStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerBarController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents butAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butEdit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpToDo As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgTasks As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents butNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkLow As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkMedium As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkHigh As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkUrgent As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkOpen As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkOnHold As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents chkClosed As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents gcTasks As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvTasks As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents rpgView As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbgView As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents RepositoryItemRadioGroup2 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents butCalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SchedulerDataStorage1 As DevExpress.XtraScheduler.SchedulerDataStorage
    Friend WithEvents SwitchToDayViewItem1 As DevExpress.XtraScheduler.UI.SwitchToDayViewItem
    Friend WithEvents SwitchToWorkWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWorkWeekViewItem
    Friend WithEvents SwitchToWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToWeekViewItem
    Friend WithEvents SwitchToFullWeekViewItem1 As DevExpress.XtraScheduler.UI.SwitchToFullWeekViewItem
    Friend WithEvents SwitchToMonthViewItem1 As DevExpress.XtraScheduler.UI.SwitchToMonthViewItem
    Friend WithEvents SwitchToTimelineViewItem1 As DevExpress.XtraScheduler.UI.SwitchToTimelineViewItem
    Friend WithEvents SwitchToGanttViewItem1 As DevExpress.XtraScheduler.UI.SwitchToGanttViewItem
    Friend WithEvents SwitchToAgendaViewItem1 As DevExpress.XtraScheduler.UI.SwitchToAgendaViewItem
    Friend WithEvents SwitchTimeScalesItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesItem
    Friend WithEvents ChangeScaleWidthItem1 As DevExpress.XtraScheduler.UI.ChangeScaleWidthItem
    Friend WithEvents SwitchTimeScalesCaptionItem1 As DevExpress.XtraScheduler.UI.SwitchTimeScalesCaptionItem
    Friend WithEvents SwitchCompressWeekendItem1 As DevExpress.XtraScheduler.UI.SwitchCompressWeekendItem
    Friend WithEvents SwitchShowWorkTimeOnlyItem1 As DevExpress.XtraScheduler.UI.SwitchShowWorkTimeOnlyItem
    Friend WithEvents SwitchCellsAutoHeightItem1 As DevExpress.XtraScheduler.UI.SwitchCellsAutoHeightItem
    Friend WithEvents ChangeSnapToCellsUIItem1 As DevExpress.XtraScheduler.UI.ChangeSnapToCellsUIItem
    Friend WithEvents SchedulerBarController1 As DevExpress.XtraScheduler.UI.SchedulerBarController
    Friend WithEvents butDisplayCalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewAppointmentItem1 As DevExpress.XtraScheduler.UI.NewAppointmentItem
    Friend WithEvents NewRecurringAppointmentItem1 As DevExpress.XtraScheduler.UI.NewRecurringAppointmentItem
    Friend WithEvents NavigateViewBackwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewBackwardItem
    Friend WithEvents NavigateViewForwardItem1 As DevExpress.XtraScheduler.UI.NavigateViewForwardItem
    Friend WithEvents GotoTodayItem1 As DevExpress.XtraScheduler.UI.GotoTodayItem
    Friend WithEvents ViewZoomInItem1 As DevExpress.XtraScheduler.UI.ViewZoomInItem
    Friend WithEvents ViewZoomOutItem1 As DevExpress.XtraScheduler.UI.ViewZoomOutItem
    Friend WithEvents GroupByNoneItem1 As DevExpress.XtraScheduler.UI.GroupByNoneItem
    Friend WithEvents GroupByDateItem1 As DevExpress.XtraScheduler.UI.GroupByDateItem
    Friend WithEvents GroupByResourceItem1 As DevExpress.XtraScheduler.UI.GroupByResourceItem
    Friend WithEvents butAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgManageMe As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents butSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents colTaskID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaskPriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents beOpen As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beOnHold As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beClosed As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colCaseStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateAdded As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDetail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents beiRows As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents acOverdue As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents butSearchSyntax As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmsCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents butCopyNumber As System.Windows.Forms.ToolStripMenuItem

End Class
