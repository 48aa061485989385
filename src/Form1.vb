' Main window of a household-accounts program that works on a Jet (.mdb) database through a bound
' DataSet and grids. Closing guards unsaved DataSet changes and offers a backup, then deletes
' incomplete spending and income rows straight from the database file. Menu items and buttons open
' the backup dialog, the version box, the manual text, Form2 and Form3, or switch which master
' group box is visible. Every print goes through PrintWithDialog, and the four PrintDocuments
' share the rnum and CurrentPage counters. BeginPrint resets those counters and each PrintPage
' call continues from the row where the previous page stopped.
Imports System.Data.OleDb
Imports System.IO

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
    ''' <summary>
    ''' PrintDocument1 to PrintDocument4 are started by Button36 to Button39 in turn, and all of
    ''' them advance the same rnum and CurrentPage counters.
    ''' </summary>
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

    ''' <summary>
    ''' Runs on every close request. Unless the user answers No to the first prompt, it ends by
    ''' deleting incomplete rows from the database file, whatever answer is given to the backup
    ''' question.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' HasChanges is true when any table of the DataSet has an added, edited or deleted row not
        ' yet accepted, so one pending edit is enough to raise the warning.
        Dim NewDataF As Boolean = 誰でも家計簿DataSet.HasChanges()
        If NewDataF Then
            Beep()
            Dim myq2 As DialogResult
            ' The default button is No, so pressing Enter keeps the form open; Yes means leaving
            ' without saving.
            myq2 = MessageBox.Show("未保存のデータがあります。保存せずに終了しますか?", "終了", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Select Case myq2
                ' The pending changes are never written: the sorts come off the bound sources
                ' first, and then the DataSet under them is disposed.
                Case DialogResult.Yes
                    支出BindingSource.RemoveSort()
                    仕訳BindingSource.RemoveSort()
                    支出データBindingSource.RemoveSort()
                    固定費BindingSource.RemoveSort()
                    誰でも家計簿DataSet.Dispose()
                    Dim myq As DialogResult
                    myq = MessageBox.Show("バックアップしますか?", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case myq
                        Case DialogResult.Yes

                            バックアップForm.ShowDialog()
                        Case DialogResult.No
                            ' Declining the backup disposes the form at once, yet execution still
                            ' continues to the database cleanup after the Select.
                            Me.Dispose()
                    End Select
                Case DialogResult.No
                    ' Cancelling the close keeps the form and its pending changes, and deletes nothing.
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        ' With nothing unsaved, only the backup question is asked, again with No as the default.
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
        ' The .mdb is looked up in the current working directory, which can differ from the
        ' executable's folder that the manual is read from.
        d = Directory.GetCurrentDirectory()
        con = New OleDbConnection
        cmd = New OleDbCommand
        'SQLクエリー
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & d & "\誰でも家計簿.mdb"
        cmd.Connection = con

        '支出日　削除
        cmd.CommandText = "DELETE  FROM 支出データ WHERE (支出日 Is Null);"
        con.Open()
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
    ''' Commits the edit in progress on four bound sources. If a source's current row is still a
    ''' Detached new row and its column named like the source is DBNull, the edit is cancelled
    ''' instead of being added by EndEdit. Each source needs a current item, because Current is used
    ''' without a check.
    ''' </summary>
    Private Sub CheckEdit()
        Dim rv As DataRowView = 支出データBindingSource.Current
        If rv.Row.RowState = DataRowState.Detached AndAlso rv.Item("支出データ") Is DBNull.Value Then
            支出データBindingSource.CancelEdit()
        End If
        支出データBindingSource.EndEdit()

        Dim rv2 As DataRowView = 支出BindingSource.Current
        If rv2.Row.RowState = DataRowState.Detached AndAlso rv2.Item("支出") Is DBNull.Value Then
            支出BindingSource.CancelEdit()
        End If
        支出BindingSource.EndEdit()

        Dim rv3 As DataRowView = 収入データBindingSource.Current
        If rv3.Row.RowState = DataRowState.Detached AndAlso rv3.Item("収入データ") Is DBNull.Value Then
            収入データBindingSource.CancelEdit()
        End If
        収入データBindingSource.EndEdit()

        Dim rv4 As DataRowView = 仕訳BindingSource.Current
        If rv4.Row.RowState = DataRowState.Detached AndAlso rv4.Item("仕訳") Is DBNull.Value Then
            仕訳BindingSource.CancelEdit()
        End If
        仕訳BindingSource.EndEdit()

    End Sub

    Private Sub バックアップと復元ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バックアップと復元ToolStripMenuItem.Click
        バックアップForm.ShowDialog()
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        ' The product name and version come from the assembly attributes through
        ' My.Application.Info.
        MessageBox.Show(My.Application.Info.ProductName & " バージョン " & My.Application.Info.Version.ToString(), "バージョン情報")
    End Sub

    Private Sub マニュアルToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles マニュアルToolStripMenuItem.Click
        ' The manual is a plain text file next to the executable, shown whole in one message box.
        MessageBox.Show(File.ReadAllText(Path.Combine(My.Application.Info.DirectoryPath, "マニュアル.txt")), "マニュアル")
    End Sub

    '固定費から支出データへ
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Show is modeless and uses the default instance, so Form1 stays usable and a second click
        ' reuses the Form2 that is already open.
        Form2.Show()
    End Sub

    '日記
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        ' Also modeless, through Form3's default instance.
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

#Region "印刷"

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' The entered text becomes a prefix filter: "2007/03" prints rows whose 支出日 matches
        ' '2007/03%'. A cancelled InputBox gives an empty string, and '%' alone matches every
        ' non-null date.
        TextBox56.Text = InputBox("印刷する年月を2007/03のように入力してください", "印刷")
        PrintWithDialog(PrintDocument1)
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        TextBox57.Text = InputBox("印刷する年月を2007/03のように入力してください", "印刷")
        PrintWithDialog(PrintDocument2)
    End Sub

    ' The summaries are filled first, so the print shows the year in TextBox3 and the years since the
    ' trial's start.
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Button27_Click(sender, e)
        PrintWithDialog(PrintDocument3)
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ' Button32's handler runs with the same sender and arguments before the dialog opens, so
        ' whatever it sets is in place when PrintDocument4 draws.
        Button32_Click(sender, e)
        PrintWithDialog(PrintDocument4)
    End Sub

    ' A PrintDialog chooses the printer, as in Form3; nothing is printed when it is cancelled.
    Private Sub PrintWithDialog(ByVal document As System.Drawing.Printing.PrintDocument)
        ' Print raises BeginPrint, then PrintPage once per page until a page leaves HasMorePages
        ' False; the dialog is disposed whatever the answer.
        Dim dlg As New PrintDialog
        dlg.Document = document
        If dlg.ShowDialog() = DialogResult.OK Then
            document.Print()
        End If
        dlg.Dispose()
    End Sub

    ' Every print starts from the first row and page 1.
    Private Sub PrintDocument_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint, PrintDocument2.BeginPrint, PrintDocument3.BeginPrint, PrintDocument4.BeginPrint
        rnum = 0
        CurrentPage = 0
    End Sub

    ''' <summary>
    ''' The same filter is set again on every page, so row order and count stay fixed between pages.
    ''' It is left in place afterwards, so the grid keeps showing only that month. Single quotes are
    ''' doubled so the filter expression stays valid.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        支出データBindingSource.Filter = "支出日 Like '" & TextBox56.Text.Replace("'", "''") & "%'"
        ' Headers pair with cell indexes by position, so 日付 comes from cell 1 and 支払方法 from cell
        ' 5.
        PrintList(e, TextBox56.Text & " 支出データ", 支出データDataGridView, {"日付", "支出内容", "金額", "仕訳", "支払方法"}, {1, 2, 3, 4, 5})
    End Sub

    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        収入データBindingSource.Filter = "収入日 Like '" & TextBox57.Text.Replace("'", "''") & "%'"
        ' The income grid is printed from cell 0 on, with 金額 at position 2 as in the spending
        ' list.
        PrintList(e, TextBox57.Text & " 収入データ", 収入データDataGridView, {"日付", "収入種類", "金額", "備考"}, {0, 1, 2, 3})
    End Sub

    ''' <summary>
    ''' Draws the listed cells of a grid's rows from rnum on, 28 rows a page, in columns 32 mm apart;
    ''' 金額 ends at the right of its column.
    ''' </summary>
    Private Sub PrintList(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal title As String, ByVal grid As DataGridView, ByVal headers() As String, ByVal cells() As Integer)
        Dim Font12 As Font = 印刷Font(12)
        Dim Font10 As Font = 印刷Font(10)
        Dim Font8 As Font = 印刷Font(8)
        Dim myGraph As Graphics = e.Graphics
        ミリ単位にする(myGraph)

        ' Units are millimetres: the title sits at 90 mm across, headers every 32 mm from 30 mm,
        ' and a rule at 55 mm down under them.
        myGraph.DrawString(title, Font12, Brushes.Black, 90, 35)
        For i As Integer = 0 To headers.Length - 1
            myGraph.DrawString(headers(i), Font10, Brushes.Black, 30 + i * 32, 50)
        Next
        myGraph.DrawLine(New Pen(Color.Black, 0.3), 30, 55, 198, 55)

        Dim height As Integer = 印刷行間()
        Dim CCount As Integer = 0
        ' The limit is tested before a row is drawn, so exactly 28 remaining rows fit on one page.
        ' With 29 rows, 28 are drawn and the next check finds CCount 28 with a row left, so
        ' another page starts and resumes at rnum 28.
        Do Until rnum = grid.RowCount
            If CCount >= 28 Then
                e.HasMorePages = True
                Exit Do
            End If
            ' Rows start 60 mm down and are one 印刷行間 apart.
            Dim y As Integer = 60 + CCount * height
            For i As Integer = 0 To headers.Length - 1
                Dim text As String = CStr(grid.Rows(rnum).Cells(cells(i)).FormattedValue)
                If headers(i) = "金額" Then
                    ' In both lists 金額 is position 2, so it ends at 58 + 64 = 122 mm; other cells
                    ' start 1 mm into their column, at 31 + i * 32.
                    myGraph.DrawString(text, Font8, Brushes.Black, RightAligned(text, 58 + i * 32), y)
                Else
                    myGraph.DrawString(text, Font8, Brushes.Black, 31 + i * 32, y)
                End If
            Next
            rnum += 1
            CCount += 1
        Loop

        ' CurrentPage is raised after the rows, so the first page reads PAGE 1 after BeginPrint
        ' set it to 0.
        CurrentPage += 1
        myGraph.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)
    End Sub

    ' The x at which an amount ends at the right edge, reckoned as PrintDocument4 reckons it: 1 mm
    ' a character and 0.425 mm more a digit.
    Private Shared Function RightAligned(ByVal text As String, ByVal edge As Single) As Single
        ' Example: "12,345" has 6 characters and 5 without the comma, so against an edge of 122 it
        ' starts at 122 − 6 − 2.125 = 113.875. Any non-comma character adds the 0.425, a minus
        ' sign too. An empty or Nothing text starts at the edge, since Len gives 0.
        Return edge - Len(text) - Len(Replace(text, ",", "")) * 0.425
    End Function

    ''' <summary>
    ''' The monthly summary as Button27 fills it, on a landscape page: the 収入 row, then the 仕訳 rows
    ''' from rnum on, 28 a page, and after the last of them the monthly balances and the year's.
    ''' </summary>
    Private Sub PrintDocument3_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument3.PrintPage
        Dim Font12 As Font = 印刷Font(12)
        Dim Font10 As Font = 印刷Font(10)
        Dim Font8 As Font = 印刷Font(8)
        Dim myGraph As Graphics = e.Graphics
        ミリ単位にする(myGraph)
        Dim height As Integer = 印刷行間()

        ' Column 0 is the label at 15 mm; columns 1 to 13 (the months and the year) are amounts
        ' right-aligned in 19 mm columns, the first ending at 58 mm.
        Dim drawRow = Sub(y As Single, font As Font, texts() As String)
                          myGraph.DrawString(texts(0), font, Brushes.Black, 15, y)
                          For c As Integer = 1 To 13
                              myGraph.DrawString(texts(c), font, Brushes.Black, RightAligned(texts(c), 58 + (c - 1) * 19), y)
                          Next
                      End Sub
        ' Cells 0 to 13 are formatted with thousands separators. A text label in cell 0 is not
        ' numeric and passes through as it is, and an empty or DBNull cell gives empty text. Each
        ' row needs at least 14 cells.
        Dim cellTexts = Function(row As DataGridViewRow) Enumerable.Range(0, 14).Select(Function(c) String.Format("{0:#,##0}", row.Cells(c).Value)).ToArray()

        ' The year is read from TextBox3 as it stands when the page is drawn.
        myGraph.DrawString(TextBox3.Text & "年 月別集計", Font12, Brushes.Black, 120, 15)
        drawRow(30, Font10, {"仕訳", "1月", "2月", "3月", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月", "年計"})
        myGraph.DrawLine(New Pen(Color.Black, 0.3), 15, 36, 287, 36)
        ' The 収入 line is the first row of 収入データDataGridView1 and is redrawn on every page with the
        ' title and header, so that grid needs at least one row.
        drawRow(40, Font8, cellTexts(収入データDataGridView1.Rows(0)))
        myGraph.DrawLine(New Pen(Color.Black, 0.3), 15, 47, 287, 47)

        Dim CCount As Integer = 0
        ' 仕訳 rows run 28 per page from 50 mm down, and the next page continues at rnum.
        Do Until rnum = 仕訳DataGridView1.RowCount
            If CCount >= 28 Then
                e.HasMorePages = True
                Exit Do
            End If
            drawRow(50 + CCount * height, Font8, cellTexts(仕訳DataGridView1.Rows(rnum)))
            rnum += 1
            CCount += 1
        Loop
        ' The balance line appears only on the last page: its rule sits 2 mm below where the next
        ' 仕訳 row would start, and its values 2 mm below that.
        If Not e.HasMorePages Then
            Dim y As Integer = 52 + CCount * height
            myGraph.DrawLine(New Pen(Color.Black, 0.3), 15, y, 287, y)
            ' TextBox5 to TextBox16 and TextBox28 fill columns 1 to 13 in order. Their text is
            ' printed as displayed, without the #,##0 formatting used for the grid rows.
            drawRow(y + 2, Font8, New String() {"収支"}.Concat({TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15, TextBox16, TextBox28}.Select(Function(t) t.Text)).ToArray())
        End If

        CurrentPage += 1
        ' On the landscape page the number sits at 270 mm, further right than the 180 mm used by
        ' PrintList.
        myGraph.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 270, 8)
    End Sub

#End Region

End Class
