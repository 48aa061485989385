' Builds a month-by-month summary for the year typed in TextBox3. It tints the current month's
' column, puts income per month into row 0 of 収入データDataGridView1, and puts expenses per category
' and month into 仕訳DataGridView1. Every sum works the same way: it sets a Filter string on
' 収入データBindingSource or 支出データBindingSource, then adds up one column of the grid rows still
' visible, so each sum relies on the grid showing its binding source's filtered rows when it is
' read. The income row and the category grid, once filled, are read back to put each month's
' income minus expenses into TextBox5 to TextBox16 and the year total into TextBox28. All of this
' runs in one click handler, and later steps read values that earlier steps wrote, so the order of
' the steps matters.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '初期設定
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        '背景カラー初期
        収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(10).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(10).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(11).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(11).DefaultCellStyle.BackColor = Color.White
        収入データDataGridView1.Columns(12).DefaultCellStyle.BackColor = Color.White
        仕訳DataGridView1.Columns(12).DefaultCellStyle.BackColor = Color.White

        '各月判定
        Dim toM As Date = Date.Now
        ' nowM holds the current month as two digits, "01" to "12". toM is read once here and used
        ' again for the current-month expense filter near the end, so both steps use the same
        ' moment.
        Dim nowM As String = toM.ToString("MM")
        ' The expression 0 & 1 joins the two numbers into the string "01", matching the two-digit
        ' month, so March gives "03" and tints column 3. For 10 to 12 the string is compared with
        ' an Integer, which converts "10" to the number 10. Only one branch can match, and every
        ' column was first reset to white above, so only the current month ends up grey.
        If nowM = (0 & 1) Then
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 2) Then
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 3) Then
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 4) Then
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 5) Then
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 6) Then
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 7) Then
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 8) Then
            収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = (0 & 9) Then
            収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = 10 Then
            収入データDataGridView1.Columns(10).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(10).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = 11 Then
            収入データDataGridView1.Columns(11).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(11).DefaultCellStyle.BackColor = Color.LightGray
        ElseIf nowM = 12 Then
            収入データDataGridView1.Columns(12).DefaultCellStyle.BackColor = Color.LightGray
            仕訳DataGridView1.Columns(12).DefaultCellStyle.BackColor = Color.LightGray
        End If

        'テキストボックス全て非表示
        TextBox30.Visible = False
        ' TextBox30 to TextBox55, twenty-six boxes, are hidden on each click, and nothing later in
        ' this handler shows them again.
        TextBox31.Visible = False
        TextBox32.Visible = False
        TextBox33.Visible = False
        TextBox34.Visible = False
        TextBox35.Visible = False
        TextBox36.Visible = False
        TextBox37.Visible = False
        TextBox38.Visible = False
        TextBox39.Visible = False
        TextBox40.Visible = False
        TextBox41.Visible = False
        TextBox42.Visible = False
        TextBox43.Visible = False
        TextBox44.Visible = False
        TextBox45.Visible = False
        TextBox46.Visible = False
        TextBox47.Visible = False
        TextBox48.Visible = False
        TextBox49.Visible = False
        TextBox50.Visible = False
        TextBox51.Visible = False
        TextBox52.Visible = False
        TextBox53.Visible = False
        TextBox54.Visible = False
        TextBox55.Visible = False

        ' Before each filter, monthlong is rebuilt as TextBox3's text plus "/MM". With the "%"
        ' wildcard it selects rows whose date text begins with that year and month, so TextBox3
        ' must hold the year written the same way as the stored dates.
        Dim monthlong As String

        '収入データの1月～12月を集計する
        monthlong = TextBox3.Text & "/01"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        ' The filter keeps only rows whose 収入日 text starts with the year followed by "/01". A
        ' value of the form year/01/day matches, while year/10/day does not, because Like compares
        ' the prefix character by character. income01 then adds up column 15 of the remaining
        ' rows.
        Dim income01 As Integer = 0
        ' This loop reads the grid straight after the Filter changes. When no row matches,
        ' RowCount is zero, the loop body never runs, and the month's sum stays 0.
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income01 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        ' Setting Filter replaces the previous expression instead of adding to it, so February's
        ' sum sees only February rows even though January's filter was just in place.
        monthlong = TextBox3.Text & "/02"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        ' Each month has its own Integer accumulator. The sum is Integer, so a month's total has
        ' to stay within Integer range or the addition raises an overflow.
        Dim income02 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income02 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/03"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income03 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income03 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/04"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income04 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income04 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/05"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income05 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income05 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/06"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income06 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income06 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/07"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income07 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income07 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/08"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income08 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income08 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/09"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income09 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income09 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/10"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income10 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income10 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        monthlong = TextBox3.Text & "/11"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income11 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income11 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        ' December's filter is the last one set on 収入データBindingSource, and it is still in place
        ' when row 0 of the same grid receives the results below.
        monthlong = TextBox3.Text & "/12"
        収入データBindingSource.Filter = "収入日 Like '" & monthlong & "%'"
        Dim income12 As Integer = 0
        For i As Integer = 0 To 収入データDataGridView1.RowCount - 1
            income12 += 収入データDataGridView1.Rows(i).Cells(15).Value
        Next i

        ' incomeY is the sum of the twelve monthly values just computed. Then row 0 gets the label
        ' "収入" in column 0, January to December in columns 1 to 12, and the year total in column
        ' 13. The balance section further down reads columns 1 to 12 of this row back, and the
        ' grid needs at least one row for Rows(0) to exist.
        Dim incomeY As Integer = income01 + income02 + income03 + income04 + income05 + income06 + income07 + income08 + income09 + income10 + income11 + income12

        収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
        収入データDataGridView1.Rows(0).Cells(1).Value = income01
        収入データDataGridView1.Rows(0).Cells(2).Value = income02
        収入データDataGridView1.Rows(0).Cells(3).Value = income03
        収入データDataGridView1.Rows(0).Cells(4).Value = income04
        収入データDataGridView1.Rows(0).Cells(5).Value = income05
        収入データDataGridView1.Rows(0).Cells(6).Value = income06
        収入データDataGridView1.Rows(0).Cells(7).Value = income07
        収入データDataGridView1.Rows(0).Cells(8).Value = income08
        収入データDataGridView1.Rows(0).Cells(9).Value = income09
        収入データDataGridView1.Rows(0).Cells(10).Value = income10
        収入データDataGridView1.Rows(0).Cells(11).Value = income11
        収入データDataGridView1.Rows(0).Cells(12).Value = income12
        収入データDataGridView1.Rows(0).Cells(13).Value = incomeY

        '支出データを仕訳ごとに1月～12月の支出額を仕訳シートに出力する
        Dim siwake As String
        ' For one month, each row of 仕訳DataGridView1 is treated as a category. 支出データ is filtered
        ' to rows whose 支出日 starts with that month and whose 仕訳 starts with the category text, and
        ' column 3 of the matches is totalled into the category row's column for that month. The
        ' twelve loops below differ only in the month text and the target column.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            ' The category text comes from column 0 of the category row and is placed unescaped
            ' inside the quoted Like pattern.
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/01"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            ' beforeCost starts again at zero for each category, so no amount carries over to the
            ' next row. The category test is a prefix match, so a category named "X" also counts
            ' rows whose 仕訳 is "XY".
            Dim beforeCost As Integer = 0
            ' Column 3 of each filtered expense row is the amount added. With no matching rows the
            ' loop does nothing, and the category gets 0 for that month.
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(1).Value = beforeCost
        Next i

        ' February repeats January's pass: the Filter is rebuilt with "/02" for every category
        ' row, and each result goes into column 2.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/02"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(2).Value = beforeCost
        Next i

        ' Each month pass changes the expense filter once per category row, so a full click
        ' applies twelve times as many filters as there are category rows.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/03"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(3).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/04"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(4).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/05"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(5).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/06"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(6).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/07"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(7).Value = beforeCost
        Next i

        ' August's totals go into column 8, the same column index as the month number, which keeps
        ' column j of 仕訳DataGridView1 in line with column j of the income row.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/08"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(8).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/09"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(9).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/10"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(10).Value = beforeCost
        Next i

        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/11"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(11).Value = beforeCost
        Next i

        ' December's pass leaves 支出データBindingSource filtered to December and the last category,
        ' until the current-month filter is set below.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1
            siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
            monthlong = TextBox3.Text & "/12"
            支出データBindingSource.Filter = "支出日 Like '" & monthlong & "%' And 仕訳 Like '" & siwake & "%'"
            Dim beforeCost As Integer = 0
            For i2 As Integer = 0 To 支出データDataGridView.RowCount - 1
                beforeCost += 支出データDataGridView.Rows(i2).Cells(3).Value
            Next i2
            仕訳DataGridView1.Rows(i).Cells(12).Value = beforeCost
        Next i
        ' Every category row now has a value in each of columns 1 to 12, because each month loop
        ' wrote all rows. Adding those twelve cells gives the row's year total in column 13.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 1

            Dim Total As Integer = 0
            ' j runs from 1 to 12, so the label in column 0 and the total in column 13 are left
            ' out of the sum.
            For j As Integer = 1 To 12
                Total += 仕訳DataGridView1.Rows(i).Cells(j).Value
            Next
            仕訳DataGridView1.Rows(i).Cells(13).Value = Total
        Next i

        '支出収支結果
        Dim yM As String
        ' yM is the current year and month taken from toM, not the year in TextBox3. In a .NET
        ' custom format the "/" becomes the current culture's date separator, so this prefix
        ' matches stored dates only where that separator is a slash.
        yM = toM.ToString("yyyy/MM")
        支出データBindingSource.Filter = "支出日 Like '" & yM & "%'"
        ' The filter set just above only changes which expense rows are shown. The balance sums
        ' below read the category grid, not 支出データDataGridView.
        Dim ToC As Integer = 0
        ' The upper bound RowCount - 3 leaves the last two category rows out of the expense total.
        ' With 10 rows, indices 0 to 7 are summed and rows 8 and 9 are skipped.
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(1).Value
        Next i
        ' January's income is read back from row 0, column 1 of the income grid, filled earlier in
        ' this handler, so the income section has to run before this line. For example, income of
        ' 300000 minus expenses of 275000 gives T1 = 25000.
        Dim T1 As Integer = 収入データDataGridView1.Rows(0).Cells(1).Value - ToC

        ' The format "#,##0" adds group separators and shows at least one digit, so 25000 appears
        ' as "25,000", 0 as "0", and a deficit of 12345 as "-12,345".
        TextBox5.Text = T1.ToString("#,##0")

        ' ToC is set back to zero before each month. Without this, each month's expense total
        ' would also include all earlier months.
        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(2).Value
        Next i
        ' Each month follows the same pattern: income from row 0 in the month's column, minus the
        ' category expenses in that column, shown in the next text box in order from TextBox5.
        Dim T2 As Integer = 収入データDataGridView1.Rows(0).Cells(2).Value - ToC

        TextBox6.Text = T2.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(3).Value
        Next i
        ' March's result goes to TextBox7. Month m always lands in TextBox(m + 4), up to December
        ' in TextBox16.
        Dim T3 As Integer = 収入データDataGridView1.Rows(0).Cells(3).Value - ToC

        TextBox7.Text = T3.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(4).Value
        Next i
        Dim T4 As Integer = 収入データDataGridView1.Rows(0).Cells(4).Value - ToC

        TextBox8.Text = T4.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(5).Value
        Next i
        Dim T5 As Integer = 収入データDataGridView1.Rows(0).Cells(5).Value - ToC

        TextBox9.Text = T5.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(6).Value
        Next i
        Dim T6 As Integer = 収入データDataGridView1.Rows(0).Cells(6).Value - ToC

        TextBox10.Text = T6.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(7).Value
        Next i
        Dim T7 As Integer = 収入データDataGridView1.Rows(0).Cells(7).Value - ToC

        TextBox11.Text = T7.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(8).Value
        Next i
        Dim T8 As Integer = 収入データDataGridView1.Rows(0).Cells(8).Value - ToC

        TextBox12.Text = T8.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(9).Value
        Next i
        Dim T9 As Integer = 収入データDataGridView1.Rows(0).Cells(9).Value - ToC

        TextBox13.Text = T9.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(10).Value
        Next i
        ' TA, TB and TC hold the results for months 10, 11 and 12. They come from columns 10 to 12
        ' and go to TextBox14 to TextBox16.
        Dim TA As Integer = 収入データDataGridView1.Rows(0).Cells(10).Value - ToC

        TextBox14.Text = TA.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(11).Value
        Next i
        Dim TB As Integer = 収入データDataGridView1.Rows(0).Cells(11).Value - ToC

        TextBox15.Text = TB.ToString("#,##0")

        ToC = 0
        For i As Integer = 0 To 仕訳DataGridView1.RowCount - 3
            ToC += 仕訳DataGridView1.Rows(i).Cells(12).Value
        Next i
        ' December compares income in row 0, column 12 with the summed column 12 of the included
        ' category rows, the same column that month was written to in the expense passes.
        Dim TC As Integer = 収入データDataGridView1.Rows(0).Cells(12).Value - ToC

        TextBox16.Text = TC.ToString("#,##0")

        '年計
        Dim TY As Integer = 0
        ' TY adds up the twelve monthly differences. This equals the year's income minus the year
        ' totals of the included category rows, since those rows are the ones counted in each
        ' month.
        TY = T1 + T2 + T3 + T4 + T5 + T6 + T7 + T8 + T9 + TA + TB + TC
        ' TextBox28 shows the year result with the same grouping format as the monthly boxes, so a
        ' negative year appears with a leading minus sign.
        TextBox28.Text = TY.ToString("#,##0")

    End Sub

End Class
