<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucCLients
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCLients))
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
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.butAbout = New DevExpress.XtraBars.BarButtonItem()
        Me.butSettings = New DevExpress.XtraBars.BarButtonItem()
        Me.butAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.butContacts = New DevExpress.XtraBars.BarButtonItem()
        Me.butCasesView = New DevExpress.XtraBars.BarButtonItem()
        Me.butTasksView = New DevExpress.XtraBars.BarButtonItem()
        Me.butProperties = New DevExpress.XtraBars.BarButtonItem()
        Me.beiRows = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.butSearchSyntax = New DevExpress.XtraBars.BarButtonItem()
        Me.butContactList = New DevExpress.XtraBars.BarButtonItem()
        Me.butClientNotes = New DevExpress.XtraBars.BarButtonItem()
        Me.rpClients = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgClientActions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgManageMe = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgView = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.gcClients = New DevExpress.XtraGrid.GridControl()
        Me.gvClients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAMS = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.butAbout, Me.butSettings, Me.butAdd, Me.butContacts, Me.butCasesView, Me.butTasksView, Me.butProperties, Me.beiRows, Me.butSearchSyntax, Me.butContactList, Me.butClientNotes})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 14
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpClients})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.Size = New System.Drawing.Size(960, 119)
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
        ToolTipItem3.Text = "Add a new client"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.butAdd.SuperTip = SuperToolTip3
        '
        'butContacts
        '
        Me.butContacts.Caption = "Contacts"
        Me.butContacts.Id = 5
        Me.butContacts.ImageOptions.SvgImage = CType(resources.GetObject("butContacts.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butContacts.Name = "butContacts"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Contacts"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add or view the selected clients contacts"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.butContacts.SuperTip = SuperToolTip4
        '
        'butCasesView
        '
        Me.butCasesView.Caption = "Cases"
        Me.butCasesView.Id = 6
        Me.butCasesView.ImageOptions.SvgImage = CType(resources.GetObject("butCasesView.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butCasesView.Name = "butCasesView"
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Cases"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "View the selected clients cases"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.butCasesView.SuperTip = SuperToolTip5
        '
        'butTasksView
        '
        Me.butTasksView.Caption = "Tasks"
        Me.butTasksView.Id = 7
        Me.butTasksView.ImageOptions.SvgImage = CType(resources.GetObject("butTasksView.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butTasksView.Name = "butTasksView"
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Tasks"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "View the selected clients tasks"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.butTasksView.SuperTip = SuperToolTip6
        '
        'butProperties
        '
        Me.butProperties.Caption = "Edit"
        Me.butProperties.Id = 8
        Me.butProperties.ImageOptions.SvgImage = CType(resources.GetObject("butProperties.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butProperties.Name = "butProperties"
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Edit"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Edit the selected client"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.butProperties.SuperTip = SuperToolTip7
        '
        'beiRows
        '
        Me.beiRows.Caption = "Row Count: "
        Me.beiRows.Edit = Me.RepositoryItemTextEdit1
        Me.beiRows.Id = 10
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
        Me.butSearchSyntax.Id = 11
        Me.butSearchSyntax.ImageOptions.SvgImage = CType(resources.GetObject("butSearchSyntax.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butSearchSyntax.Name = "butSearchSyntax"
        ToolTipTitleItem8.Text = "Search Syntax"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Display the syntax used to search the Client grid"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.butSearchSyntax.SuperTip = SuperToolTip8
        '
        'butContactList
        '
        Me.butContactList.Caption = "Contacts List"
        Me.butContactList.Id = 12
        Me.butContactList.ImageOptions.SvgImage = CType(resources.GetObject("butContactList.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butContactList.Name = "butContactList"
        '
        'butClientNotes
        '
        Me.butClientNotes.Caption = "Notes"
        Me.butClientNotes.Id = 13
        Me.butClientNotes.ImageOptions.SvgImage = CType(resources.GetObject("butClientNotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.butClientNotes.Name = "butClientNotes"
        '
        'rpClients
        '
        Me.rpClients.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgClientActions, Me.rpgManageMe, Me.rpgView})
        Me.rpClients.ImageOptions.Image = CType(resources.GetObject("rpClients.ImageOptions.Image"), System.Drawing.Image)
        Me.rpClients.Name = "rpClients"
        Me.rpClients.Text = "Clients"
        '
        'rpgClientActions
        '
        Me.rpgClientActions.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.rpgClientActions.ItemLinks.Add(Me.butAdd)
        Me.rpgClientActions.ItemLinks.Add(Me.butProperties)
        Me.rpgClientActions.ItemLinks.Add(Me.butContacts)
        Me.rpgClientActions.ItemLinks.Add(Me.butContactList)
        Me.rpgClientActions.Name = "rpgClientActions"
        Me.rpgClientActions.Text = "Actions"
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
        Me.rpgView.ItemLinks.Add(Me.butCasesView)
        Me.rpgView.ItemLinks.Add(Me.butTasksView)
        Me.rpgView.Name = "rpgView"
        Me.rpgView.Text = "View"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.beiRows)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 579)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(960, 24)
        '
        'gcClients
        '
        Me.gcClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcClients.Location = New System.Drawing.Point(0, 119)
        Me.gcClients.MainView = Me.gvClients
        Me.gcClients.MenuManager = Me.RibbonControl1
        Me.gcClients.Name = "gcClients"
        Me.gcClients.Size = New System.Drawing.Size(960, 460)
        Me.gcClients.TabIndex = 2
        Me.gcClients.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClients})
        '
        'gvClients
        '
        Me.gvClients.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientID, Me.colClient, Me.colAMS})
        Me.gvClients.GridControl = Me.gcClients
        Me.gvClients.Name = "gvClients"
        Me.gvClients.OptionsBehavior.Editable = False
        Me.gvClients.OptionsCustomization.AllowFilter = False
        Me.gvClients.OptionsFilter.AllowFilterEditor = False
        Me.gvClients.OptionsFind.AlwaysVisible = True
        Me.gvClients.OptionsFind.ShowCloseButton = False
        Me.gvClients.OptionsFind.ShowFindButton = False
        Me.gvClients.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvClients.OptionsView.ColumnAutoWidth = False
        Me.gvClients.OptionsView.EnableAppearanceEvenRow = True
        Me.gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvClients.OptionsView.ShowGroupPanel = False
        '
        'colClientID
        '
        Me.colClientID.Caption = "ID"
        Me.colClientID.FieldName = "clientID"
        Me.colClientID.Name = "colClientID"
        '
        'colClient
        '
        Me.colClient.Caption = "Client"
        Me.colClient.FieldName = "clientName"
        Me.colClient.MinWidth = 300
        Me.colClient.Name = "colClient"
        Me.colClient.OptionsColumn.AllowEdit = False
        Me.colClient.OptionsFilter.AllowFilter = False
        Me.colClient.Visible = True
        Me.colClient.VisibleIndex = 0
        Me.colClient.Width = 615
        '
        'colAMS
        '
        Me.colAMS.Caption = "AMS"
        Me.colAMS.FieldName = "clientAMS"
        Me.colAMS.MaxWidth = 90
        Me.colAMS.MinWidth = 90
        Me.colAMS.Name = "colAMS"
        Me.colAMS.OptionsColumn.AllowEdit = False
        Me.colAMS.OptionsFilter.AllowFilter = False
        Me.colAMS.Visible = True
        Me.colAMS.VisibleIndex = 1
        Me.colAMS.Width = 90
        '
        'ucCLients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gcClients)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Name = "ucCLients"
        Me.Size = New System.Drawing.Size(960, 603)
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcClients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClients, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents rpClients As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgClientActions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents butAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgManageMe As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgView As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents butAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butContacts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gcClients As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvClients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents butCasesView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butTasksView As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colClientID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClient As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAMS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents butProperties As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents beiRows As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents butSearchSyntax As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butContactList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents butClientNotes As DevExpress.XtraBars.BarButtonItem

End Class
