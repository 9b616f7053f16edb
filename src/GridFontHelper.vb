Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base


''' <summary>
''' Strikes out rows whose taskStatus is edited to "Closed". Rows are tracked by row handle, not
''' by their data.
''' </summary>
Public Class GridFontHelper
	Private view As GridView
	Private strikeOutRows As New List(Of Integer)()

	Public Sub New(v As GridView)
		view = v
		AddHandler view.RowCellStyle, AddressOf view_RowCellStyle
		AddHandler view.CellValueChanging, AddressOf view_CellValueChanging
	End Sub

	Private Sub view_CellValueChanging(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)
		If e.Column.FieldName = "taskStatus" Then
			Dim val As String = Convert.ToString(e.Value)
			If val = "Closed" Then
				strikeOutRows.Add(e.RowHandle)
			Else
				strikeOutRows.Remove(e.RowHandle)
			End If
			' Redrawing the row makes RowCellStyle run again, so the strikeout appears or
			' goes.
			view.RefreshRow(e.RowHandle)
		End If
	End Sub

	Private Sub view_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
		For Each rowHandle As Integer In strikeOutRows
			If e.RowHandle = rowHandle Then
				' Family and size come from the column font; the style becomes Strikeout
				' alone.
				Dim strikedFont As New Font(e.Column.AppearanceCell.Font, FontStyle.Strikeout)
				e.Appearance.Font = strikedFont

			End If
		Next rowHandle
	End Sub
End Class
