Imports System.Data.SqlClient
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Commands

Partial Public Class frmClientDocument

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Stays "Cancel" until a save succeeds, then becomes "Save".
    ''' </summary>
    Private lReturnValue As String
    Private docDataAdapter As New SqlDataAdapter
    Private dsClientDocs As New DataSet
    Private lDocType As String
    Friend WithEvents recClientDocument As DevExpress.XtraRichEdit.RichEditControl

    ''' <summary>
    ''' Displays selected client document
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmClientDocument_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'sets overall form return value to cancel
        lReturnValue = "Cancel"
        'sets form text to include current client
        Me.Text = "Client" & " - " & glbSelectedClient

        ' The connection is not opened here because Fill opens a closed connection and closes it
        ' again.
        Dim connection As New SqlConnection(connectionString)

        'sets data adapter command
        docDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM ClientDocuments where clientDocNoteID = @clientDocNoteID", connection)
        ' The note id goes in as a parameter rather than being joined into the SQL text.
        docDataAdapter.SelectCommand.Parameters.AddWithValue("@clientDocNoteID", glbSelectedNote)
        'fills dataset with results from data adapter
        docDataAdapter.Fill(dsClientDocs, "ClientDocuments")

        ' With no stored row the form starts blank and marks the document as New, so the save step
        ' adds a row instead of changing one.
        If dsClientDocs.Tables(0).Rows.Count = 0 Then
            lDocType = "New"
            recClientDocument.ResetText()
        Else
            lDocType = "Existing"
            ' If more than one row matches the note, each row overwrites the editor and only the
            ' last row's text is shown.
            For Each documentRow As DataRow In dsClientDocs.Tables(0).Rows
                recClientDocument.RtfText = documentRow("clientDocDocument").ToString
            Next documentRow
        End If

        'set formstart cursor curser
        'https://www.devexpress.com/Support/Center/Example/Details/E3523/set-caret-position-on-document-open
        Me.recClientDocument.Document.Paragraphs.Insert(Me.recClientDocument.Document.Range.Start)
        ' The heading commands below act on this selection, and the same paragraph is deleted
        ' again after them, so the insert, this selection and the delete have to stay together and
        ' in this order.
        Me.recClientDocument.Document.Selection = Me.recClientDocument.Document.Paragraphs(0).Range

        'Remove any formatting
        'https://www.devexpress.com/Support/center/Question/Details/Q292341
        ' Headings
        Dim ch1 As New SetParagraphHeading1LevelCommand(recClientDocument)            ' command for setting headings
        ch1.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch2 As New SetParagraphHeading2LevelCommand(recClientDocument)            ' command for setting headings
        ch2.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch3 As New SetParagraphHeading3LevelCommand(recClientDocument)            ' command for setting headings
        ch3.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch4 As New SetParagraphHeading4LevelCommand(recClientDocument)            ' command for setting headings
        ch4.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch5 As New SetParagraphHeading5LevelCommand(recClientDocument)            ' command for setting headings
        ch5.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch6 As New SetParagraphHeading6LevelCommand(recClientDocument)            ' command for setting headings
        ch6.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level
        Dim ch7 As New SetParagraphHeading7LevelCommand(recClientDocument)            ' command for setting headings
        ch7.ForceExecute(ch1.CreateDefaultCommandUIState())                  ' apply heading level

        'remove temp spcae put in beginning
        'https://www.devexpress.com/Support/Center/Question/Details/B174780
        recClientDocument.Document.Delete(recClientDocument.Document.Paragraphs(0).Range)

        'resets document modified detector to false
        Me.recClientDocument.Modified = False
    End Sub

    ''' <summary>
    ''' Actual save process code
    ''' </summary>
    Private Sub subSave()

        'commandbuilder object to create insert/update commands
        Dim cmdBuilder As SqlCommandBuilder

        If lDocType = "New" Then 'new result
            Dim drDocument As DataRow = dsClientDocs.Tables(0).NewRow

            drDocument("clientDocID") = 0
            drDocument("clientDocNoteID") = glbSelectedNote
            drDocument("clientDocDocument") = recClientDocument.RtfText

            ' Adding the row marks it as Added, so the adapter's Update sends an insert for it,
            ' while changed rows from the loop below are sent as updates.
            dsClientDocs.Tables(0).Rows.Add(drDocument)
        Else
            ' Every loaded row gets the current text, so all rows for the note end up with the
            ' same document.
            For Each documentRow As DataRow In dsClientDocs.Tables(0).Rows
                documentRow("clientDocDocument") = recClientDocument.RtfText
            Next documentRow
        End If

        'creates commands to insert and update
        cmdBuilder = New SqlCommandBuilder(docDataAdapter)
        'updates database
        docDataAdapter.Update(dsClientDocs, "ClientDocuments")
        'clear dataset for next action
        dsClientDocs.Clear()
        docDataAdapter.Fill(dsClientDocs, "ClientDocuments")
        lDocType = "Existing"

        'resets document modified detector to false
        Me.recClientDocument.Modified = False

        'sets return value to Save
        lReturnValue = "Save"
    End Sub

    Private Sub butSaveToDB_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSaveToDB.ItemClick
        'run savecode to save work to DB
        Call subSave()
    End Sub

    Private Sub butSaveAndClose_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSaveAndClose.ItemClick
        'run savecode
        Call subSave()
        ' Close is only reached after subSave returns, so an exception during the save keeps the
        ' form open.
        Me.Close()
    End Sub

End Class

#Region "Events"
Partial Class frmClientDocument

    ''' <summary>
    ''' Event data that carries one string value.
    ''' </summary>
    Public Class CustDataEventArgs
        Inherits EventArgs

        ''' <summary>
        ''' TEXT variable for userdefinedtext
        ''' </summary>
        ''' <remarks></remarks>

        Private _MyValue As String

        ''' <summary>
        ''' TEXT variable for userdefinedtext
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property MyValue() As String
            Get
                Return Me._MyValue
            End Get
            Set(ByVal value As String)
                Me._MyValue = value
            End Set
        End Property

        Public Sub New(ByVal MyValue As String)
            Me._MyValue = MyValue
        End Sub

    End Class

    ''' <summary>
    ''' Signature for handlers that receive a CustDataEventArgs.
    ''' </summary>
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    Public Event CustDataEvent As CustDataDelegate

    Private Sub frmClientDocument_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent CustDataEvent(Me, New CustDataEventArgs(lReturnValue))
    End Sub

End Class
#End Region
