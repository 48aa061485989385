''' <summary>
''' A bound grid whose blank last row adds no row to its list: Mono's grid adds one whenever it moves
''' onto that row, as it does when a list goes from empty to one row. The summaries on Form1 also write
''' into that row when the filter lists none and read the values back, which Mono's cells do not keep.
''' </summary>
Friend Class 空行DataGridView
    Inherits System.Windows.Forms.DataGridView

    Protected Overrides Sub OnUserAddedRow(ByVal e As System.Windows.Forms.DataGridViewRowEventArgs)
    End Sub
End Class

''' <summary>
''' A cell of the summary grids' unbound columns that keeps a value written into the blank last row.
''' </summary>
Friend Class 空行DataGridViewCell
    Inherits System.Windows.Forms.DataGridViewTextBoxCell

    Private _value As Object

    Protected Overrides Function SetValue(ByVal rowIndex As Integer, ByVal value As Object) As Boolean
        _value = value
        Return MyBase.SetValue(rowIndex, value)
    End Function

    Public Overrides ReadOnly Property DefaultNewRowValue As Object
        Get
            Return _value
        End Get
    End Property
End Class
