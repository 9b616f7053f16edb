' Shows stored application settings for editing and writes them back to the database. Load fills
' the dataset from the Settings table and copies each named row's value into its editor. Save
' copies editor values back into the same rows and pushes them through the shared adapter. Save
' relies on the SelectCommand that Load sets on that adapter, so Load must run first. Picking a
' theme applies the skin at once, before anything is saved.
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient

Public Class frmSettings

    ''' <summary>
    ''' Shared between Load and Save. SqlCommandBuilder builds its update commands from the SELECT
    ''' set here in Load.
    ''' </summary>
    Public settingsDataAdapter As New SqlDataAdapter


    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        ' Closing here discards editor changes. A skin already chosen in the combo box stays
        ' applied, though, because the selection handler changes the global look and feel
        ' directly.
        Me.Close()
    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim myConnection As New Data.SqlClient.SqlConnection(connectionString)

        ' Clearing first stops rows from an earlier fill from sitting alongside the freshly loaded
        ' ones.
        dsSettings.Clear()


        settingsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Settings", myConnection)
        ' Fill opens the closed connection itself and closes it again afterwards.
        settingsDataAdapter.Fill(dsSettings, "Settings")

        ' this is adds all the Theme names to the combobox
        For Each theme As SkinContainer In SkinManager.Default.Skins
            cbeTheme.Properties.Items.Add(theme.SkinName)
        Next

        Dim x, y As Integer
        ' Removes repeated skin names. For each item, it scans from the end down towards it, so
        ' RemoveAt never shifts an index still to be visited. For example, A,B,A,C becomes A,B,C
        ' when the second A is removed at x = 0.
        For x = 0 To cbeTheme.Properties.Items.Count - 2
            For y = cbeTheme.Properties.Items.Count - 1 To x + 1 Step -1
                If cbeTheme.Properties.Items(x).ToString() = cbeTheme.Properties.Items(y).ToString() Then
                    cbeTheme.Properties.Items.RemoveAt(y)
                End If
            Next y
        Next x
        ' Sorting runs after the duplicates are gone, so the user sees one alphabetical entry per
        ' skin.
        cbeTheme.Properties.Sorted = True

        ' do the databinding here...

        For Each row As DataRow In dsSettings.Tables(0).Rows

            ' Each row is matched only by its settingName, and rows with any other name are
            ' ignored. String values are trimmed before display.
            If row("settingName").ToString = "Theme" Then
                cbeTheme.SelectedItem = row("settingValueString").ToString.Trim
            End If

            If row("settingName").ToString = "Browser1" Then
                txtBrowser1.Text = row("settingValueString").ToString.Trim
            End If

            If row("settingName").ToString = "Browser2" Then
                txtBrowser2.Text = row("settingValueString").ToString.Trim
            End If

            If row("settingName").ToString = "Browser3" Then
                txtBrowser3.Text = row("settingValueString").ToString.Trim
            End If

            If row("settingName").ToString = "Browser4" Then
                txtBrowser4.Text = row("settingValueString").ToString.Trim
            End If
            If row("settingName").ToString = "PromptOnExit" Then
                ' Only "true" counts as checked, compared after trimming and lowercasing, so "
                ' TRUE " checks the box. Any other value, including an empty one, leaves it
                ' unchecked.
                If row("settingValueString").ToString.Trim.ToLower = "true" Then
                    cePromptOnShutdown.Checked = True
                Else
                    cePromptOnShutdown.Checked = False
                End If
            End If
            If row("settingName").ToString = "showClosedTasks" Then
                If row("settingValueString").ToString.Trim.ToLower = "true" Then
                    ceShowCLosedTasks.Checked = True
                Else
                    ceShowCLosedTasks.Checked = False
                End If
            End If
            If row("settingName").ToString = "showClosedCases" Then
                If row("settingValueString").ToString.Trim.ToLower = "true" Then
                    ceShowClosedCases.Checked = True
                Else
                    ceShowClosedCases.Checked = False
                End If
            End If
            If row("settingName").ToString = "showOverdueNotification" Then
                If row("settingValueString").ToString.Trim.ToLower = "true" Then
                    ceOverdueTasks.Checked = True
                Else
                    ceOverdueTasks.Checked = False
                End If
            End If

        Next
    End Sub

    Private Sub cbeTheme_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeTheme.SelectedIndexChanged
        Dim comboBox As DevExpress.XtraEditors.ComboBoxEdit = TryCast(sender, DevExpress.XtraEditors.ComboBoxEdit)
        ' Two display names are mapped to actual skin names. Any other text is used as the skin
        ' name unchanged, and it is applied globally through UserLookAndFeel.Default.
        Select Case comboBox.Text
            Case "Default Skin"
                UserLookAndFeel.Default.SkinName = "DevExpress Style"
            Case "Default Dark Skin"
                UserLookAndFeel.Default.SkinName = "DevExpress Dark Style"
            Case Else
                UserLookAndFeel.Default.SkinName = comboBox.Text
        End Select
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        ' update the dataset
        For Each row As DataRow In dsSettings.Tables(0).Rows
            If row("settingName").ToString = "Theme" Then
                ' The theme is saved as the selected list item's text, which is the same form Load
                ' puts back into SelectedItem.
                row("settingValueString") = cbeTheme.SelectedItem.ToString
            End If

            If row("settingName").ToString = "Browser1" Then
                row("settingValueString") = txtBrowser1.Text
            End If

            If row("settingName").ToString = "Browser2" Then
                row("settingValueString") = txtBrowser2.Text
            End If

            If row("settingName").ToString = "Browser3" Then
                row("settingValueString") = txtBrowser3.Text
            End If

            If row("settingName").ToString = "Browser4" Then
                row("settingValueString") = txtBrowser4.Text
            End If
            If row("settingName").ToString = "PromptOnExit" Then
                If cePromptOnShutdown.Checked = True Then
                    ' Booleans are stored as lowercase "true" or "false", which matches the
                    ' comparison Load makes when it reads them back.
                    row("settingValueString") = "true"
                Else
                    row("settingValueString") = "false"
                End If
            End If
            If row("settingName").ToString = "showClosedTasks" Then
                If ceShowCLosedTasks.Checked = True Then
                    row("settingValueString") = "true"
                Else
                    row("settingValueString") = "false"
                End If
            End If
            If row("settingName").ToString = "showClosedCases" Then
                If ceShowClosedCases.Checked = True Then
                    row("settingValueString") = "true"
                Else
                    row("settingValueString") = "false"
                End If
            End If
            If row("settingName").ToString = "showOverdueNotification" Then
                If ceOverdueTasks.Checked = True Then
                    row("settingValueString") = "true"
                    ' The global flag is set as well, so the overdue-notification choice takes
                    ' effect in memory without a reload.
                    glbShowOverdue = True
                Else
                    row("settingValueString") = "false"
                    glbShowOverdue = False
                End If
            End If

        Next

        '  create the command builder
        Dim cb As New SqlCommandBuilder(settingsDataAdapter)

        ' commit the update
        settingsDataAdapter.Update(dsSettings, "Settings")

        ' Update sends the changed rows through the commands generated from the adapter's SELECT.
        ' The dataset is then cleared and refilled so it holds what the database now contains
        ' before the form closes.
        dsSettings.Clear()

        settingsDataAdapter.Fill(dsSettings, "Settings")

        Me.Close()

    End Sub
End Class
