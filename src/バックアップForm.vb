Imports System.IO

Public Class バックアップForm

    Private Sub バックアップForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Path.Combine(Directory.GetCurrentDirectory(), "誰でも家計簿_" & Date.Now.ToString("yyyyMMdd") & ".mdb")
    End Sub

    'バックアップ
    Private Sub バックアップButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バックアップButton.Click
        File.Copy(Path.Combine(Directory.GetCurrentDirectory(), "誰でも家計簿.mdb"), TextBox1.Text, True)
        MessageBox.Show("バックアップしました")
    End Sub

    '復元
    Private Sub 復元Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 復元Button.Click
        File.Copy(TextBox1.Text, Path.Combine(Directory.GetCurrentDirectory(), "誰でも家計簿.mdb"), True)
        Form1.支出TableAdapter.Fill(Form1.誰でも家計簿DataSet.支出)
        Form1.支出データTableAdapter.Fill(Form1.誰でも家計簿DataSet.支出データ)
        Form1.仕訳TableAdapter.Fill(Form1.誰でも家計簿DataSet.仕訳)
        Form1.固定費TableAdapter.Fill(Form1.誰でも家計簿DataSet.固定費)
        Form1.収入データTableAdapter.Fill(Form1.誰でも家計簿DataSet.収入データ)
        MessageBox.Show("復元しました")
    End Sub

    ' The window is disposed once closed; the default instance is made anew the next time. Mono
    ' finalizes a window left undisposed at exit with the message box it owns, which lays it out
    ' again after its fonts are gone and ends the process with an exception.
    Public Shadows Function ShowDialog() As DialogResult
        ShowDialog = MyBase.ShowDialog()
        Dispose()
    End Function

End Class
