''' <summary>
''' Loads the fixed-cost table into the grid, sorted by payment day, and turns a click on a
''' fixed-cost row into a new row in Form1's expense list, dated in the current month. Form1's
''' binding source and grid are shared state: the new expense row is filled through that grid's
''' current row.
''' </summary>
Public Class Form2

    Private Sub 固定費BindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Validate and EndEdit commit any pending grid edit first, so Update writes it back to the
        ' table.
        Me.Validate()
        Me.固定費BindingSource.EndEdit()
        Me.固定費TableAdapter.Update(Me.誰でも家計簿DataSet.固定費)

    End Sub


    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.固定費TableAdapter.Fill(Me.誰でも家計簿DataSet.固定費)
        Me.固定費DataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.Pink
        Me.固定費DataGridView.RowHeadersDefaultCellStyle.BackColor = Color.Pink
        Me.固定費BindingSource.Sort = "支払日 ASC"

    End Sub

    Private Sub 固定費DataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 固定費DataGridView.CellClick

        Dim 今月 As System.DateTime = System.DateTime.Now
        ' The clicked row; a header click gives -1 and adds nothing.
        Dim i As Integer = e.RowIndex
        If i < 0 Then
            Exit Sub
        End If
        ' The "yyyy/MM/" pattern leaves a trailing slash, so a payment day of 25 from cell 4
        ' becomes "yyyy/MM/25".
        Dim 月 As String = 今月.ToString("yyyy/MM/")


        ' Adding a row makes it current; the assignments below write into it through Form1's
        ' CurrentRow.
        Form1.支出データBindingSource.AddNew()

        '最後のクリックの場合行削除
        If i = 固定費DataGridView.RowCount - 1 Then
            Form1.支出データBindingSource.RemoveCurrent()
            Exit Sub
        End If
        ' The fixed-cost columns are reordered: cell 4 goes to 1, 0 to 2, 2 to 3, 1 to 4, and 3 to
        ' 5.
        Form1.支出データDataGridView.CurrentRow.Cells(1).Value = 月 & 固定費DataGridView.CurrentRow.Cells(4).Value
        Form1.支出データDataGridView.CurrentRow.Cells(2).Value = 固定費DataGridView.CurrentRow.Cells(0).Value
        Form1.支出データDataGridView.CurrentRow.Cells(3).Value = 固定費DataGridView.CurrentRow.Cells(2).Value
        Form1.支出データDataGridView.CurrentRow.Cells(4).Value = 固定費DataGridView.CurrentRow.Cells(1).Value
        Form1.支出データDataGridView.CurrentRow.Cells(5).Value = 固定費DataGridView.CurrentRow.Cells(3).Value

    End Sub


    Private Sub 固定費DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 固定費DataGridView.CellContentClick

    End Sub
End Class
