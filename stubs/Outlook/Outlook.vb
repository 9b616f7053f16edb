' Stand-in for the Outlook object model (Microsoft.Office.Interop.Outlook): the members ManageMe
' calls to draft an e-mail. MailItem.Display shows the draft (To, CC, Subject, Body) in a plain
' window. start-outlook.sh starts a process named Outlook, which ManageMe looks for first.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlBodyFormat
        olFormatPlain = 1
        olFormatHTML = 2
    End Enum

    Public Class Application
        Public ReadOnly Property Session As New _NameSpace

        Public Function CreateItem(ItemType As OlItemType) As Object
            Return New MailItem
        End Function
    End Class

    Public Class _NameSpace
        Public Function GetDefaultFolder(FolderType As Integer) As MAPIFolder
            Return New MAPIFolder
        End Function
    End Class

    Public Class MAPIFolder
    End Class

    Public Class Recipients
    End Class

    Public Class MailItem
        ''' <summary>The draft shown last by Display (for tests).</summary>
        Public Shared Property LastDisplayed As MailItem

        Public ReadOnly Property Recipients As New Recipients
        Public Property [To] As String = ""
        Public Property CC As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property BodyFormat As OlBodyFormat = OlBodyFormat.olFormatPlain
        ''' <summary>The window Display opened.</summary>
        Public Property Window As Form

        Public Sub Display()
            Dim text As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical,
                .Text = "To: " & [To] & vbCrLf & "CC: " & CC & vbCrLf & "Subject: " & Subject & vbCrLf & vbCrLf & Body}
            Window = New Form With {.Text = Subject & " - Message", .Width = 600, .Height = 400}
            Window.Controls.Add(text)
            LastDisplayed = Me
            Window.Show()
            text.Select(0, 0)
        End Sub
    End Class

End Namespace
