Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataGridView

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument3 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument4 As System.Drawing.Printing.PrintDocument
    Friend WithEvents マニュアルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents 支払方法 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' HasChanges counts added, modified and deleted rows in every table of the dataset. It is
        ' read once, so exactly one of the two backup prompts below is shown.
        Dim NewDataF As Boolean = 誰でも家計簿DataSet.HasChanges()
        If NewDataF Then
            Beep()
            Dim myq2 As DialogResult
            ' Button2 (No) is the default, so pressing Enter keeps the window open and the data
            ' unsaved.
            myq2 = MessageBox.Show("未保存のデータがあります。保存せずに終了しますか?", "終了", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case myq2
                Case DialogResult.Yes
                    支出BindingSource.RemoveSort()
                    仕訳BindingSource.RemoveSort()
                    支出データBindingSource.RemoveSort()
                    固定費BindingSource.RemoveSort()
                    誰でも家計簿DataSet.Dispose()
                    Dim myq As DialogResult
                    ' The backup is offered only after the user has agreed to discard the unsaved
                    ' rows.
                    myq = MessageBox.Show("バックアップしますか?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case myq
                        Case DialogResult.Yes

                            バックアップForm.ShowDialog()
                        Case DialogResult.No
                            Me.Dispose()
                    End Select
                Case DialogResult.No
                    ' Cancelling the close keeps the form and its pending changes.
                    e.Cancel = True
            End Select
        End If
        If Not NewDataF Then
            Dim myq As DialogResult
            myq = MessageBox.Show("バックアップしますか?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case myq
                Case DialogResult.Yes

                    バックアップForm.ShowDialog()
                Case DialogResult.No
                    Me.Dispose()
            End Select
        End If

        Dim d As String
        Dim con As OleDbConnection
        Dim cmd As OleDbCommand
        ' The database path comes from the current working directory, so the .mdb file must be
        ' found there.
        d = Directory.GetCurrentDirectory()
        con = New OleDbConnection
        cmd = New OleDbCommand
        'SQLクエリー
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & d & "\誰でも家計簿.mdb"
        cmd.Connection = con

        '支出日　削除
        cmd.CommandText = "DELETE  FROM 支出データ WHERE (支出日 Is Null);"
        ' Jet runs one statement per command. Each DELETE therefore gets its own execution,
        ' reusing one command with only CommandText changed.
        con.Open()
        ' A row with no date or no amount is removed by one of the two passes, so the order of the
        ' passes does not matter. A pass that matches no rows deletes nothing.
        cmd.ExecuteNonQuery()
        con.Close()

        '金額　削除
        cmd.CommandText = "DELETE  FROM 支出データ WHERE (金額 Is Null);"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '収入日　削除
        cmd.CommandText = "DELETE  FROM 収入データ WHERE (収入日 Is Null);"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        '金額　削除
        cmd.CommandText = "DELETE  FROM 収入データ WHERE (金額 Is Null);"
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


    End Sub

    ''' <summary>
    ''' Commits or drops the pending edit on four binding sources. Each source must have a current
    ''' item, because an empty list leaves Current as Nothing and rv.Row then throws.
    ''' </summary>
    Private Sub CheckEdit()
        Dim rv As DataRowView = 支出データBindingSource.Current
        ' A Detached row is one started with AddNew and not yet added to the table. If it still
        ' has no value in the column named 支出データ, the add is cancelled so that EndEdit does not
        ' commit an empty row.
        If rv.Row.RowState = DataRowState.Detached AndAlso rv.Item("支出データ") Is DBNull.Value Then
            支出データBindingSource.CancelEdit()
        End If
        支出データBindingSource.EndEdit()

        Dim rv2 As DataRowView = 支出BindingSource.Current
        ' The same rule applies to the 支出 column.
        If rv2.Row.RowState = DataRowState.Detached AndAlso rv2.Item("支出") Is DBNull.Value Then
            支出BindingSource.CancelEdit()
        End If
        支出BindingSource.EndEdit()

        Dim rv3 As DataRowView = 収入データBindingSource.Current
        ' The same rule applies to the 収入データ column.
        If rv3.Row.RowState = DataRowState.Detached AndAlso rv3.Item("収入データ") Is DBNull.Value Then
            収入データBindingSource.CancelEdit()
        End If
        収入データBindingSource.EndEdit()

        Dim rv4 As DataRowView = 仕訳BindingSource.Current
        ' The same rule applies to the 仕訳 column.
        If rv4.Row.RowState = DataRowState.Detached AndAlso rv4.Item("仕訳") Is DBNull.Value Then
            仕訳BindingSource.CancelEdit()
        End If
        仕訳BindingSource.EndEdit()

    End Sub

    Private Sub バックアップと復元ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バックアップと復元ToolStripMenuItem.Click
        バックアップForm.ShowDialog()
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        MessageBox.Show(My.Application.Info.ProductName & " バージョン " & My.Application.Info.Version.ToString(), "バージョン情報")
    End Sub

    Private Sub マニュアルToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マニュアルToolStripMenuItem.Click
        MessageBox.Show(File.ReadAllText(Path.Combine(My.Application.Info.DirectoryPath, "マニュアル.txt")), "マニュアル")
    End Sub

    '固定費から支出データへ
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Form2.Show()
    End Sub

    '日記
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Buttons 33 to 35 show one master, 支出 (with its search box), 仕訳 or 固定費, as Form1_Load
    ''' shows the first.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        GroupBox1.Visible = True
        GroupBox7.Visible = True
        GroupBox2.Visible = False
        GroupBox3.Visible = False
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        GroupBox1.Visible = False
        GroupBox7.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Visible = False
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        GroupBox1.Visible = False
        GroupBox7.Visible = False
        GroupBox2.Visible = False
        GroupBox3.Visible = True
    End Sub

End Class
