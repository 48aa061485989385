' Saves edited income rows to the database, clears the income list's filter, and mirrors one text
' box into another.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Validate and EndEdit must run before Update, or the row still being edited is not
        ' written.
        Me.Validate()
        Me.収入データBindingSource.EndEdit()
        Me.収入データTableAdapter.Update(Me.誰でも家計簿DataSet.収入データ)
        MessageBox.Show("保存しました")

    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        収入データBindingSource.RemoveFilter()
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        ' Copies on every keystroke, so TextBox29 always matches TextBox3.
        TextBox29.Text = TextBox3.Text
    End Sub
End Class
