<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCases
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCases))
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
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim CustomSqlQuery1 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Dim CustomSqlQuery2 As DevExpress.DataAccess.Sql.CustomSqlQuery = New DevExpress.DataAccess.Sql.CustomSqlQuery()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.butAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.butSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.butAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.butProperties = New DevExpress.XtraBars.BarButtonItem()
        Me.butNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.beiScheduled = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiWithCustomer = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiOnHold = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiRequiringWork = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiTransferred = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.beiCompleted = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.butSearchSchedule = New DevExpress.XtraBars.BarButtonItem()
        Me.butActivity = New DevExpress.XtraBars.BarButtonItem()
        Me.beiRows = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.butSearchSyntax = New DevExpress.XtraBars.BarButtonItem()
        Me.butSchedueAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.butCopyCaseNo = New DevExpress.XtraBars.BarButtonItem()
        Me.rpCases = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgCaseActions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgManageMe = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgView = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgNotes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.gcCases = New DevExpress.XtraGrid.GridControl()
        Me.cmsCopy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.butCopyCaseNumber = New System.Windows.Forms.ToolStripMenuItem()
        Me.butCopyClientName = New System.Windows.Forms.ToolStripMenuItem()
        Me.butCopyCaseDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.butPropertiesFromMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvCases = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCaseNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientContact = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCasePriority = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCaseStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SqlDataSource2 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        Me.SqlDataSource1 = New DevExpress.DataAccess.Sql.SqlDataSource(Me.components)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsCopy.SuspendLayout()
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.butAbout, Me.butSettings, Me.butAdd, Me.butProperties, Me.butNotes, Me.beiScheduled, Me.beiWithCustomer, Me.beiOnHold, Me.beiRequiringWork, Me.beiTransferred, Me.beiCompleted, Me.butSearchSchedule, Me.butActivity, Me.beiRows, Me.butSearchSyntax, Me.butSchedueAdd, Me.butCopyCaseNo})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 24
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpCases})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemCheckEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemCheckEdit5, Me.RepositoryItemCheckEdit6, Me.RepositoryItemTextEdit1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(1024, 152)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        '
        'butAbout
        '
        Me.butAbout.Caption = "About"
        Me.butAbout.Id = 1
        Me.butAbout.ImageOptions.SvgImage = CType(resources.GetObject("butAbout.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butAbout.Name = "butAbout"
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "About"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "About Manage Me"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.butAbout.SuperTip = SuperToolTip1
        '
        'butSettings
        '
        Me.butSettings.Caption = "Settings"
        Me.butSettings.Id = 2
        Me.butSettings.ImageOptions.SvgImage = CType(resources.GetObject("butSettings.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSettings.Name = "butSettings"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Settings"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Manage Me Startup Settings"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.butSettings.SuperTip = SuperToolTip2
        '
        'butAdd
        '
        Me.butAdd.Caption = "Add"
        Me.butAdd.Id = 4
        Me.butAdd.ImageOptions.SvgImage = CType(resources.GetObject("butAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butAdd.Name = "butAdd"
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Add"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Add a new case"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butAdd.SuperTip = SuperToolTip3
        '
        'butProperties
        '
        Me.butProperties.Caption = "Edit"
        Me.butProperties.Id = 5
        Me.butProperties.ImageOptions.SvgImage = CType(resources.GetObject("butProperties.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butProperties.Name = "butProperties"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Edit"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Edit and add notes to the selected case"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butProperties.SuperTip = SuperToolTip4
        '
        'butNotes
        '
        Me.butNotes.Caption = "Notes"
        Me.butNotes.Id = 9
        Me.butNotes.ImageOptions.SvgImage = CType(resources.GetObject("butNotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butNotes.Name = "butNotes"
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Notes"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Add notes to the selected case"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butNotes.SuperTip = SuperToolTip5
        '
        'beiScheduled
        '
        Me.beiScheduled.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.beiScheduled.Caption = "Scheduled"
        Me.beiScheduled.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiScheduled.Edit = Me.RepositoryItemCheckEdit1
        Me.beiScheduled.Id = 11
        Me.beiScheduled.Name = "beiScheduled"
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Open"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Hide or display Open cases"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.beiScheduled.SuperTip = SuperToolTip6
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = ""
        Me.RepositoryItemCheckEdit1.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'beiWithCustomer
        '
        Me.beiWithCustomer.Caption = "With Customer"
        Me.beiWithCustomer.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiWithCustomer.Edit = Me.RepositoryItemCheckEdit2
        Me.beiWithCustomer.Id = 12
        Me.beiWithCustomer.Name = "beiWithCustomer"
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "With Customer"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Hide or display With Customer cases"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.beiWithCustomer.SuperTip = SuperToolTip7
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Caption = ""
        Me.RepositoryItemCheckEdit2.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit2.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'beiOnHold
        '
        Me.beiOnHold.Caption = "On Hold"
        Me.beiOnHold.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiOnHold.Edit = Me.RepositoryItemCheckEdit3
        Me.beiOnHold.Id = 13
        Me.beiOnHold.Name = "beiOnHold"
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "On Hold"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Hide or display On Hold cases"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.beiOnHold.SuperTip = SuperToolTip8
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = ""
        Me.RepositoryItemCheckEdit3.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit3.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'beiRequiringWork
        '
        Me.beiRequiringWork.Caption = "Requiring Work "
        Me.beiRequiringWork.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiRequiringWork.Edit = Me.RepositoryItemCheckEdit4
        Me.beiRequiringWork.Id = 14
        Me.beiRequiringWork.Name = "beiRequiringWork"
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Requiring Work"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Hide or display Requiring Work cases"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.beiRequiringWork.SuperTip = SuperToolTip9
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = ""
        Me.RepositoryItemCheckEdit4.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit4.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'beiTransferred
        '
        Me.beiTransferred.Caption = "Transferred"
        Me.beiTransferred.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiTransferred.Edit = Me.RepositoryItemCheckEdit5
        Me.beiTransferred.Id = 15
        Me.beiTransferred.Name = "beiTransferred"
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Transferred"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Hide or diisplay Transferred cases"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.beiTransferred.SuperTip = SuperToolTip10
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Caption = ""
        Me.RepositoryItemCheckEdit5.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit5.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'beiCompleted
        '
        Me.beiCompleted.Caption = "Completed"
        Me.beiCompleted.CaptionAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.beiCompleted.Edit = Me.RepositoryItemCheckEdit6
        Me.beiCompleted.Id = 16
        Me.beiCompleted.Name = "beiCompleted"
        ToolTipTitleItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem11.Text = "Completed"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Hide or display Completed cases"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.beiCompleted.SuperTip = SuperToolTip11
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Caption = ""
        Me.RepositoryItemCheckEdit6.ContentAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemCheckEdit6.GlyphAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'butSearchSchedule
        '
        Me.butSearchSchedule.Caption = "Search Schedule"
        Me.butSearchSchedule.Id = 17
        Me.butSearchSchedule.ImageOptions.SvgImage = CType(resources.GetObject("butSearchSchedule.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSearchSchedule.Name = "butSearchSchedule"
        ToolTipTitleItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem12.Text = "Search Schedule"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Search the schedule for appointments related to the selected case"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.butSearchSchedule.SuperTip = SuperToolTip12
        '
        'butActivity
        '
        Me.butActivity.Caption = "Activity"
        Me.butActivity.Id = 18
        Me.butActivity.ImageOptions.SvgImage = CType(resources.GetObject("butActivity.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butActivity.Name = "butActivity"
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage12"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activity"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Show daily activity - all case and task notes entered for a selected day"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.butActivity.SuperTip = SuperToolTip13
        '
        'beiRows
        '
        Me.beiRows.Caption = "Row Count: "
        Me.beiRows.Edit = Me.RepositoryItemTextEdit1
        Me.beiRows.Id = 20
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
        Me.butSearchSyntax.Id = 21
        Me.butSearchSyntax.ImageOptions.SvgImage = CType(resources.GetObject("butSearchSyntax.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSearchSyntax.Name = "butSearchSyntax"
        ToolTipTitleItem14.Text = "Search Syntax"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Display the syntax used to search the Cases grid"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.butSearchSyntax.SuperTip = SuperToolTip14
        '
        'butSchedueAdd
        '
        Me.butSchedueAdd.Caption = "Add to Schedule"
        Me.butSchedueAdd.Id = 22
        Me.butSchedueAdd.ImageOptions.SvgImage = CType(resources.GetObject("butSchedueAdd.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSchedueAdd.Name = "butSchedueAdd"
        '
        'butCopyCaseNo
        '
        Me.butCopyCaseNo.Caption = "Copy Case Number"
        Me.butCopyCaseNo.Id = 23
        Me.butCopyCaseNo.ImageOptions.SvgImage = CType(resources.GetObject("butCopyCaseNo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCopyCaseNo.Name = "butCopyCaseNo"
        '
        'rpCases
        '
        Me.rpCases.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgCaseActions, Me.rpgManageMe, Me.rpgView, Me.rpgNotes})
        Me.rpCases.ImageOptions.Image = CType(resources.GetObject("rpCases.ImageOptions.Image"), System.Drawing.Image)
        Me.rpCases.Name = "rpCases"
        Me.rpCases.Text = "Cases"
        '
        'rpgCaseActions
        '
        Me.rpgCaseActions.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgCaseActions.ItemLinks.Add(Me.butAdd)
        Me.rpgCaseActions.ItemLinks.Add(Me.butProperties)
        Me.rpgCaseActions.ItemLinks.Add(Me.butNotes)
        Me.rpgCaseActions.ItemLinks.Add(Me.butSearchSchedule)
        Me.rpgCaseActions.ItemLinks.Add(Me.butSchedueAdd)
        Me.rpgCaseActions.Name = "rpgCaseActions"
        Me.rpgCaseActions.Text = "Actions"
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
        'rpgView
        '
        Me.rpgView.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgView.ItemLinks.Add(Me.beiScheduled)
        Me.rpgView.ItemLinks.Add(Me.beiWithCustomer)
        Me.rpgView.ItemLinks.Add(Me.beiOnHold)
        Me.rpgView.ItemLinks.Add(Me.beiRequiringWork)
        Me.rpgView.ItemLinks.Add(Me.beiTransferred)
        Me.rpgView.ItemLinks.Add(Me.beiCompleted)
        Me.rpgView.Name = "rpgView"
        Me.rpgView.Text = "View"
        '
        'rpgNotes
        '
        Me.rpgNotes.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgNotes.ItemLinks.Add(Me.butActivity)
        Me.rpgNotes.Name = "rpgNotes"
        Me.rpgNotes.Text = "Notes"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beiRows)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 566)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1024, 37)
        '
        'gcCases
        '
        Me.gcCases.ContextMenuStrip = Me.cmsCopy
        Me.gcCases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcCases.Location = New System.Drawing.Point(0, 152)
        Me.gcCases.MainView = Me.gvCases
        Me.gcCases.MenuManager = Me.RibbonControl1
        Me.gcCases.Name = "gcCases"
        Me.gcCases.Size = New System.Drawing.Size(1024, 414)
        Me.gcCases.TabIndex = 2
        Me.gcCases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCases})
        '
        'cmsCopy
        '
        Me.cmsCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butCopyCaseNumber, Me.butCopyClientName, Me.butCopyCaseDescription, Me.ToolStripSeparator1, Me.butPropertiesFromMenu})
        Me.cmsCopy.Name = "ContextMenuStrip1"
        Me.cmsCopy.Size = New System.Drawing.Size(194, 98)
        '
        'butCopyCaseNumber
        '
        Me.butCopyCaseNumber.Name = "butCopyCaseNumber"
        Me.butCopyCaseNumber.Size = New System.Drawing.Size(193, 22)
        Me.butCopyCaseNumber.Text = "Copy Case Number"
        '
        'butCopyClientName
        '
        Me.butCopyClientName.Name = "butCopyClientName"
        Me.butCopyClientName.Size = New System.Drawing.Size(193, 22)
        Me.butCopyClientName.Text = "Copy Client Name"
        '
        'butCopyCaseDescription
        '
        Me.butCopyCaseDescription.Name = "butCopyCaseDescription"
        Me.butCopyCaseDescription.Size = New System.Drawing.Size(193, 22)
        Me.butCopyCaseDescription.Text = "Copy Case Description"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'butPropertiesFromMenu
        '
        Me.butPropertiesFromMenu.Name = "butPropertiesFromMenu"
        Me.butPropertiesFromMenu.Size = New System.Drawing.Size(193, 22)
        Me.butPropertiesFromMenu.Text = "Properties"
        '
        'gvCases
        '
        Me.gvCases.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCaseNumber, Me.colClientName, Me.colClientContact, Me.colCaseDescription, Me.colCasePriority, Me.colCaseStatus})
        Me.gvCases.GridControl = Me.gcCases
        Me.gvCases.Name = "gvCases"
        Me.gvCases.OptionsBehavior.Editable = False
        Me.gvCases.OptionsCustomization.AllowFilter = False
        Me.gvCases.OptionsFilter.AllowColumnMRUFilterList = False
        Me.gvCases.OptionsFind.AlwaysVisible = True
        Me.gvCases.OptionsFind.ShowCloseButton = False
        Me.gvCases.OptionsFind.ShowFindButton = False
        Me.gvCases.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCases.OptionsView.EnableAppearanceEvenRow = True
        Me.gvCases.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvCases.OptionsView.ShowGroupPanel = False
        '
        'colCaseNumber
        '
        Me.colCaseNumber.Caption = "Number"
        Me.colCaseNumber.FieldName = "caseNumber"
        Me.colCaseNumber.MaxWidth = 100
        Me.colCaseNumber.MinWidth = 100
        Me.colCaseNumber.Name = "colCaseNumber"
        Me.colCaseNumber.Visible = True
        Me.colCaseNumber.VisibleIndex = 0
        Me.colCaseNumber.Width = 100
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client"
        Me.colClientName.FieldName = "clientName"
        Me.colClientName.MaxWidth = 250
        Me.colClientName.MinWidth = 250
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 1
        Me.colClientName.Width = 250
        '
        'colClientContact
        '
        Me.colClientContact.Caption = "Contact"
        Me.colClientContact.FieldName = "contactName"
        Me.colClientContact.MaxWidth = 140
        Me.colClientContact.MinWidth = 140
        Me.colClientContact.Name = "colClientContact"
        Me.colClientContact.Visible = True
        Me.colClientContact.VisibleIndex = 2
        Me.colClientContact.Width = 140
        '
        'colCaseDescription
        '
        Me.colCaseDescription.Caption = "Description"
        Me.colCaseDescription.FieldName = "caseDescription"
        Me.colCaseDescription.MinWidth = 400
        Me.colCaseDescription.Name = "colCaseDescription"
        Me.colCaseDescription.Visible = True
        Me.colCaseDescription.VisibleIndex = 3
        Me.colCaseDescription.Width = 400
        '
        'colCasePriority
        '
        Me.colCasePriority.Caption = "Priority"
        Me.colCasePriority.FieldName = "lbLabelDescription"
        Me.colCasePriority.MaxWidth = 80
        Me.colCasePriority.MinWidth = 80
        Me.colCasePriority.Name = "colCasePriority"
        Me.colCasePriority.Visible = True
        Me.colCasePriority.VisibleIndex = 4
        Me.colCasePriority.Width = 80
        '
        'colCaseStatus
        '
        Me.colCaseStatus.Caption = "Status"
        Me.colCaseStatus.FieldName = "stLabelDescription"
        Me.colCaseStatus.MaxWidth = 110
        Me.colCaseStatus.MinWidth = 110
        Me.colCaseStatus.Name = "colCaseStatus"
        Me.colCaseStatus.Visible = True
        Me.colCaseStatus.VisibleIndex = 5
        Me.colCaseStatus.Width = 110
        '
        'SqlDataSource2
        '
        Me.SqlDataSource2.ConnectionName = "ManageMe.Settings.ManageMeDBConnectionString"
        Me.SqlDataSource2.Name = "SqlDataSource2"
        CustomSqlQuery1.Name = "Query"
        CustomSqlQuery1.Sql = resources.GetString("CustomSqlQuery1.Sql")
        Me.SqlDataSource2.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery1})
        Me.SqlDataSource2.ResultSchemaSerializable = resources.GetString("SqlDataSource2.ResultSchemaSerializable")
        '
        'SqlDataSource1
        '
        Me.SqlDataSource1.ConnectionName = "ManageMe.Settings.ManageMeDBConnectionString"
        Me.SqlDataSource1.Name = "SqlDataSource1"
        CustomSqlQuery2.Name = "Query"
        CustomSqlQuery2.Sql = "select * from vCases"
        Me.SqlDataSource1.Queries.AddRange(New DevExpress.DataAccess.Sql.SqlQuery() {CustomSqlQuery2})
        Me.SqlDataSource1.ResultSchemaSerializable = resources.GetString("SqlDataSource1.ResultSchemaSerializable")
        '
        'ucCases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcCases)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "ucCases"
        Me.Size = New System.Drawing.Size(1024, 603)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsCopy.ResumeLayout(False)
        CType(Me.gvCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rpCases As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgCaseActions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents butAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgManageMe As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents butAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gcCases As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCases As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCaseNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientContact As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCasePriority As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCaseStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butNotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgView As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents beiScheduled As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiWithCustomer As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiOnHold As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiRequiringWork As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiTransferred As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents beiCompleted As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCheckEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents butSearchSchedule As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butActivity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgNotes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents beiRows As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents butSearchSyntax As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSchedueAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SqlDataSource1 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents SqlDataSource2 As DevExpress.DataAccess.Sql.SqlDataSource
    Friend WithEvents butCopyCaseNo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmsCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents butCopyCaseNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butCopyClientName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butCopyCaseDescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butPropertiesFromMenu As System.Windows.Forms.ToolStripMenuItem

End Class
