' Stand-in for DevExpress.XtraGrid.Columns (GridColumn, its collection, GridColumnSortInfo) and
' DevExpress.XtraGrid.GridFormatRule (stored only).
Imports DevExpress.Data
Imports DevExpress.Utils
Imports GridView = DevExpress.XtraGrid.Views.Grid.GridView

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Inherits System.ComponentModel.Component
        Friend View As GridView
        Friend Order As Integer = -1 ' place among the shown columns; -1 hidden

        Public Property Name As String
        Public Property FieldName As String = ""
        Public Property Caption As String
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundDataType As Type
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Friend ReadOnly Property IsUnbound As Boolean
            Get
                Return UnboundType <> UnboundColumnType.Bound OrElse UnboundDataType IsNot Nothing
            End Get
        End Property

        Friend ReadOnly Property Title As String
            Get
                Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
            End Get
        End Property

        ''' <summary>Position among the shown columns; setting it shows the column there and moves the others on; -1 hides it.</summary>
        Public Property VisibleIndex As Integer
            Get
                If View Is Nothing OrElse Order < 0 Then Return Order
                Return View.VisibleColumns().IndexOf(Me)
            End Get
            Set(value As Integer)
                If View Is Nothing Then
                    Order = value
                    Return
                End If
                Dim list = View.VisibleColumns()
                list.Remove(Me)
                If value >= 0 Then list.Insert(Math.Min(value, list.Count), Me)
                Order = -1
                For i = 0 To list.Count - 1
                    list(i).Order = i
                Next
                View.Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return Order >= 0
            End Get
            Set(value As Boolean)
                If value <> Visible Then VisibleIndex = If(value, Integer.MaxValue, -1)
            End Set
        End Property
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly view As GridView

        Friend Sub New(v As GridView)
            view = v
        End Sub

        ''' <summary>
        ''' Only insertion tells the view in this stub: removing or replacing a column here neither
        ''' clears its View nor calls Changed, whereas removing a column from the real DevExpress
        ''' collection takes it off the grid.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = view
            view.Changed()
        End Sub

        Public Sub AddRange(columns() As GridColumn)
            For Each c In columns
                Add(c)
            Next
        End Sub

        ''' <summary>A new hidden column for the field; set VisibleIndex to show it.</summary>
        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn With {.FieldName = fieldName}
            Add(c)
            Return c
        End Function

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

    Public Class GridColumnSortInfo
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder

        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly view As GridView

        Friend Sub New(v As GridView)
            view = v
        End Sub

        ''' <summary>
        ''' Only this method tells the view in this stub: a plain Add, Remove or Clear on this
        ''' collection changes nothing shown, whereas the real DevExpress sort collection re-sorts
        ''' the view when it changes.
        ''' </summary>
        Public Sub ClearAndAddRange(sortInfos() As GridColumnSortInfo)
            Clear()
            For Each s In sortInfos
                Add(s)
            Next
            view.Changed()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid
    Public Class GridFormatRule
        Public Property Name As String
        Public Property Column As Columns.GridColumn
        Public Property Rule As DevExpress.XtraEditors.FormatConditionRuleBase
    End Class
End Namespace
