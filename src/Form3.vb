''' <summary>
''' Edits the diary table of the household-account dataset through 日記BindingSource and its grid and
''' text boxes: loading fills the table, the buttons add, remove, save, filter by year and month,
''' and print. Edits stay in the dataset until 保存 runs the table adapter's Update. Closing asks
''' before dropping unsaved changes, then deletes rows with an empty date or text straight from the
''' Access file. Printing shares rnum, CurrentPage and TextBox1 between the print button and the
''' page handler: the button resets them, and each page call draws up to 28 rows starting at rnum.
''' </summary>
Public Class Form3

    Private CurrentPage As Integer
    Private rnum As Integer

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Dialog_Result As System.Windows.Forms.DialogResult

        ' Commits the current row's pending edit first, so HasChanges also sees text that was
        ' typed but not yet ended.
        Me.日記BindingSource.EndEdit()

        If Me.誰でも家計簿DataSet.HasChanges() Then
            Beep()
            Dialog_Result = MessageBox.Show( _
                        "未保存のデータがあります。保存せずに終了しますか?", _
                        "終了", _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question, _
                        MessageBoxDefaultButton.Button2)
            Select Case Dialog_Result
                Case Windows.Forms.DialogResult.Yes
                    Me.日記BindingSource.RemoveSort()
                    ' After this the method goes on to the cleanup deletes below, so they run both
                    ' when the user discards changes and when there were none.
                    Me.誰でも家計簿DataSet.Dispose()
                Case Windows.Forms.DialogResult.No
                    ' Closing is cancelled, and the DELETE commands below do not run.
                    e.Cancel = True
                    Exit Sub
            End Select
        End If

        Dim CurDirectory As String = System.IO.Directory.GetCurrentDirectory()

        Dim myConnection As New System.Data.OleDb.OleDbConnection
        Dim myCommand As New System.Data.OleDb.OleDbCommand

        ' The file is looked up in the current working directory, so a change of directory changes
        ' which file is cleaned.
        Dim cnct As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CurDirectory & "\" & "誰でも家計簿.mdb"
        myConnection.ConnectionString = cnct

        myCommand.Connection = myConnection

        ' Rows with a null date are removed first, then rows with null text. Each command opens
        ' and closes the connection around itself.
        myCommand.CommandText = "DELETE  FROM 日記 WHERE (日記日付 Is Null);"
        myConnection.Open()
        myCommand.ExecuteNonQuery()
        myConnection.Close()

        myCommand.CommandText = "DELETE  FROM 日記 WHERE (日記 Is Null);"
        myConnection.Open()
        myCommand.ExecuteNonQuery()
        myConnection.Close()

    End Sub

    ''' <summary>
    ''' Fills the diary table once. The grid and the text boxes show it through 日記BindingSource.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'データの読み込み
        Me.日記TableAdapter.Fill(Me.誰でも家計簿DataSet.日記)

        Me.日記DataGridView.ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.Color.Lavender
        Me.日記DataGridView.RowHeadersDefaultCellStyle.BackColor = System.Drawing.Color.Lavender
    End Sub

    Private Sub CheckEdit()
        ' A new row that is still detached and has no text is cancelled rather than committed. Any
        ' other current row is ended normally.
        Dim rowView As DataRowView = CType(日記BindingSource.Current, DataRowView)

        If rowView.Row.RowState = DataRowState.Detached AndAlso rowView("日記") Is DBNull.Value Then
            日記BindingSource.CancelEdit()
        End If
        日記BindingSource.EndEdit()
    End Sub

    Private Sub 保存Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存Button.Click
        ' Validate writes the focused control's value into the row, and EndEdit commits the row.
        ' Update then sends the table's added, changed and deleted rows to the database.
        Me.Validate()
        Me.日記BindingSource.EndEdit()
        Me.日記TableAdapter.Update(Me.誰でも家計簿DataSet.日記)

        MessageBox.Show("保存しましました。")
    End Sub

    Private Sub 削除Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除Button.Click
        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?", _
            "削除確認", _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question)
        ' The Current check stops RemoveCurrent on an empty list. The row is only marked deleted
        ' in the dataset, and it reaches the file when 保存 calls Update.
        If result = DialogResult.Yes AndAlso Me.日記BindingSource.Current IsNot Nothing Then
            Me.日記BindingSource.RemoveCurrent()
            MessageBox.Show("削除しました、保存してください。")
        End If
    End Sub

    Private Sub 新規追加Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規追加Button.Click
        Me.日記BindingSource.AddNew()
    End Sub

    Private Sub 検索Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 検索Button.Click
        Dim KeyWords As String

        ' The input becomes a prefix match on the date column: 2008/01 gives 日記日付 Like '2008/01%'.
        ' A single quote is doubled so that it stays inside the literal.
        KeyWords = InputBox("表示する年月を2008/01のように入力してください", "")

        日記BindingSource.Filter = "日記日付 Like '" & KeyWords.Replace("'", "''") & "%'"
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' The text is the date followed by the first character of its weekday name in parentheses.
        ' Weekday and WeekdayName both count from Sunday, so the index picks the right name.
        Dim dt As Date = DateTimePicker1.Value.Date
        日記日付TextBox.Text = DateTimePicker1.Value.Date & "(" & WeekdayName(Weekday(dt), False, FirstDayOfWeek.Sunday).Substring(0, 1) & ")"
        ' Mono's EndEdit does not take text set by code into the row, as Windows does when it is saved.
        日記日付TextBox.DataBindings("Text").WriteValue()
        日記TextBox.Focus()
    End Sub

    ' Closing validates the active control alone, whose binding writes only changed text, as on
    ' Windows. Mono's form validates every child, and its bindings write unchanged text into the
    ' row too, which HasChanges counts.
    Public Overrides Function ValidateChildren() As Boolean
        ' Only the focused control's bindings are written, and only when its text differs from the
        ' row's field as a string. The result is always True, so validation never stops closing.
        Dim row As DataRowView = CType(日記BindingSource.Current, DataRowView)
        If ActiveControl IsNot Nothing AndAlso row IsNot Nothing Then
            For Each binding As Binding In ActiveControl.DataBindings
                If ActiveControl.Text <> row(binding.BindingMemberInfo.BindingField).ToString() Then
                    binding.WriteValue()
                End If
            Next
        End If
        Return True
    End Function

    Private Sub 解除Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解除Button.Click
        ' Also clears the filter that the page handler leaves set after printing.
        Me.日記BindingSource.RemoveFilter()
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim KeyWords As String

        ' Stored in TextBox1 because the page handler runs later, once per page, and reads it from
        ' there.
        KeyWords = InputBox("印刷する年月を2007/03のように入力してください", "印刷")

        TextBox1.Text = KeyWords

        ' rnum is the next grid row to print and persists between pages. It is reset here because
        ' pd is a new document with only a PrintPage handler, so PrintDocument1_BeginPrint does
        ' not run for it.
        rnum = 0

        Dim pd As New System.Drawing.Printing.PrintDocument
        'ページ印刷のイベントハンドラを追加
        AddHandler pd.PrintPage, AddressOf PrintDocument1_PrintPage

        Dim dlg As New PrintDialog
        dlg.Document = pd

        'ダイアログを表示
        If dlg.ShowDialog() = DialogResult.OK Then
            'ページを初期化
            CurrentPage = 0
            '印刷の実行
            'OKボタンがクリックされた時だけ印刷する
            pd.Print()
        End If
        dlg.Dispose()
        pd.Dispose()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintEventArgs) _
     Handles PrintDocument1.BeginPrint

        ' Resets the row position when a job starts on PrintDocument1 itself.
        rnum = 0

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
     Handles PrintDocument1.PrintPage

        Dim KeyWords As String
        ' The filter is reapplied on every page, so the grid rows read below are only those of
        ' that month, in displayed order.
        KeyWords = TextBox1.Text

        日記BindingSource.Filter = "日記日付 Like '" & KeyWords.Replace("'", "''") & "%'"

        ' フォントオブジェクトを作成
        Dim Font12 As Font = 印刷Font(12)
        Dim Font10 As Font = 印刷Font(10)
        Dim Font8 As Font = 印刷Font(8)
        ' 用紙にテキストを描画
        Dim myGraph As Graphics = e.Graphics
        Dim myPen As New Pen(Color.Black, 0.3)

        ' 座標の単位をmmに変更する
        ミリ単位にする(myGraph)

        Dim Header(20) As String

        Header(0) = "日付"
        Header(1) = "日記"
        Header(6) = TextBox1.Text + " 日記データ"

        myGraph.DrawString(Header(0), Font10, Brushes.Black, 30, 50)
        myGraph.DrawString(Header(1), Font10, Brushes.Black, 60, 50)
        myGraph.DrawString(Header(6), Font12, Brushes.Black, 120, 35)
        myGraph.DrawLine(myPen, 30, 55, 180, 55)

        '行数を設定
        Dim top As Integer = 60
        ' Row n on a page is drawn at y = 60 + n × pitch. For example, with a pitch of 6 the third
        ' row (n = 2) is at 72.
        Dim height As Integer = 印刷行間()
        '印刷する行数を設定
        Dim PNum As Integer = 28

        Dim CCount As Integer = 0
        ' Prints up to one row short of RowCount. When 28 rows are drawn, HasMorePages is set and
        ' rnum stays on the next row. With RowCount 61, the pages print rows 0–27, 28–55 and
        ' 56–59. A page that ends exactly at the last row asks for no further page.
        Do While rnum <> 日記DataGridView.RowCount - 1
            If CCount >= PNum Then
                e.HasMorePages = True
                Exit Do
            End If

            Dim 日付 As String = 日記DataGridView.Rows(rnum).Cells(0).Value.ToString()
            Dim 本文 As String = 日記DataGridView.Rows(rnum).Cells(1).Value.ToString()

            '行の縦位置
            Dim y As Integer = top + CCount * height
            'マージン
            myGraph.DrawString(日付, Font8, Brushes.Black, 31, y)
            myGraph.DrawString(本文, Font8, Brushes.Black, 60, y)
            rnum += 1

            CCount += 1
        Loop

        ' CurrentPage starts at 0 from the button, so the first page prints PAGE 1.
        CurrentPage += 1
        e.Graphics.DrawString("PAGE " & CurrentPage.ToString(), Font10, Brushes.Black, 180, 15)
    End Sub

End Class
