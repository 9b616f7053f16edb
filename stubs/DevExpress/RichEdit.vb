' Stand-in for DevExpress.XtraRichEdit: the RichEditControl, the part of its document API
' (DevExpress.XtraRichEdit.API.Native) and the paragraph heading commands
' (DevExpress.XtraRichEdit.Commands) that ManageMe's note documents call, over a RichTextBox.

Namespace DevExpress.XtraRichEdit

    Public Class RichEditControl
        Inherits RichTextBox

        Private _document As API.Native.Document

        Public Sub New()
            _document = New API.Native.Document(Me)
        End Sub

        ''' <summary>The whole document as RTF.</summary>
        Public Property RtfText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                Rtf = value
                ' The RichTextBox reads the last \par as one more empty paragraph; dropping it
                ' lets a document load and save without growing.
                If TextLength > 0 AndAlso Text.EndsWith(vbLf) Then
                    Me.Select(TextLength - 1, 1)
                    SelectedText = ""
                End If
            End Set
        End Property

        Public ReadOnly Property Document As API.Native.Document
            Get
                Return _document
            End Get
        End Property

    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Class DocumentPosition
        Friend ReadOnly Offset As Integer
        Friend Sub New(offset As Integer)
            Me.Offset = offset
        End Sub
    End Class

    Public Class DocumentRange
        Public ReadOnly Property Start As DocumentPosition
        Friend ReadOnly Length As Integer
        Friend Sub New(start As Integer, length As Integer)
            Me.Start = New DocumentPosition(start)
            Me.Length = length
        End Sub
    End Class

    Public Class Paragraph
        Public ReadOnly Property Range As DocumentRange
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
    End Class

    ''' <summary>The paragraphs are the text's lines; a paragraph's range takes in its line break.</summary>
    Public Class ParagraphCollection
        Private ReadOnly _box As RichTextBox

        Friend Sub New(box As RichTextBox)
            _box = box
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Paragraph
            Get
                Dim text As String = _box.Text
                Dim start As Integer = 0
                For i As Integer = 1 To index
                    start = text.IndexOf(vbLf, start) + 1
                Next
                Dim stopAt As Integer = text.IndexOf(vbLf, start)
                Dim length As Integer = If(stopAt < 0, text.Length - start, stopAt - start + 1)
                Return New Paragraph(New DocumentRange(start, length))
            End Get
        End Property

        ''' <summary>Breaks the paragraph at pos; the new empty paragraph stands before it.</summary>
        Public Function Insert(pos As DocumentPosition) As Paragraph
            _box.Select(pos.Offset, 0)
            _box.SelectedText = vbLf
            Return New Paragraph(New DocumentRange(pos.Offset, 1))
        End Function
    End Class

    Public Class Document
        Private ReadOnly _box As RichTextBox

        Friend Sub New(box As RichTextBox)
            _box = box
            Paragraphs = New ParagraphCollection(box)
        End Sub

        Public ReadOnly Property Paragraphs As ParagraphCollection

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, _box.TextLength)
            End Get
        End Property

        Public Property Selection As DocumentRange
            Get
                Return New DocumentRange(_box.SelectionStart, _box.SelectionLength)
            End Get
            Set(value As DocumentRange)
                _box.Select(value.Start.Offset, value.Length)
            End Set
        End Property

        Public Sub Delete(range As DocumentRange)
            _box.Select(range.Start.Offset, range.Length)
            _box.SelectedText = ""
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraRichEdit.Commands

    ''' <summary>Paragraph heading levels are not kept by the stand-in: the commands do nothing.</summary>
    Public MustInherit Class ParagraphHeadingCommand
        Protected Sub New(control As RichEditControl)
        End Sub
        ''' <summary>
        ''' The DevExpress command returns a UI state object here that ForceExecute then takes. This
        ''' stub returns Nothing, and ForceExecute ignores whatever it is given.
        ''' </summary>
        Public Function CreateDefaultCommandUIState() As Object
            Return Nothing
        End Function
        Public Sub ForceExecute(state As Object)
        End Sub
    End Class

    Public Class SetParagraphHeading1LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading2LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading3LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading4LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading5LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading6LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

    Public Class SetParagraphHeading7LevelCommand
        Inherits ParagraphHeadingCommand
        Public Sub New(control As RichEditControl)
            MyBase.New(control)
        End Sub
    End Class

End Namespace
