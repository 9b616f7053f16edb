' Edits one rich-text document linked to the globally selected case note, held in a one-table
' DataSet that a SqlDataAdapter fills and writes back. Load looks up CaseDocuments by note ID and
' records whether a row already exists; each save then adds or changes that row, writes it,
' refills the table and marks the document as existing. On closing, the form raises CustDataEvent
' with "Save" if any save ran while it was open, otherwise "Cancel", so a listener can tell
' whether the stored document changed.
Partial Public Class frmCaseDocument
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Its select command is built only in Load and reused by every save, so Load must run before
    ''' subSave.
    ''' </summary>
    Private docDataAdapter As New System.Data.SqlClient.SqlDataAdapter()
    Private dsDocs As New System.Data.DataSet()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds "Cancel" from Load until the first save, then "Save"; it is the value sent to
    ''' listeners on close.
    ''' </summary>
    Private lReturnValue As String
    ''' <summary>
    ''' Either "New" or "Existing"; subSave uses it to choose between adding a row and editing row
    ''' 0.
    ''' </summary>
    Private lDocType As String

    Public Class CustDataEventArgs
        Inherits EventArgs

        Public Sub New(MyValue As String)
            Me.MyValue = MyValue
        End Sub

        Public Property MyValue() As String

    End Class

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    Public Event CustDataEvent As CustDataDelegate

    ''' <summary>
    ''' Loads the selected note's document, or starts a new one when the note has none.
    ''' </summary>
    Private Sub frmCaseDocument_Load(sender As Object, e As EventArgs) Handles Me.Load
        lReturnValue = "Cancel"
        Me.Text = "Case " & glbSelectedCase & " - " & glbNoteDescription

        docDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM CaseDocuments WHERE caseDocNoteID = @caseDocNoteID", New SqlClient.SqlConnection(connectionString))
        docDataAdapter.SelectCommand.Parameters.AddWithValue("@caseDocNoteID", glbSelectedNote)
        docDataAdapter.Fill(dsDocs, "CaseDocuments")

        ' Only the first returned row is ever shown or edited; a note with no rows starts blank as
        ' "New".
        If dsDocs.Tables(0).Rows.Count = 0 Then
            lDocType = "New"
            recCaseDocument.ResetText()
        Else
            lDocType = "Existing"
            recCaseDocument.RtfText = dsDocs.Tables(0).Rows(0)("caseDocDocument").ToString
        End If

        recCaseDocument.Modified = False
    End Sub

    ''' <summary>
    ''' Writes the document to CaseDocuments: a new row the first time, the loaded row after that.
    ''' </summary>
    Private Sub subSave()
        If lDocType = "New" Then
            Dim drDocument As DataRow = dsDocs.Tables(0).NewRow
            drDocument("caseDocNoteID") = glbSelectedNote
            drDocument("caseDocDocument") = recCaseDocument.RtfText
            dsDocs.Tables(0).Rows.Add(drDocument)
        Else
            dsDocs.Tables(0).Rows(0)("caseDocDocument") = recCaseDocument.RtfText
        End If

        ' The builder supplies the insert and update commands that Update needs, derived from the
        ' adapter's select query, so it must be created before Update runs.
        Dim cmdBuilder As New SqlClient.SqlCommandBuilder(docDataAdapter)
        docDataAdapter.Update(dsDocs, "CaseDocuments")
        ' Reloading gives a new document its stored row, so a second save changes that row.
        dsDocs.Clear()
        docDataAdapter.Fill(dsDocs, "CaseDocuments")
        lDocType = "Existing"

        recCaseDocument.Modified = False
        lReturnValue = "Save"
    End Sub

    Private Sub butSaveToDB_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSaveToDB.ItemClick
        subSave()
    End Sub

    Private Sub butSaveAndClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSaveAndClose.ItemClick
        subSave()
        Me.Close()
    End Sub

    Private Sub frmCaseDocument_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Raised on every close, including Save and Close, which has already set "Save" by then.
        RaiseEvent CustDataEvent(Me, New CustDataEventArgs(lReturnValue))
    End Sub
End Class
