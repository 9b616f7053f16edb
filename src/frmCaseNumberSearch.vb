' Loads all rows of the cases table into dsCases when the form opens, then checks a typed case
' number against those rows. A match is stored through GetCaseNumber, whose setter raises
' CustDataEvent, and the form then closes. A blank entry or no match shows a message and leaves
' the form open.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraEditors

Public Class frmCaseNumberSearch

    Public casesDataAdapter As New SqlDataAdapter

    Public Class CustDataEventArgs
        Inherits EventArgs
        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get

            Set(ByVal Value As String)
                _MyValue = Value
            End Set
        End Property

        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub
    End Class
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate

    Private _GetCaseNumber As String
    Public Property GetCaseNumber() As String
        Get
            Return _GetCaseNumber
        End Get
        Set(ByVal value As String)
            ' Listeners are notified only when the value changes. The field is assigned after the
            ' event, so a handler reading GetCaseNumber still sees the previous value.
            If value <> _GetCaseNumber Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))

            End If
            _GetCaseNumber = value

        End Set
    End Property
    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Me.Close()

    End Sub

    Private Sub butSearch_Click(sender As Object, e As EventArgs) Handles butSearch.Click
        If txtCaseNumber.Text.Trim = "" Then
            XtraMessageBox.Show("A case number must be entered.", "Blank Field", MessageBoxButtons.OK)
            Exit Sub
        End If
        Dim cRow As DataRow
        Dim caseFound As Boolean = False

        ' The trimmed input is compared exactly to each row, so " A1 " matches "A1".
        For Each cRow In dsCases.Tables(0).Rows
            If cRow("caseNumber").ToString = txtCaseNumber.Text.Trim Then
                caseFound = True
            End If
        Next cRow
        If caseFound = False Then
            XtraMessageBox.Show("Case not found.", "Case Search", MessageBoxButtons.OK)
        Else
            Me.GetCaseNumber = txtCaseNumber.Text.Trim
            Me.Close()
        End If

    End Sub

    Private Sub frmCaseNumberSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first keeps a reload from appending duplicate rows.
        dsCases.Clear()

        Dim conn As New SqlConnection(connectionString)
        casesDataAdapter.SelectCommand = New SqlCommand("select * from cases", conn)
        ' Fill opens and closes the connection itself because it starts closed.
        casesDataAdapter.Fill(dsCases, "Cases")
    End Sub
End Class
