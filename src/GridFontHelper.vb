Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base


''' <summary>
''' Strikes out rows whose taskStatus is edited to "Closed". Rows are tracked by their data row, so
''' the strikeout stays with the task when rows are sorted, filtered or deleted.
''' </summary>
Public Class GridFontHelper
	Private view As GridView
	Private strikeOutRows As New List(Of DataRow)()
	Private strikedFonts As New Dictionary(Of Font, Font)()

	Public Sub New(v As GridView)
		view = v
		AddHandler view.RowCellStyle, AddressOf view_RowCellStyle
		AddHandler view.CellValueChanged, AddressOf view_CellValueChanged
	End Sub

	Private Sub view_CellValueChanged(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
		If e.Column.FieldName = "taskStatus" Then
			Dim val As String = Convert.ToString(e.Value)
			If val = "Closed" Then
				strikeOutRows.Add(view.GetDataRow(e.RowHandle))
			Else
				strikeOutRows.Remove(view.GetDataRow(e.RowHandle))
			End If
			' Redrawing the row makes RowCellStyle run again, so the strikeout appears or
			' goes.
			view.RefreshRow(e.RowHandle)
		End If
	End Sub

	Private Sub view_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
		For Each row As DataRow In strikeOutRows
			If view.GetDataRow(e.RowHandle) Is row Then
				' Family and size come from the column font; the style becomes Strikeout
				' alone. One struck font is made per column font and reused on every paint.
				If Not strikedFonts.ContainsKey(e.Column.AppearanceCell.Font) Then strikedFonts.Add(e.Column.AppearanceCell.Font, New Font(e.Column.AppearanceCell.Font, FontStyle.Strikeout))
				e.Appearance.Font = strikedFonts(e.Column.AppearanceCell.Font)

			End If
		Next row
	End Sub
End Class
