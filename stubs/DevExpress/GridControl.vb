' Stand-in for DevExpress.XtraGrid.GridControl: a find box (the always-visible find panel) above a
' read-only, full-row-select DataGridView that its MainView GridView fills, and a bar that scrolls it sideways.
' Test hooks: GridControl.FindBox (the find panel's text box) and GridControl.Grid (the shown rows).
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public ReadOnly Property Grid As New DataGridView With {
            .ScrollBars = ScrollBars.Vertical, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .AllowUserToResizeRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            .MultiSelect = False, .RowHeadersVisible = False}
        Public ReadOnly Property FindBox As New TextBox With {.Dock = DockStyle.Top, .Visible = False}
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public Property MenuManager As Object

        Private view As GridView
        Private source As Object
        Private dataList As DataView
        Private pending, syncing As Boolean
        Private ReadOnly pane As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly across As New HScrollBar With {.Dock = DockStyle.Bottom, .Visible = False}

        Public Sub New()
            pane.Controls.Add(Grid)
            Controls.Add(pane)
            Controls.Add(across)
            Controls.Add(FindBox)
            AddHandler pane.Resize, Sub() Arrange()
            AddHandler across.ValueChanged, Sub() Arrange()
            AddHandler Grid.CurrentCellChanged, Sub() If Not syncing AndAlso Grid.CurrentRow IsNot Nothing Then view?.MoveTo(Grid.CurrentRow.Index)
            AddHandler Grid.DoubleClick, Sub() UserDoubleClick()
            AddHandler Grid.CellMouseDown, Sub(s, e) If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then Grid.CurrentCell = Grid(e.ColumnIndex, e.RowIndex)
            ' Painting asks again for unbound values (as the real grid does), so they follow the data they hang on.
            AddHandler Grid.Paint, Sub() If view IsNot Nothing AndAlso Not pending AndAlso view.UnboundChanged(Grid) Then view.Changed()
            AddHandler FindBox.TextChanged, Sub() If view IsNot Nothing Then view.FindFilterText = FindBox.Text
        End Sub

        Public Property MainView As BaseView
            Get
                Return view
            End Get
            Set(value As BaseView)
                view = value
                value.GridControl = Me
                view.Changed()
            End Set
        End Property

        ''' <summary>A DataTable; the grid follows it (through its DefaultView) as rows change.</summary>
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                If dataList IsNot Nothing Then RemoveHandler dataList.ListChanged, AddressOf ListChanged
                source = value
                dataList = TryCast(value, DataTable)?.DefaultView
                If dataList IsNot Nothing Then AddHandler dataList.ListChanged, AddressOf ListChanged
                view?.Changed()
            End Set
        End Property

        Friend ReadOnly Property List As DataView
            Get
                Return dataList
            End Get
        End Property

        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            view?.Changed()
        End Sub

        Public Sub ForceInitialize()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub UserDoubleClick()
            OnDoubleClick(EventArgs.Empty)
            view?.RaiseDoubleClick()
        End Sub

        ''' <summary>Repaints a shown grid once the current work is done (changes come one row at a time while a table fills).</summary>
        Friend Sub ScheduleRender()
            If pending OrElse Not IsHandleCreated OrElse Not Visible Then Return
            pending = True
            BeginInvoke(New MethodInvoker(AddressOf Render))
        End Sub

        Private Sub Render()
            pending = False
            If view Is Nothing OrElse IsDisposed Then Return
            syncing = True
            FindBox.Visible = view.OptionsFind.AlwaysVisible
            view.Render(Grid)
            syncing = False
            Arrange()
        End Sub

        ' Mono's grid scrolls sideways by whole columns and so never passes a wide first column; where the
        ' columns keep their widths (ColumnAutoWidth off) the grid is made wider and the bar slides it by pixels.
        Private Sub Arrange()
            Dim over = If(view Is Nothing OrElse view.OptionsView.ColumnAutoWidth, 0,
                          Grid.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width) + SystemInformation.VerticalScrollBarWidth + 2 - pane.Width)
            across.Visible = over > 0
            If over > 0 Then
                across.Maximum = over + pane.Width - 1 ' Mono keeps LargeChange within Maximum + 1, so Maximum goes first
                across.LargeChange = pane.Width
            End If
            If across.Value > Math.Max(over, 0) Then across.Value = Math.Max(over, 0) ' raises ValueChanged, which arranges again
            Grid.SetBounds(-across.Value, 0, pane.Width + across.Value, pane.Height)
        End Sub

        Friend Sub ShowFocus(handle As Integer)
            If syncing OrElse handle >= Grid.Rows.Count OrElse Grid.Columns.Count = 0 Then Return
            syncing = True
            Grid.CurrentCell = Grid.Rows(handle).Cells(0)
            syncing = False
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ScheduleRender()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            ScheduleRender()
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            Grid.ContextMenuStrip = ContextMenuStrip
        End Sub
    End Class
End Namespace
