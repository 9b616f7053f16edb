' Main window that applies a skin at startup, checks the database connection when it loads, and
' then swaps shared user-control instances into fdfcMain as the navigation elements are clicked.
' Each click handler adds a control's shared Instance to fdfcMain the first time, docks it to fill
' the area and brings it to the front, and later clicks reuse the same instance. Loading calls
' initialiseAll and subBuildNotesDS before the scheduler and task controls load their data.
' Closing reads the PromptOnExit setting from dsSettings to decide whether to ask the user to
' confirm.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.Data.SchemaExporters.XmlExportDefinitionBuilder
Imports DevExpress.Internal.WinApi.Windows.UI.Notifications
Imports DevExpress.LookAndFeel
Imports DevExpress.Mvvm.Native
Imports DevExpress.Office.Utils
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.Win.Hook
Imports DevExpress.Utils.Zip
Imports DevExpress.XtraBars.FluentDesignSystem
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSpreadsheet.Model
Imports Microsoft.VisualBasic.ApplicationServices

Public Class frmMain

    ''' <summary>
    ''' The shared constructor runs once, before the first frmMain is built, so the skins are
    ''' registered and the default look chosen before any form paints; the user skins from the
    ''' WinterJoy assembly are registered first, so "Winter Joy" is a known name when SetSkinStyle
    ''' selects it.
    ''' </summary>
    Shared Sub New()
        ' Add the following line of code in a shared constructor.

        DevExpress.UserSkins.BonusSkins.Register()
        Dim asm As System.Reflection.Assembly = GetType(DevExpress.UserSkins.WinterJoy).Assembly
        DevExpress.XtraEditors.WindowsFormsSettings.RegisterUserSkins(asm)
        DevExpress.XtraEditors.WindowsFormsSettings.DefaultLookAndFeel.SetSkinStyle("Winter Joy")
    End Sub

    Public Sub aceScheduler_Click(sender As Object, e As EventArgs) Handles aceScheduler.Click
        Me.Text = "Manage Me - Scheduler"

        ' The Contains check stops the shared instance from being added twice; the BringToFront
        ' after the If is what switches to this view on every later click.
        If Not fdfcMain.Controls.Contains(ucScheduler.Instance) Then
            fdfcMain.Controls.Add(ucScheduler.Instance)
            ucScheduler.Instance.Dock = DockStyle.Fill
            ucScheduler.Instance.BringToFront()
        End If

        ucScheduler.Instance.BringToFront()
        ucScheduler.Instance.Refresh()

    End Sub
    Public Sub aceToDo_Click(sender As Object, e As EventArgs) Handles aceToDo.Click
        Me.Text = "Manage Me - Tasks"

        If Not fdfcMain.Controls.Contains(ucToDo.Instance) Then
            fdfcMain.Controls.Add(ucToDo.Instance)
            ucToDo.Instance.Dock = DockStyle.Fill
            ucToDo.Instance.BringToFront()
        End If

        ucToDo.Instance.BringToFront()
        ucToDo.Instance.Refresh()
        ' Only the Tasks view runs subShowAlerts again each time it is shown, while the other
        ' views only Refresh.
        ucToDo.Instance.subShowAlerts()
    End Sub
    Public Sub aceCases_Click(sender As Object, e As EventArgs) Handles aceCases.Click
        Me.Text = "Manage Me - Cases"

        If Not fdfcMain.Controls.Contains(ucCases.Instance) Then
            fdfcMain.Controls.Add(ucCases.Instance)
            ucCases.Instance.Dock = DockStyle.Fill
            ucCases.Instance.BringToFront()
        End If
        ucCases.Instance.BringToFront()
        ucCases.Instance.Refresh()

    End Sub
    Public Sub aceClients_Click(sender As Object, e As EventArgs) Handles aceClients.Click
        Me.Text = "Manage Me - Clients"

        If Not fdfcMain.Controls.Contains(ucCLients.Instance) Then
            fdfcMain.Controls.Add(ucCLients.Instance)
            ucCLients.Instance.Dock = DockStyle.Fill
            ucCLients.Instance.BringToFront()
        End If
        ucCLients.Instance.BringToFront()
        ucCLients.Instance.Refresh()

    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every settings row is scanned. Only a row named PromptOnExit whose value trims and
        ' lowercases to "true" (for example " True ") shows the Yes/No prompt, and answering No
        ' cancels the close. If there is no such row, the form closes without asking.
        For Each dr As DataRow In dsSettings.Tables(0).Rows
            If dr("settingName").ToString = "PromptOnExit" Then
                If dr("settingValueString").ToString.Trim.ToLower = "true" Then
                    If XtraMessageBox.Show("Are you sure you want to exit?", "Exit", MessageBoxButtons.YesNo) = DialogResult.No Then
                        e.Cancel = True
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        SplashScreenManager1.ShowWaitForm()

        ' The wait form is closed before the error message is shown. dbNotFound is set, and Return
        ' skips the rest of Load once Application.Exit has been requested.
        If Not isConnection() Then
            SplashScreenManager1.CloseWaitForm()
            XtraMessageBox.Show("Unable to connect to database. Use the connection tool to setup the database connection string.", "Unable to connect", MessageBoxButtons.OK)
            dbNotFound = True
            Application.Exit()
            Return
        End If

        initialiseAll()
        subBuildNotesDS()

        Me.Text = "Manage Me - Dashboard"

        If Not fdfcMain.Controls.Contains(ucDashboard.Instance) Then
            fdfcMain.Controls.Add(ucDashboard.Instance)
            ucDashboard.Instance.Dock = DockStyle.Fill
            ucDashboard.Instance.BringToFront()
        End If

        ucDashboard.Instance.BringToFront()

        ' Selecting aceDashboard keeps the highlighted navigation element in step with the view on
        ' screen.
        acMain.SelectElement(aceDashboard)

        ' Schedule and task data are loaded at startup, before either view is opened, so task
        ' alerts can appear straight away.
        ucScheduler.Instance.subLoadSchedule()
        ucScheduler.Instance.subSetLabels()
        ucScheduler.Instance.subSetStatus()
        ucToDo.Instance.subLoadTasks()
        ucToDo.Instance.subShowAlerts()

        SplashScreenManager1.CloseWaitForm()

    End Sub

    Private Sub aceDashboard_Click(sender As Object, e As EventArgs) Handles aceDashboard.Click

        Me.Text = "Manage Me - Dashboard"

        If Not fdfcMain.Controls.Contains(ucDashboard.Instance) Then
            fdfcMain.Controls.Add(ucDashboard.Instance)
            ucDashboard.Instance.Dock = DockStyle.Fill
            ucDashboard.Instance.BringToFront()
        End If

        ucDashboard.Instance.BringToFront()

        acMain.SelectElement(aceDashboard)


    End Sub

    Private Sub fdfcMain_Click(sender As Object, e As EventArgs) Handles fdfcMain.Click

    End Sub
End Class
