' Reads the Settings table when the dashboard loads and applies it: a skin name for the whole
' application, start addresses for four embedded browser panels, and a global overdue-notification
' flag. Each expand button opens its panel's current address outside the dashboard. One shared
' instance is created on first request.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Public Class ucDashboard

    Public settingsDataAdapter As New SqlClient.SqlDataAdapter

    Private Shared _instance As ucDashboard

    Public Shared ReadOnly Property Instance() As ucDashboard
        Get
            ' Created on first access, then returned unchanged by every later call.
            If _instance Is Nothing Then
                _instance = New ucDashboard()
            End If
            Return _instance
        End Get
    End Property


    Private Sub but1Expand_Click(sender As Object, e As EventArgs) Handles but1Expand.Click
        ' Opens the address with the system's default handler for that URL.
        System.Diagnostics.Process.Start(lcBrowser1.Url.ToString)
    End Sub
    Private Sub but2Expand_Click(sender As Object, e As EventArgs) Handles but2Expand.Click
        System.Diagnostics.Process.Start(lcBrowser2.Url.ToString)
    End Sub
    Private Sub but3expand_Click(sender As Object, e As EventArgs) Handles but3expand.Click
        System.Diagnostics.Process.Start(lcBrowser3.Url.ToString)
    End Sub
    Private Sub but4Expand_Click(sender As Object, e As EventArgs) Handles but4Expand.Click
        System.Diagnostics.Process.Start(lcBrowser4.Url.ToString)
    End Sub

    Private Sub ucDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim conn As New SqlClient.SqlConnection(connectionString)

        ' Cleared first so that a repeated Load does not add duplicate rows.
        dsSettings.Clear()
        settingsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Settings", conn)
        ' Fill opens the connection itself when it is closed, then closes it again.
        settingsDataAdapter.Fill(dsSettings, "Settings")

        ' Names that match none of the checks are ignored, and when a name appears twice, the last
        ' row wins.
        For Each foundRow As DataRow In dsSettings.Tables(0).Rows

            If foundRow("settingName").ToString = "Theme" Then
                UserLookAndFeel.Default.SkinName = foundRow("settingValueString").ToString.Trim
            End If

            If foundRow("settingName").ToString = "Browser1" Then
                ' A value that is not an absolute URI makes the Uri constructor throw, which ends
                ' the loop.
                lcBrowser1.Url = New System.Uri(foundRow("settingValueString").ToString.Trim)
            End If

            If foundRow("settingName").ToString = "Browser2" Then
                lcBrowser2.Url = New System.Uri(foundRow("settingValueString").ToString.Trim)
            End If

            If foundRow("settingName").ToString = "Browser3" Then
                lcBrowser3.Url = New System.Uri(foundRow("settingValueString").ToString.Trim)
            End If

            If foundRow("settingName").ToString = "Browser4" Then
                lcBrowser4.Url = New System.Uri(foundRow("settingValueString").ToString.Trim)
            End If

            If foundRow("settingName").ToString = "showOverdueNotification" Then
                ' " TRUE " turns the flag on, and any other value, including empty, turns it off.
                If foundRow("settingValueString").ToString.Trim.ToLower = "true" Then
                    glbShowOverdue = True
                Else
                    glbShowOverdue = False
                End If
            End If

        Next

    End Sub


End Class
