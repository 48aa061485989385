Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '支出データにコピー
    Private Sub 支出DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 支出DataGridView.CellClick
        ' With no expense listed there is no row to copy into.
        If 支出データDataGridView.CurrentRow Is Nothing Then
            ' Leaving here means the click changes nothing. Otherwise column 2 of the clicked row
            ' goes into column 4 of the current expense row, and its column 1 goes into column 2.
            Exit Sub
        End If
        支出データDataGridView.CurrentRow.Cells(4).Value = 支出DataGridView.CurrentRow.Cells(2).Value
        支出データDataGridView.CurrentRow.Cells(2).Value = 支出DataGridView.CurrentRow.Cells(1).Value
    End Sub
    ''' <summary>
    ''' This handler is empty, so content clicks in this grid have no effect.
    ''' </summary>
    Private Sub 仕訳DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 仕訳DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Also empty, so content clicks in the income grid do nothing here.
    ''' </summary>
    Private Sub 収入データDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 収入データDataGridView1.CellContentClick

    End Sub
End Class
