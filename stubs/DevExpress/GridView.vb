' Stand-in for DevExpress.XtraGrid.Views (BaseView, ColumnView, GridView, their options and event args).
' The view shows the rows of its GridControl's DataTable that pass ActiveFilterCriteria and the find
' panel text, in SortInfo order; a row handle is a position in that list.
' Test hook: GridView.PerformDoubleClick() double-clicks the grid as a user does.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property GridControl As GridControl

        ''' <summary>
        ''' Empty in this stub, so nothing is held back between BeginInit and EndInit; DevExpress
        ''' views use this pair to defer updates until initialization ends.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class ColumnView
        Inherits BaseView
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        ''' <summary>
        ''' Always True here, and there is no IsSetData, so the event is raised only to read values.
        ''' DevExpress also raises it with IsSetData True when an edited unbound value is to be
        ''' stored.
        ''' </summary>
        Public ReadOnly Property IsGetData As Boolean = True
        Public Property Value As Object

        Friend Sub New(column As GridColumn, listSourceRowIndex As Integer)
            Me.Column = column
            Me.ListSourceRowIndex = listSourceRowIndex
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer

        Friend Sub New(prev As Integer, focused As Integer)
            PrevFocusedRowHandle = prev
            FocusedRowHandle = focused
        End Sub
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property Value As Object
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property HighPriority As Boolean

        Friend Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property ColumnAutoWidth As Boolean = True
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowFindButton As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowColumnMRUFilterList As Boolean = True
    End Class

    Public Class GridView
        Inherits ColumnView
        Friend Const InvalidRow As Integer = Integer.MinValue

        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        ''' <summary>
        ''' Only stored: nothing in this class applies these rules to the rows it renders, unlike
        ''' DevExpress, which formats cells by them.
        ''' </summary>
        Public ReadOnly Property FormatRules As New List(Of GridFormatRule)
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter

        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Event RowStyle As EventHandler(Of RowStyleEventArgs)
        ''' <summary>
        ''' Never raised. Visual Basic lets only GridView raise its events, and no code here does
        ''' so, while DevExpress raises it for each painted cell.
        ''' </summary>
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        ''' <summary>
        ''' Never raised by this stub, for the same reason, though DevExpress raises it after a user
        ''' changes a cell's value.
        ''' </summary>
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        Public Event DoubleClick As EventHandler

        Private filter As CriteriaOperator
        Private find As String = ""
        Private rows As List(Of Integer) ' list-source indices of the shown rows; Nothing until rebuilt
        Private src As DataView
        Private focused As Integer = InvalidRow
        Private focusedRow As DataRow

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

        Public Property ActiveFilterString As String
            Get
                Return If(filter Is Nothing, "", filter.ToString())
            End Get
            Set(value As String)
                ActiveFilterCriteria = If(String.IsNullOrEmpty(value), Nothing, CriteriaOperator.Parse(value))
            End Set
        End Property

        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Return filter
            End Get
            Set(value As CriteriaOperator)
                filter = value
                Changed()
            End Set
        End Property

        ''' <summary>The find panel's text (see frmSearchSyntax); shown in the GridControl's find box.</summary>
        Public Property FindFilterText As String
            Get
                Return find
            End Get
            Set(value As String)
                find = If(value, "")
                If GridControl IsNot Nothing AndAlso GridControl.FindBox.Text <> find Then GridControl.FindBox.Text = find
                Changed()
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Shown().Count
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                Shown()
                Return focused
            End Get
            Set(value As Integer)
                MoveTo(value)
            End Set
        End Property

        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return Shown().Count > 0 AndAlso focused = rows.Count - 1
            End Get
        End Property

        Public Sub MoveFirst()
            MoveTo(0)
        End Sub

        Public Sub MoveNext()
            MoveTo(FocusedRowHandle + 1)
        End Sub

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim r = Shown()
            If rowHandle < 0 OrElse rowHandle >= r.Count Then Return Nothing
            Return ListValue(r(rowHandle), fieldName)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return GetRowCellValue(rowHandle, column.FieldName)
        End Function

        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Dim r = Shown()
            If rowHandle < 0 OrElse rowHandle >= r.Count Then Return Nothing
            Return src(r(rowHandle)).Row
        End Function

        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Return ListValue(listSourceRowIndex, fieldName)
        End Function

        ''' <summary>
        ''' The rowHandle is ignored and the whole grid is scheduled for rebuilding, while
        ''' DevExpress repaints just the given row.
        ''' </summary>
        Public Sub RefreshRow(rowHandle As Integer)
            GridControl?.ScheduleRender()
        End Sub

        ''' <summary>Test hook: a user's double-click on the grid (the GridControl's and the view's DoubleClick).</summary>
        Public Sub PerformDoubleClick()
            GridControl.UserDoubleClick()
        End Sub

        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Data, filter, find, sort or columns changed: rebuild the rows on next use and repaint.</summary>
        Friend Sub Changed()
            rows = Nothing
            GridControl?.ScheduleRender()
        End Sub

        Friend Function VisibleColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Order >= 0).OrderBy(Function(c) c.Order).ToList()
        End Function

        Friend Sub MoveTo(handle As Integer)
            Dim r = Shown()
            If handle < 0 OrElse handle >= r.Count OrElse handle = focused Then Return
            Dim prev = focused
            focused = handle
            focusedRow = src(r(handle)).Row
            GridControl?.ShowFocus(handle)
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
        End Sub

        Private Function ListValue(i As Integer, fieldName As String) As Object
            If src.Table.Columns.Contains(fieldName) Then Return src(i)(fieldName)
            Dim c = Columns(fieldName)
            If c Is Nothing OrElse Not c.IsUnbound Then Return Nothing
            ' Asked for each time it is needed, as the grid asks while it paints, so a value that
            ' hangs on other data follows that data.
            Dim e As New CustomColumnDataEventArgs(c, i)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        ''' <summary>The shown rows, rebuilt when needed: filter, find panel, sort, then focus.</summary>
        Private Function Shown() As List(Of Integer)
            If rows IsNot Nothing Then Return rows
            Dim r As New List(Of Integer)
            rows = r
            src = GridControl?.List
            If src IsNot Nothing Then
                Dim terms = FindTerms()
                For i = 0 To src.Count - 1
                    Dim row = i
                    If (filter Is Nothing OrElse filter.Fit(Function(f) ListValue(row, f))) AndAlso Found(row, terms) Then r.Add(row)
                Next
                r.Sort(AddressOf CompareRows)
            End If
            Dim prev = focused
            Dim keep = r.FindIndex(Function(x) src(x).Row Is focusedRow)
            Dim lost = keep < 0 AndAlso focusedRow IsNot Nothing ' the focused row is gone (e.g. the table was refilled)
            focused = If(r.Count = 0, InvalidRow, If(keep >= 0, keep, Math.Min(Math.Max(prev, 0), r.Count - 1)))
            focusedRow = If(r.Count = 0, Nothing, src(r(focused)).Row)
            If focused <> prev OrElse lost Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, focused))
            Return r
        End Function

        Private Function CompareRows(a As Integer, b As Integer) As Integer
            For Each s In SortInfo
                Dim c = CriteriaOperator.Compare(ListValue(a, s.Column.FieldName), ListValue(b, s.Column.FieldName))
                If c <> 0 Then Return If(s.SortOrder = ColumnSortOrder.Descending, -c, c)
            Next
            Return a.CompareTo(b)
        End Function

        Private Class Term
            Public Sign As String
            Public Column As GridColumn
            Public Text As String
        End Class

        ''' <summary>
        ''' Splits the find text into keywords: "quoted phrases", +required, -excluded and Column:keyword
        ''' (a column whose caption starts with the name, or equals a "quoted name"; such keywords are required).
        ''' </summary>
        Private Function FindTerms() As List(Of Term)
            Dim terms As New List(Of Term)
            Dim cols = VisibleColumns()
            For Each m As Match In Regex.Matches(find, "([+-]?)(?:(""[^""]*""|[^\s"":]+):)?(""[^""]*""?|\S+)")
                Dim t As New Term With {.Sign = m.Groups(1).Value, .Text = m.Groups(3).Value.Trim(""""c)}
                Dim name = m.Groups(2).Value
                If name <> "" Then
                    t.Column = cols.FirstOrDefault(Function(c) If(name.StartsWith(""""),
                        String.Equals(c.Title, name.Trim(""""c), StringComparison.CurrentCultureIgnoreCase),
                        c.Title.StartsWith(name, StringComparison.CurrentCultureIgnoreCase)))
                    If t.Column Is Nothing Then t.Text = m.Value.Substring(t.Sign.Length)
                End If
                If t.Text <> "" Then terms.Add(t)
            Next
            Return terms
        End Function

        ''' <summary>A row passes when every required keyword is found, no excluded one is, and one of the others is.</summary>
        Private Function Found(i As Integer, terms As List(Of Term)) As Boolean
            Dim cols = VisibleColumns(), anyOptional = False, optionalHit = False
            For Each t In terms
                Dim hit = If(t.Column Is Nothing, cols, {t.Column}.ToList()).Any(
                    Function(c) c.DisplayFormat.GetDisplayText(ListValue(i, c.FieldName)).IndexOf(t.Text, StringComparison.CurrentCultureIgnoreCase) >= 0)
                If t.Sign = "-" Then
                    If hit Then Return False
                ElseIf t.Sign = "+" OrElse t.Column IsNot Nothing Then
                    If Not hit Then Return False
                Else
                    anyOptional = True
                    optionalHit = optionalHit OrElse hit
                End If
            Next
            Return Not anyOptional OrElse optionalHit
        End Function

        Private Function IsCheck(c As GridColumn) As Boolean
            If c.IsUnbound Then Return c.UnboundType = UnboundColumnType.Boolean OrElse c.UnboundDataType Is GetType(Boolean)
            Return src IsNot Nothing AndAlso src.Table.Columns.Contains(c.FieldName) AndAlso src.Table.Columns(c.FieldName).DataType Is GetType(Boolean)
        End Function

        Private Function CellValue(i As Integer, c As GridColumn) As Object
            Return If(IsCheck(c), ListValue(i, c.FieldName), c.DisplayFormat.GetDisplayText(ListValue(i, c.FieldName)))
        End Function

        ''' <summary>True when an unbound cell shown in the grid no longer holds what the view gives for it now.</summary>
        Friend Function UnboundChanged(g As DataGridView) As Boolean
            Dim r = Shown(), cols = VisibleColumns()
            If g.Rows.Count <> r.Count OrElse g.Columns.Count <> cols.Count Then Return False
            For h = 0 To r.Count - 1
                For k = 0 To cols.Count - 1
                    If cols(k).IsUnbound AndAlso Not Equals(g.Rows(h).Cells(k).Value, CellValue(r(h), cols(k))) Then Return True
                Next
            Next
            Return False
        End Function

        ''' <summary>Fills the grid with the shown rows, raising RowStyle per row and applying its back colour.</summary>
        Friend Sub Render(g As DataGridView)
            Dim r = Shown(), cols = VisibleColumns()
            g.Rows.Clear()
            g.Columns.Clear()
            For Each c In cols
                Dim gc As DataGridViewColumn = If(IsCheck(c), New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                gc.HeaderText = c.Title
                gc.Width = c.Width
                If OptionsView.ColumnAutoWidth Then ' the columns share the grid's width, in proportion to their widths
                    gc.FillWeight = Math.Max(1, c.Width)
                    gc.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                End If
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                g.Columns.Add(gc)
            Next
            Dim shownRows As New List(Of DataGridViewRow)
            For h = 0 To r.Count - 1
                Dim i = r(h), row As New DataGridViewRow
                row.CreateCells(g, cols.Select(Function(c) CellValue(i, c)).ToArray())
                shownRows.Add(row)
                Dim e As New RowStyleEventArgs(h)
                ' Raised once per row while the rows are rebuilt, and only a non-empty
                ' Appearance.BackColor is used. DevExpress also applies the fore colour, font and
                ' other appearance settings a handler sets here.
                RaiseEvent RowStyle(Me, e)
                If Not e.Appearance.BackColor.IsEmpty Then
                    Dim st = row.DefaultCellStyle
                    st.BackColor = e.Appearance.BackColor
                    If e.HighPriority Then
                        st.SelectionBackColor = e.Appearance.BackColor
                        st.SelectionForeColor = g.DefaultCellStyle.ForeColor
                    End If
                End If
            Next
            g.Rows.AddRange(shownRows.ToArray())
            If focused >= 0 AndAlso focused < g.Rows.Count Then g.CurrentCell = g.Rows(focused).Cells(0)
        End Sub
    End Class
End Namespace
