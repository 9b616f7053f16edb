' Stand-in for DevExpress.XtraBars.Navigation (AccordionControl) and DevExpress.XtraBars.FluentDesignSystem
' (FluentDesignForm and its parts): the accordion is a column of buttons, one per element; clicking one selects it
' and raises the element's Click. The fluent form is a Form with the accordion docked left and the container filling.
' Test hook: AccordionControlElement.PerformClick() does what a click on its button does.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation
    Public Enum ElementStyle
        Group
        Item
    End Enum

    Public Enum HeaderElementType
        Image
        Text
        ExpandButton
        CheckBox
    End Enum

    Public Enum AccordionControlState
        Normal
    End Enum

    Public Enum ScrollBarMode
        [Default]
        Hidden
    End Enum

    Public Class HeaderElementInfo
        Public Sub New(type As HeaderElementType)
            ElementType = type
        End Sub
        Public ReadOnly Property ElementType As HeaderElementType
    End Class

    Public Class AccordionOptionsMinimizing
        Public Property State As AccordionControlState
    End Class

    Public Class AccordionControlElement
        Inherits Component
        Friend Owner As AccordionControl
        Public Event Click As EventHandler

        Public Property Name As String
        Public Property Text As String
        ''' <summary>
        ''' Hint and SuperTip are only stored, so no tooltip appears over the element's button,
        ''' whereas DevExpress shows them when the pointer rests on the element.
        ''' </summary>
        Public Property Hint As String
        Public Property Style As ElementStyle
        Public Property SuperTip As SuperToolTip
        Public ReadOnly Property ImageOptions As New ImageCollectionOptions
        Public ReadOnly Property HeaderTemplate As New List(Of HeaderElementInfo)

        Public Sub PerformClick()
            If Owner IsNot Nothing AndAlso Owner.AllowItemSelection Then Owner.SelectElement(Me)
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class AccordionControl
        Inherits Panel
        Implements ISupportInitialize
        Private _selected As AccordionControlElement

        Public Sub New()
            MinimumSize = New Size(110, 0)
        End Sub

        Public ReadOnly Property Elements As New List(Of AccordionControlElement)
        Public ReadOnly Property OptionsMinimizing As New AccordionOptionsMinimizing
        Public Property AllowItemSelection As Boolean
        Public Property ExpandGroupOnHeaderClick As Boolean
        Public Property ExpandItemOnHeaderClick As Boolean
        Public Property ScrollBarMode As ScrollBarMode

        Public ReadOnly Property SelectedElement As AccordionControlElement
            Get
                Return _selected
            End Get
        End Property

        Public Sub SelectElement(element As AccordionControlElement)
            _selected = element
            For Each b As Button In Controls
                b.Font = New Font(b.Font, If(b.Tag Is element, FontStyle.Bold, FontStyle.Regular))
            Next
        End Sub

        ' One button per element, top to bottom, made once the designer has added the elements.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Buttons are made only here, so elements added to Elements afterwards get no button,
            ' while the DevExpress accordion shows elements added at run time.
            For Each el In Elements
                el.Owner = Me
                Dim target = el
                Dim b As New Button With {.Text = el.Text, .Tag = el, .Dock = DockStyle.Top, .Height = 36, .Image = el.ImageOptions.Image,
                                          .TextImageRelation = TextImageRelation.ImageBeforeText, .FlatStyle = FlatStyle.Flat}
                AddHandler b.Click, Sub(s, e) target.PerformClick()
                Controls.Add(b)
                b.BringToFront()
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.FluentDesignSystem
    Public Class FluentDesignFormContainer
        Inherits Panel
    End Class

    ' The fluent title bar; the window's own title bar does its work, so it stays hidden.
    Public Class FluentDesignFormControl
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            Visible = False
        End Sub

        Public Property FluentDesignForm As FluentDesignForm
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FluentDesignForm
        Inherits XtraEditors.XtraForm
        Public Property ControlContainer As FluentDesignFormContainer
        Public Property NavigationControl As Control
        Public Property FluentDesignFormControl As FluentDesignFormControl

        Protected Overrides Sub OnLoad(e As EventArgs)
            If NavigationControl IsNot Nothing Then NavigationControl.Dock = DockStyle.Left
            If ControlContainer IsNot Nothing Then
                ControlContainer.Dock = DockStyle.Fill
                ControlContainer.BringToFront()
            End If
            MyBase.OnLoad(e)
        End Sub
    End Class
End Namespace
