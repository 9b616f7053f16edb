' Stand-in for DevExpress.XtraLayout: the layout control is a plain panel showing its controls where the designer
' placed them; groups and items are stored only.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraLayout
    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property TextVisible As Boolean = True
        Public Property TextSize As Size
        Public Property Location As Point
        Public Property Size As Size
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Public Property Control As Control
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property GroupBordersVisible As Boolean = True
        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
    End Class

    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' Only stored: the items under Root are not laid out, unlike DevExpress, which sizes and
        ''' positions the controls from this tree.
        ''' </summary>
        Public Property Root As LayoutControlGroup
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
