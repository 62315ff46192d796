Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Keeps a grid's focused row, selection and scroll position across a reload of its data source,
''' by the rows' key field.
''' </summary>
Public Class RefreshHelper

    Private ReadOnly _view As GridView
    Private ReadOnly _keyFieldName As String
    Private _focusedKey As Object
    Private ReadOnly _selectedKeys As New List(Of Object)
    Private _topRowIndex As Integer

    Public Sub New(view As GridView, keyFieldName As String)
        _view = view
        _keyFieldName = keyFieldName
    End Sub

    Public Sub SaveViewInfo()
        ' Negative handles, such as group rows, are not data rows and have no key, so they are
        ' skipped here and in the selection below.
        _focusedKey = If(_view.FocusedRowHandle >= 0, _view.GetRowCellValue(_view.FocusedRowHandle, _keyFieldName), Nothing)
        _selectedKeys.Clear()
        For Each handle As Integer In _view.GetSelectedRows()
            If handle >= 0 Then _selectedKeys.Add(_view.GetRowCellValue(handle, _keyFieldName))
        Next
        _topRowIndex = _view.TopRowIndex
    End Sub

    Public Sub LoadViewInfo()
        ' BeginSelection and EndSelection bundle all SelectRow calls into one selection change.
        _view.BeginSelection()
        _view.ClearSelection()
        ' Keys are matched with Equals, so a key must keep the same value and type across the
        ' reload to be found again.
        For handle As Integer = 0 To _view.RowCount - 1
            Dim key As Object = _view.GetRowCellValue(handle, _keyFieldName)
            If _focusedKey IsNot Nothing AndAlso Object.Equals(key, _focusedKey) Then _view.FocusedRowHandle = handle
            If _selectedKeys.Contains(key) Then _view.SelectRow(handle)
        Next
        _view.EndSelection()
        ' The scroll position is set last, because focusing a row can scroll the view.
        _view.TopRowIndex = _topRowIndex
    End Sub

End Class
