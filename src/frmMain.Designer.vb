<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevExpress.XtraBars.FluentDesignSystem.FluentDesignForm

    Private SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager()

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Splash1), True, True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.fdfcMain = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer()
        Me.acMain = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceDashboard = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceScheduler = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceToDo = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCases = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceClients = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.FluentDesignFormControl1 = New DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl()
        Me.scOverdueTasks = New DevExpress.XtraBars.Alerter.AlertControl(Me.components)
        CType(Me.acMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplashScreenManager1
        '
        SplashScreenManager1.ClosingDelay = 100
        '
        'fdfcMain
        '
        Me.fdfcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fdfcMain.Location = New System.Drawing.Point(40, 30)
        Me.fdfcMain.Name = "fdfcMain"
        Me.fdfcMain.Size = New System.Drawing.Size(912, 507)
        Me.fdfcMain.TabIndex = 0
        '
        'acMain
        '
        Me.acMain.AllowItemSelection = True
        Me.acMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.acMain.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceDashboard, Me.aceScheduler, Me.aceToDo, Me.aceCases, Me.aceClients})
        Me.acMain.ExpandGroupOnHeaderClick = False
        Me.acMain.ExpandItemOnHeaderClick = False
        Me.acMain.Location = New System.Drawing.Point(0, 30)
        Me.acMain.Name = "acMain"
        Me.acMain.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Normal
        Me.acMain.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.acMain.Size = New System.Drawing.Size(40, 507)
        Me.acMain.TabIndex = 1
        '
        'aceDashboard
        '
        Me.aceDashboard.Hint = "Dashboard"
        Me.aceDashboard.ImageOptions.Image = CType(resources.GetObject("aceDashboard.ImageOptions.Image"), System.Drawing.Image)
        Me.aceDashboard.Name = "aceDashboard"
        Me.aceDashboard.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Dashboard"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.aceDashboard.SuperTip = SuperToolTip1
        Me.aceDashboard.Text = "Dashboard"
        '
        'aceScheduler
        '
        Me.aceScheduler.HeaderTemplate.AddRange(New DevExpress.XtraBars.Navigation.HeaderElementInfo() {New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Image), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.ExpandButton), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.Text), New DevExpress.XtraBars.Navigation.HeaderElementInfo(DevExpress.XtraBars.Navigation.HeaderElementType.CheckBox)})
        Me.aceScheduler.Hint = "Scheduler"
        Me.aceScheduler.ImageOptions.Image = CType(resources.GetObject("aceScheduler.ImageOptions.Image"), System.Drawing.Image)
        Me.aceScheduler.Name = "aceScheduler"
        Me.aceScheduler.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Scheduler"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.aceScheduler.SuperTip = SuperToolTip2
        Me.aceScheduler.Text = "Scheduler"
        '
        'aceToDo
        '
        Me.aceToDo.Hint = "ToDo"
        Me.aceToDo.ImageOptions.Image = CType(resources.GetObject("aceToDo.ImageOptions.Image"), System.Drawing.Image)
        Me.aceToDo.Name = "aceToDo"
        Me.aceToDo.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "ToDo"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.aceToDo.SuperTip = SuperToolTip3
        Me.aceToDo.Text = "ToDo"
        '
        'aceCases
        '
        Me.aceCases.Hint = "Cases"
        Me.aceCases.ImageOptions.Image = CType(resources.GetObject("aceCases.ImageOptions.Image"), System.Drawing.Image)
        Me.aceCases.Name = "aceCases"
        Me.aceCases.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Cases"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        Me.aceCases.SuperTip = SuperToolTip4
        Me.aceCases.Text = "Cases"
        '
        'aceClients
        '
        Me.aceClients.Hint = "Clients"
        Me.aceClients.ImageOptions.Image = CType(resources.GetObject("aceClients.ImageOptions.Image"), System.Drawing.Image)
        Me.aceClients.Name = "aceClients"
        Me.aceClients.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Clients"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        Me.aceClients.SuperTip = SuperToolTip5
        Me.aceClients.Text = "Clients"
        '
        'FluentDesignFormControl1
        '
        Me.FluentDesignFormControl1.FluentDesignForm = Me
        Me.FluentDesignFormControl1.Location = New System.Drawing.Point(0, 0)
        Me.FluentDesignFormControl1.Name = "FluentDesignFormControl1"
        Me.FluentDesignFormControl1.Size = New System.Drawing.Size(952, 22)
        Me.FluentDesignFormControl1.TabIndex = 2
        Me.FluentDesignFormControl1.TabStop = False
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(952, 537)
        Me.ControlContainer = Me.fdfcMain
        Me.Controls.Add(Me.fdfcMain)
        Me.Controls.Add(Me.acMain)
        Me.Controls.Add(Me.FluentDesignFormControl1)
        Me.FluentDesignFormControl = Me.FluentDesignFormControl1
        Me.IconOptions.Icon = CType(resources.GetObject("frmMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.NavigationControl = Me.acMain
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage Me"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.acMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FluentDesignFormControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fdfcMain As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormContainer
    Friend WithEvents acMain As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents FluentDesignFormControl1 As DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl
    Friend WithEvents aceScheduler As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceToDo As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceCases As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceClients As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents aceDashboard As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents scOverdueTasks As DevExpress.XtraBars.Alerter.AlertControl
End Class
