' When the form loads, writes the notes in dsAllNotes dated on the same day as glbDateTime into
' mmoNotesAll, sorted by NoteDateTime, each block giving time, case or task label, description and
' detail.
Imports System.Data.SqlClient
Public Class frmNotesActivityAll

    Public casesNotesDataAdapter As New SqlClient.SqlDataAdapter
    Public taskNotesDataAdapter As New SqlClient.SqlDataAdapter

    Public tasksDataAdapter As New SqlClient.SqlDataAdapter

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub frmNotesActivityAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim connection As New SqlClient.SqlConnection(connectionString)

        txtDateTime.Text = Format(glbDateTime, "dddd d MMM yyyy")

        ' Sorting the default view and copying it with ToTable gives a sorted snapshot, while
        ' looping over the table rows would follow stored order.
        dsAllNotes.Tables(0).DefaultView.Sort = "NoteDateTime"

        Dim dsTemp As New DataSet
        Dim drNotes As DataRow
        Dim strCase As String

        dsTemp.Tables.Add(dsAllNotes.Tables(0).DefaultView.ToTable)

        mmoNotesAll.Text = ""
        For Each drNotes In dsTemp.Tables(0).Rows
            ' Comparing both dates as dd/MM/yyyy strings matches by calendar day only; notes at
            ' 09:00 and 14:30 on that day both pass.
            If Format(CDate(drNotes.Item("NoteDateTime").ToString), "dd/MM/yyyy") = Format(glbDateTime, "dd/MM/yyyy") Then

                mmoNotesAll.Text = mmoNotesAll.Text & "======== " & Format(CDate(drNotes.Item("NoteDateTime").ToString), "dd/MM/yyyy HH:mm") & " ====================" & vbCrLf

                ' Any other NoteType after trimming, including empty, is labelled as a task.
                If drNotes.Item("NoteType").ToString.Trim = "Case" Then
                    strCase = "Case " & drNotes.Item("NoteCaseNumber").ToString & " - "
                Else
                    strCase = "Task - "
                End If

                mmoNotesAll.Text = mmoNotesAll.Text & strCase & drNotes.Item("NoteDescription").ToString & vbCrLf
                mmoNotesAll.Text = mmoNotesAll.Text & "--------------------------------------------------------------------------------------" & vbCrLf
                mmoNotesAll.Text = mmoNotesAll.Text & drNotes.Item("NoteDetail").ToString & vbCrLf & vbCrLf

            End If
        Next
    End Sub
End Class
