''' <summary>
''' The expense and income grids, whose binding sources keep the rows in date order. Mono's grid
''' builds its rows anew whenever a committed row moves, even while it is itself moving the current
''' cell or editing one, and then enters a row or writes an edit by an index that now stands for
''' another row. So here, as on Windows, an edit stays in its row until the row is left, the row is
''' committed before the current cell leaves it, and an edit whose rows are built anew is dropped.
''' </summary>
Friend Class 日付順DataGridView
    Inherits System.Windows.Forms.DataGridView

    Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
        CType(CurrentRow.DataBoundItem, System.ComponentModel.IEditableObject).BeginEdit()
        MyBase.OnCellBeginEdit(e)
    End Sub

    Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
        Dim source As BindingSource = CType(DataSource, BindingSource)
        If rowIndex = -1 Then
            CancelEdit()
        ElseIf rowIndex <> source.Position Then
            If Not EndEdit() Then
                Return False
            End If
            ' The committed row may move, or leave the filter and take the row asked for with it.
            source.EndEdit()
            If rowIndex >= RowCount Then
                Return False
            End If
        End If
        Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
    End Function
End Class
