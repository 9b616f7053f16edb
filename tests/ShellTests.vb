Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.LookAndFeel

Public Class ShellTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the test class after each test. This clears the message box's automatic
    ''' answer and closes the main window, so later tests start clean.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        XtraMessageBox.AutoAnswer = Nothing
        Ui.CloseMain()
    End Sub

    <Fact>
    Public Sub Start_loads_schedule_and_tasks_and_opens_the_dashboard()
        TestDb.Fresh()
        TestDb.Exec("INSERT INTO Tasks (taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES ('Ring back', 'Open', @p0, @p0)", Today.AddDays(3))
        ' Counts the wait forms shown so far, because the count accumulates across tests. Starting
        ' the program must add exactly one.
        Dim waits As Integer = DevExpress.XtraSplashScreen.SplashScreenManager.ShownCount

        Dim main As frmMain = StartMain()

        Assert.Equal("Manage Me - Dashboard", main.Text)
        Assert.Equal(waits + 1, DevExpress.XtraSplashScreen.SplashScreenManager.ShownCount)
        Assert.True(main.fdfcMain.Controls.Contains(ucDashboard.Instance))
        ' The one task inserted above must be loaded into the shared task data at start.
        Assert.Equal(1, modMain.dsToDo.Tables(0).Rows.Count)
        Assert.True(modMain.dsSchedule.Tables.Contains("Resources"))
    End Sub

    <Fact>
    Public Sub Start_without_a_database_says_so_and_stops()
        TestDb.Fresh()
        ' The connection string points at a new random file in the temp folder, and
        ' FailIfMissing=True makes SQLite fail to open it rather than create it.
        modMain.connectionString = "Data Source=" & IO.Path.Combine(IO.Path.GetTempPath(), "missing-" & Guid.NewGuid().ToString("N") & ".db") & ";Version=3;FailIfMissing=True"
        Dim shown As String = Nothing, waitUp As Boolean = True
        XtraMessageBox.AutoAnswer = Function(text)
                                        shown = text
                                        waitUp = DevExpress.XtraSplashScreen.SplashScreenManager.WaitForm IsNot Nothing
                                        Return DialogResult.OK
                                    End Function

        ' Takes the default frmMain instance, which starting the program would use, without
        ' calling StartMain.
        Dim main As frmMain = ManageMe.My.MyProject.Forms.frmMain

        ' Mono fails to show the form that closed itself in Load; the start catches exactly this.
        Assert.Throws(Of ObjectDisposedException)(Sub() main.Show())
        Assert.StartsWith("Unable to connect to database", shown)
        Assert.False(waitUp)
        Assert.True(modMain.dbNotFound)
        Assert.True(main.IsDisposed)
        Assert.NotEqual("Manage Me - Dashboard", main.Text)
        ' dbNotFound is shared state, so it is reset here. Otherwise later tests would start as if
        ' the database were missing.
        modMain.dbNotFound = False
    End Sub

    <Fact>
    Public Sub Each_section_is_one_shared_control_and_the_title_follows()
        TestDb.Fresh()
        Dim main As frmMain = StartMain()

        main.aceClients.PerformClick()
        ' Only the first 19 characters are compared, because the Clients title may carry more text
        ' after the section name.
        Assert.Equal("Manage Me - Clients", main.Text.Substring(0, 19))
        Dim clients As ucCLients = ucCLients.Instance
        main.aceScheduler.PerformClick()
        Assert.Equal("Manage Me - Scheduler", main.Text)
        main.aceToDo.PerformClick()
        Assert.Equal("Manage Me - Tasks", main.Text)
        main.aceCases.PerformClick()
        Assert.StartsWith("Manage Me - Cases", main.Text)
        main.aceClients.PerformClick()

        ' Returning to Clients must reuse the same control, and the frame must hold only one
        ' control of that type.
        Assert.Same(clients, ucCLients.Instance)
        Assert.Equal(1, main.fdfcMain.Controls.OfType(Of ucCLients).Count())
        ' One control per section visited, including the dashboard from the start: five in all, so
        ' Count - 1 must be 4.
        Assert.Equal(4, main.fdfcMain.Controls.Count - 1)
        main.aceDashboard.PerformClick()
        Assert.Equal("Manage Me - Dashboard", main.Text)
    End Sub

    <Theory>
    <InlineData("true", True)>
    <InlineData(" TRUE ", True)>
    <InlineData("false", False)>
    <InlineData("yes", False)>
    Public Sub Closing_asks_only_when_PromptOnExit_is_true_and_No_keeps_the_window(value As String, asks As Boolean)
        TestDb.Fresh()
        ' The stored value must be "true" after trimming and ignoring case. Other text such as
        ' "yes" counts as false.
        TestDb.Exec("UPDATE Settings SET settingValueString = @p0 WHERE settingName = 'PromptOnExit'", value)
        Dim main As frmMain = StartMain()
        Dim asked As Integer = 0
        ' Answers No to any prompt and counts how often one was asked.
        XtraMessageBox.AutoAnswer = Function(text)
                                        asked += 1
                                        Return DialogResult.No
                                    End Function

        main.fdfcMain.Controls.Clear()
        main.Close()

        Assert.Equal(If(asks, 1, 0), asked)
        ' A No answer must keep the window open. When no prompt is asked, the window closes.
        Assert.Equal(asks, main.Visible)
    End Sub

    <Fact>
    Public Sub Overdue_alert_counts_open_tasks_past_due_at_start_and_on_each_visit_to_Tasks()
        TestDb.Fresh()
        ' Of the five tasks, only the two Open ones due two days ago count: On Hold, Closed and
        ' Open due today do not. So the alert must say 2.
        TestDb.Exec("INSERT INTO Tasks (taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES ('a', 'Open', @p0, @p0), ('b', 'Open', @p0, @p0), ('c', 'On Hold', @p0, @p0), ('d', 'Closed', @p0, @p0), ('e', 'Open', @p1, @p1)", Today.AddDays(-2), Today)
        Dim before As Integer = AlertControl.ShownCount
        Dim earlierAlerts As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Overdue Tasks").ToList()
        modMain.glbShowOverdue = True ' as the dashboard sets it from showOverdueNotification
        ' A 300 ms delay lets the alerts close well within the one-second wait below.
        ucToDo.Instance.acOverdue.AutoFormDelay = 300

        Dim main As frmMain = StartMain()

        Assert.Equal(before + 1, AlertControl.ShownCount)
        Assert.Contains("2", AlertControl.LastText)
        main.aceToDo.PerformClick()
        ' Each visit to Tasks must show another alert.
        Assert.Equal(before + 2, AlertControl.ShownCount)

        ' The alerts go when their time is up, even while a dialog is open.
        Dim alertsUp As Integer = -1
        OnShown(Of frmAbout)(Sub(f)
                                 ' Pumps messages for a second while the About dialog is open,
                                 ' then counts this test's alert windows that are still open. It
                                 ' must be none.
                                 Dim until As Date = Now.AddSeconds(1)
                                 While Now < until
                                     Application.DoEvents()
                                 End While
                                 alertsUp = Application.OpenForms.Cast(Of Form)().Count(Function(x) x.Text = "Overdue Tasks" AndAlso Not earlierAlerts.Contains(x))
                             End Sub)
        ucToDo.Instance.butAbout.PerformClick()
        Assert.Equal(0, alertsUp)
    End Sub

    <Fact>
    Public Sub No_alert_when_showOverdueNotification_is_off()
        TestDb.Fresh()
        modMain.glbShowOverdue = False
        TestDb.Exec("INSERT INTO Tasks (taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES ('a', 'Open', @p0, @p0)", Today.AddDays(-2))
        Dim before As Integer = AlertControl.ShownCount

        Dim main As frmMain = StartMain()
        main.aceToDo.PerformClick()

        Assert.Equal(before, AlertControl.ShownCount)
    End Sub

    <Fact>
    Public Sub Dashboard_applies_the_stored_theme_and_overdue_setting()
        TestDb.Fresh()
        TestDb.Exec("UPDATE Settings SET settingValueString = 'The Bezier' WHERE settingName = 'Theme'")
        TestDb.Exec("UPDATE Settings SET settingValueString = 'false' WHERE settingName = 'showOverdueNotification'")
        ' Set to the opposite of the stored value, so the assert below proves the dashboard read
        ' the setting when shown.
        modMain.glbShowOverdue = True
        Dim dash As New ucDashboard()
        Dim host As New Form
        host.Controls.Add(dash)
        host.Show()
        Assert.Equal("The Bezier", UserLookAndFeel.Default.SkinName)
        Assert.False(modMain.glbShowOverdue)
        host.Close()
    End Sub

    <Fact>
    Public Sub Settings_lists_themes_once_and_sorted_and_Save_writes_every_setting()
        TestDb.Fresh()
        Dim main As frmMain = StartMain()
        main.aceToDo.PerformClick()
        Dim themes As List(Of String) = Nothing
        Dim shownTheme As Object = Nothing
        Dim preview As String = Nothing
        OnShown(Of frmSettings)(
            Sub(f)
                themes = f.cbeTheme.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList()
                shownTheme = f.cbeTheme.SelectedItem
                ' Choosing a theme must change the skin at once, before Save, as the preview
                ' assertion checks.
                f.cbeTheme.SelectedItem = "Winter Joy"
                preview = UserLookAndFeel.Default.SkinName
                f.txtBrowser1.Text = "http://localhost/one"
                f.cePromptOnShutdown.Checked = True
                f.ceShowCLosedTasks.Checked = True
                f.ceShowClosedCases.Checked = True
                f.ceOverdueTasks.Checked = False
                f.butSave.PerformClick()
            End Sub)

        ucToDo.Instance.butSettings.PerformClick()

        Assert.Equal(themes.Distinct().OrderBy(Function(t) t, StringComparer.CurrentCulture).ToList(), themes)
        Assert.Equal("Office 2019 Colorful", shownTheme)
        Assert.Equal("Winter Joy", preview)
        Assert.Equal("Winter Joy", TestDb.Scalar("SELECT settingValueString FROM Settings WHERE settingName = 'Theme'"))
        Assert.Equal("http://localhost/one", TestDb.Scalar("SELECT settingValueString FROM Settings WHERE settingName = 'Browser1'"))
        ' Exactly three settings are stored as "true": prompt on exit, show closed tasks and show
        ' closed cases. The overdue setting was unchecked.
        Assert.Equal(3L, TestDb.Scalar("SELECT COUNT(*) FROM Settings WHERE settingValueString = 'true'"))
        Assert.False(modMain.glbShowOverdue)
        Assert.Equal("true", modMain.dsSettings.Tables(0).Select("settingName = 'PromptOnExit'")(0)("settingValueString"))
        ' Saving must leave the shared settings data updated in memory with all nine setting rows,
        ' not only the database.
        Assert.Equal(9, modMain.dsSettings.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub About_shows_the_name_and_version()
        TestDb.Fresh()
        Dim main As frmMain = StartMain()
        main.aceCases.PerformClick()
        Dim product As String = Nothing, version As String = Nothing
        OnShown(Of frmAbout)(Sub(f)
                                 product = f.lblProduct.Text
                                 version = f.lblVersion.Text
                             End Sub)

        ucCases.Instance.butAbout.PerformClick()

        ' Reads the product name and version from the entry assembly, which the About labels must
        ' match.
        Dim running As New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(Reflection.Assembly.GetEntryAssembly())
        Assert.Equal(running.ProductName, product)
        Assert.Equal("Version " & running.Version.ToString, version)
    End Sub

    <Fact>
    Public Sub Search_syntax_help_opens_from_the_Clients_ribbon()
        TestDb.Fresh()
        Dim main As frmMain = StartMain()
        main.aceClients.PerformClick()
        Dim shown As Boolean = False
        ' The check only requires that the syntax help form opened with some content.
        OnShown(Of frmSearchSyntax)(Sub(f) shown = f.Controls.Count > 0)

        ucCLients.Instance.butSearchSyntax.PerformClick()

        Assert.True(shown)
    End Sub

End Class
