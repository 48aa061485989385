Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds both summary grids on each click. It clears them, picks one column layout from how
    ''' many years the current year lies past the licence year, then fills one income row and one
    ''' expense row per 仕訳 category, with one column per year. Only 支出データ is reloaded from the
    ''' database here; income totals come from whatever 収入データ already holds.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        '読み込む
        Me.支出データTableAdapter.Fill(Me.誰でも家計簿DataSet.支出データ)


        ' TextBox30 to TextBox55 are the column headings. Each branch below writes only the
        ' headings it uses, and the boxes it does not write keep the text they had before this
        ' click.
        TextBox30.Visible = True
        ' Visibility is set before the licence text is read. These heading boxes therefore show
        ' even when the current year is earlier than the licence year, or when reading the licence
        ' text throws a few lines further down.
        TextBox31.Visible = True
        ' TextBox32 heads column 3 in the first heading row. No branch before the one for y = L +
        ' 1 writes a year into it.
        TextBox32.Visible = True
        TextBox33.Visible = True
        TextBox34.Visible = True
        ' TextBox35 heads column 6, which first gets a year once y reaches L + 4.
        TextBox35.Visible = True
        TextBox36.Visible = True
        TextBox37.Visible = True
        TextBox38.Visible = True
        ' TextBox39 heads column 10. Only the branch for y = L + 8 and the last branch write a
        ' year into it.
        TextBox39.Visible = True
        ' TextBox40 heads column 11, the current-year column of the last branch.
        TextBox40.Visible = True
        ' By the same numbering, TextBox41 heads column 12, a column that every branch leaves
        ' blank.
        TextBox41.Visible = True
        ' TextBox42 sits over column 13 in the first row. The total label goes only into its
        ' second-row partner, TextBox55.
        TextBox42.Visible = True
        ' TextBox43 opens the second heading row at column 1, and every branch gives it the same
        ' label as TextBox30.
        TextBox43.Visible = True
        TextBox44.Visible = True
        TextBox45.Visible = True
        TextBox46.Visible = True
        TextBox47.Visible = True
        TextBox48.Visible = True
        TextBox49.Visible = True
        TextBox50.Visible = True
        TextBox51.Visible = True
        TextBox52.Visible = True
        TextBox53.Visible = True
        ' TextBox54 is the second-row box over column 12.
        TextBox54.Visible = True
        ' TextBox55 is labelled as the total column by every branch except the one for y = L.
        TextBox55.Visible = True

        ' fy is a String, so y minus an offset becomes its decimal digits when assigned and can be
        ' spliced straight into the filter text.
        Dim fy, siwake As String
        ' Cell values are added late-bound into these Integers. A fractional amount is rounded to
        ' the nearest integer with halves going to the even one, and a running total above
        ' 2,147,483,647 throws OverflowException.
        Dim syouhi, shuunyuuT As Integer
        ' In every branch after the first, syouhi holds income column 1, and syouhi2 to syouhi11
        ' hold columns 2 to 11 in year order. The highest one a branch uses is always the current
        ' year.
        Dim syouhi2, syouhi3, syouhi4, syouhi5, syouhi6, syouhi7, syouhi8, syouhi9, syouhi10, syouhi11 As Integer
        ' Index of the second-to-last row of 仕訳DataGridView1, the only row that receives a column
        ' 13 total.
        Dim strCount As Integer

        '現在の日付
        ' Every column year below is an offset from this calendar year, so the layout moves on by
        ' one column on the first click after a new year begins.
        Dim y As Integer = Date.Now.Year


        'データグリッド初期化処理

        '収入
        For j = 1 To 13
            収入データDataGridView1.Rows(0).Cells(j).Value = ""
        Next
        '支出
        For W = 0 To 仕訳DataGridView1.RowCount - 1
            ' Columns 1 to 13 of every category row are set to empty strings, so columns the
            ' chosen branch does not fill show blank instead of totals from an earlier click.
            For j = 1 To 13
                仕訳DataGridView1.Rows(W).Cells(j).Value = ""
            Next
        Next

        'データグリッドの色を白で初期化
        収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(11).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(11).DefaultCellStyle.BackColor = System.Drawing.Color.White
        収入データDataGridView1.Columns(12).DefaultCellStyle.BackColor = System.Drawing.Color.White
        仕訳DataGridView1.Columns(12).DefaultCellStyle.BackColor = System.Drawing.Color.White

        ' The first four characters of the licence text are read as the licence year, called L
        ' here. Text shorter than four characters throws ArgumentOutOfRangeException, and
        ' non-digits make CInt throw InvalidCastException. The branches match y = L, L + 1 and so
        ' on up to L + 8, and the last branch takes every later year. If y is before L, no branch
        ' runs and the grids stay blank and white. In the branch for y = L + n, column c holds
        ' year y - n - 2 + c, so column 1 is L - 1 and column n + 2 is the current year.
        If y = CInt(ライセンスTextBox1.Text.Substring(0, 4)) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White

            '本年度色付け
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' TextBox30 and TextBox43 head column 1 in the two heading rows. With y = L, columns 1
            ' and 2 show L - 1 and L, and column 2 is the LightGray one.
            TextBox30.Text = "～年"
            ' Example: with licence text starting 2020 and y = 2020, this branch runs and column 1
            ' covers 2019.
            TextBox43.Text = "～年"

            ' Column 2 heading. In this branch it is both the licence year and the current year.
            TextBox31.Text = y & "年"
            ' Both heading rows get the same text, for example 2020年 when y is 2020.
            TextBox44.Text = y & "年"

            ' Income for y - 1 goes to column 1. Like with a trailing % keeps rows whose 収入日 text
            ' starts with those four digits, so a row is counted only if its date text begins with
            ' the year.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' Adds cell 15 of every row the filter leaves in the income grid. With no matching
            ' row, the total stays 0.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' Each cell 15 value is added late-bound. A Nothing value adds as zero, but text
                ' that is not a number throws InvalidCastException.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' Income pass for the current year. The filter is left on this year when the method
            ' ends, so afterwards the income grid lists only current-year rows.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            shuunyuuT = 0
            ' The current-year sum goes into shuunyuuT, while syouhi still holds the column 1 sum.
            ' Both are written to the row below.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' This loop walks the rows left by the current-year filter, which can be a
                ' different number of rows than the y - 1 pass saw.
                shuunyuuT = shuunyuuT + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = shuunyuuT
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name from column 0 of this row. It goes between single quotes
                ' unchanged, so a name containing an apostrophe ends the literal early and setting
                ' the filter throws. Like with a trailing % also takes categories whose names
                ' merely start with this one.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Year y - 1, written to column 1 of this row.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for each row, so each cell holds only its own category and year.
                syouhi = 0
                ' Cell 3 of every expense row left by the filter is the amount added up.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: expense rows holding 1200 and 800 in cell 3 for this category and
                    ' year put 2000 into column 1 of the row.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Second pass over the same categories, this time for the current year, filling column
            ' 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' This method never writes column 0, so this pass reads the same category names as
                ' the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The filter is rebuilt for every row and every year, so each cell costs one
                ' refiltering of the expense table.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Without this reset, the previous row's current-year sum would carry into this
                ' one.
                syouhi = 0
                ' Each walk visits only the rows left in the expense grid by the category-and-year
                ' filter just set.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' When no row matches, the loop body never runs and the cell below gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Only this second-to-last row gets a column 13 total. A grid with fewer than two rows
            ' makes the index negative, and Rows throws.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of the total row, used to filter exactly like the category rows.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' Column 1 of this row is computed once more for y - 1 just before the total is taken,
            ' so the sum reads the value this pass wrote.
            fy = y - 1
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Starts from zero, so the column 1 value is not added onto the sum left by the
            ' previous pass.
            syouhi = 0
            ' Walks the expense rows that the y - 1 filter leaves for the total row's category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The refreshed value replaces the one the category loop wrote into this row. The
                ' data is not reloaded in between, so both sums come from the same rows.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 1) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 1. Column 1 is labelled as before, columns 2 and 3 show L and L
            ' + 1, and column 3 is highlighted.
            TextBox30.Text = "～年"
            ' Every branch gives column 1 the same fixed label; only the year headings shift.
            TextBox43.Text = "～年"

            ' Column 2 is year y - 1, which in this branch equals the licence year.
            TextBox31.Text = y - 1 & "年"
            ' Example: licence text starting 2020 and y = 2021 put 2020年 here.
            TextBox44.Text = y - 1 & "年"

            ' Current year over column 3. TextBox(29 + c) and TextBox(42 + c) head column c, so
            ' TextBox55 sits over column 13, the total column.
            TextBox32.Text = y & "年"
            ' TextBox45 shows the same year over column 3 in the second heading row, for example
            ' 2021年.
            TextBox45.Text = y & "年"
            ' This labels column 13, which only the total row fills, at the end of this branch.
            TextBox55.Text = "総合計"

            ' Income passes run oldest first: y - 2 into syouhi for column 1, y - 1 into syouhi2,
            ' and y into syouhi3.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First income walk, over rows dated y - 2; for example 2019 when y is 2021.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' Example: three rows of 300000 in cell 15 give 900000 for column 1.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' y - 1 into syouhi2 for column 2.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Second income walk, over rows dated y - 1, which is the licence year in this branch.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The current-year pass does not touch syouhi2, so it still holds this sum when
                ' the final block writes column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' Current year into syouhi3, written to column 3.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Third income walk, over rows whose 収入日 text begins with the digits of y.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' After this walk the income filter stays on the current year for the rest of the
                ' click.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3

            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Expense passes follow the same oldest-first order, each pass filling one column
                ' for every category row.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' y - 2 fills column 1.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Zeroed for each category, so column 1 holds only that category's y - 2 total.
                syouhi = 0
                ' The expense grid now lists only the rows this category-and-year filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2021 and category A, the only rows added are those whose
                    ' 支出日 starts with 2019 and whose 仕訳 starts with A.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' y - 1 fills column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category names are read again from column 0, which this method never changes.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' With y = 2021 this is 2020, the licence year in this branch.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Without this reset, column 2 would include the previous category's total.
                syouhi = 0
                ' The upper bound RowCount - 1 is evaluated once, when the loop starts, right
                ' after the filter for this category has been set.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 is the amount that every expense walk reads.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Current year fills column 3, the highlighted column.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass over column 3.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' fy takes the digits of y, for example 2021, ready to be placed into the filter
                ' text.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' A fresh total for this category's current year.
                syouhi = 0
                ' An empty filtered result skips the loop and leaves 0.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: two current-year rows of 500 and 700 give 1200 in column 3.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' The total row becomes the sum of columns 1, 2 and 3. Only columns this branch filled
            ' are added; columns 4 to 12 still hold the empty strings from the reset.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' With R rows in the category grid this is row R - 2; for example row 8 when there are
            ' 10 rows.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 2 again, refreshing column 1 of the total row before the sum.
            fy = y - 2
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so that the refreshed column 1 value is the y - 2 sum alone.
            syouhi = 0
            ' Walks the y - 2 rows of the total row's category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The loops above have put Integers into columns 2 and 3 of this row, so the
                ' late-bound sum below adds three numbers.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 2) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け、
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 2. Column c holds year y - 4 + c: column 1 is y - 3, columns 2
            ' to 4 are y - 2 to y, and column 4 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2022 select this branch, and column 1
            ' then covers 2019.
            TextBox43.Text = "～年"

            ' y - 2 is the licence year here.
            TextBox31.Text = y - 2 & "年"
            ' Example: 2020年 over column 2 when y is 2022.
            TextBox44.Text = y - 2 & "年"

            ' First-row heading for column 3, y - 1; for example 2021年.
            TextBox32.Text = y - 1 & "年"
            ' The second heading row repeats the column 3 year.
            TextBox45.Text = y - 1 & "年"

            ' Current year over column 4.
            TextBox33.Text = y & "年"
            ' Second-row heading for column 4, the current year; for example 2022年.
            TextBox46.Text = y & "年"
            ' Labels column 13, which only the total row fills.
            TextBox55.Text = "総合計"

            ' Four income passes, from y - 3 up to y, into syouhi to syouhi4. The block after the
            ' last pass writes them to columns 1 to 4.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of four income walks, over rows dated y - 3; for example 2019 when y is 2022.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here, one cell 15 value per matching row.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020 when y is 2022.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the income rows the y - 2 filter leaves.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 ends in column 2 through the final block.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 1 pass for column 3; for example 2021.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the income rows the y - 1 filter leaves.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block below.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' Current-year income, which ends in column 4.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the current-year income rows. The filter stays on this year after the branch.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' Example: one 250000 row dated in y gives 250000 for column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4

            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass, which fills column 1 for every category row.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 3 fills column 1.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset, so each category starts from 0.
                syouhi = 0
                ' Walks the y - 3 expense rows kept for this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2022, only rows whose 支出日 text begins with 2019 reach this
                    ' line.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next

            ' Second expense pass: y - 2 into column 2, for every category row.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The same column 0 names as the pass above, in the same order.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' y - 2 fills column 2.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Per-category reset for column 2.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The cell 3 amounts are added late-bound into an Integer.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next

            ' Third expense pass: y - 1 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' y - 1 fills column 3.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2022, rows whose 支出日 begins with 2021.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Last category pass: the current year into column 4, the LightGray column.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 4.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' After the final category, the expense filter holds the current year until
                    ' the refresh below replaces it.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' The total row sums columns 1 to 4. Columns 5 to 12 are left out because they still
            ' hold empty strings.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of the total row; for example row 8 of 10.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 3 refreshes column 1 of the total row.
            fy = y - 3
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset for the refreshed column 1 value.
            syouhi = 0
            ' Walks the y - 3 rows of the total row's category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The new column 1 value is then added to columns 2 to 4, which the loops above
                ' filled with Integers.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 3) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 3. Column c holds year y - 5 + c, so columns 1 to 5 cover y - 4
            ' to y and column 5 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2023 select this branch.
            TextBox43.Text = "～年"

            ' y - 3 is the licence year here.
            TextBox31.Text = y - 3 & "年"
            ' Example: 2020年 over column 2 when y is 2023.
            TextBox44.Text = y - 3 & "年"

            ' First-row heading for column 3, y - 2; for example 2021年.
            TextBox32.Text = y - 2 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 2 & "年"

            ' First-row heading for column 4, y - 1; for example 2022年.
            TextBox33.Text = y - 1 & "年"
            ' The second heading row repeats the column 4 year.
            TextBox46.Text = y - 1 & "年"

            ' Current year over column 5.
            TextBox34.Text = y & "年"
            ' Second-row heading for column 5, the current year; for example 2023年.
            TextBox47.Text = y & "年"
            ' Labels column 13, which the total row fills at the end.
            TextBox55.Text = "総合計"

            ' Five income passes, from y - 4 up to y, into syouhi to syouhi5, and on to columns 1
            ' to 5.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of five income walks, over rows dated y - 4; for example 2019 when y is 2023.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 2 pass for column 3; for example 2021.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 is written only by the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 1 pass for column 4; for example 2022.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' Current-year income, which ends in column 5.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5

            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 4 fills column 1.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 4 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2023, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Second pass: y - 3 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' y - 3 is the licence year here; for example 2020.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts only; the other columns are not read.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 2 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2023.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric cell 3 stops the whole click here with an
                    ' exception.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 1 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022 when y is 2023.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: 300, 400 and 500 in cell 3 give 1200.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Last pass: the current year into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 5, the highlighted column.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 5 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' The total row sums columns 1 to 5.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 4 refreshes column 1 of the total row before the sum.
            fy = y - 4
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset, so the refreshed value is the y - 4 sum alone.
            syouhi = 0
            ' Walks the y - 4 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' Each category pass in this branch sets the expense filter once per row. With 20
                ' rows that is 5 × 20 + 1 = 101 filter changes, counting the refresh.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 4) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 4. Column c holds year y - 6 + c, so columns 1 to 6 cover y - 5
            ' to y and column 6 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2024 select this branch.
            TextBox43.Text = "～年"

            ' y - 4 is the licence year here.
            TextBox31.Text = y - 4 & "年"
            ' Example: 2020年 over column 2 when y is 2024.
            TextBox44.Text = y - 4 & "年"

            ' First-row heading for column 3, y - 3; for example 2021年.
            TextBox32.Text = y - 3 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 3 & "年"

            ' Column 4 heading, y - 2; for example 2022年.
            TextBox33.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 2 & "年"

            ' Column 5 heading, y - 1; for example 2023年.
            TextBox34.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 1 & "年"

            ' Current year over column 6.
            TextBox35.Text = y & "年"
            ' Second-row heading for column 6, the current year; for example 2024年.
            TextBox48.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Six income passes, from y - 5 up to y, into syouhi to syouhi6, and on to columns 1
            ' to 6.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of six income walks, over rows dated y - 5; for example 2019 when y is 2024.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 3 pass for column 3; for example 2021.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 2 pass for column 4; for example 2022.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 1 pass for column 5; for example 2023.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' Current-year income, which ends in column 6.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6, the LightGray column.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6

            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 5 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 5 fills column 1.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 5 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2024, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Second pass: y - 4 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The licence year here; for example 2020.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 3 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2024.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 2 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here and stops the click.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 1 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 1000 and 2500 give 3500.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Last pass: the current year into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 6.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result goes into column 6 of the same row that supplied the category.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' The total row sums columns 1 to 6.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 5 refreshes column 1 of the total row.
            fy = y - 5
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so the refreshed column 1 value is the y - 5 sum alone.
            syouhi = 0
            ' Walks the y - 5 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The sum below adds six Integer cells, columns 1 to 6, which the passes above
                ' filled.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 5) Then
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 5. Column c holds year y - 7 + c, so columns 1 to 7 cover y - 6
            ' to y and column 7 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2025 select this branch.
            TextBox43.Text = "～年"

            ' y - 5 is the licence year here.
            TextBox31.Text = y - 5 & "年"
            ' Example: 2020年 over column 2 when y is 2025.
            TextBox44.Text = y - 5 & "年"

            ' First-row heading for column 3, y - 4; for example 2021年.
            TextBox32.Text = y - 4 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 4 & "年"

            ' Column 4 heading, y - 3; for example 2022年.
            TextBox33.Text = y - 3 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 3 & "年"

            ' Column 5 heading, y - 2; for example 2023年.
            TextBox34.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 2 & "年"

            ' Column 6 heading, y - 1; for example 2024年.
            TextBox35.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox48.Text = y - 1 & "年"

            ' Current year over column 7.
            TextBox36.Text = y & "年"
            ' Second-row heading for column 7, the current year; for example 2025年.
            TextBox49.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Seven income passes, from y - 6 up to y, into syouhi to syouhi7, and on to columns 1
            ' to 7.
            fy = y - 6
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of seven income walks, over rows dated y - 6; for example 2019 when y is 2025.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 5 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 4 pass for column 3; for example 2021.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 3 pass for column 4; for example 2022.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 2 pass for column 5; for example 2023.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' The y - 1 pass for column 6; for example 2024.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            ' Current-year income, which ends in column 7.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi7 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi7 is later written to column 7, the LightGray column.
                syouhi7 = syouhi7 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi7
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(7).Value = syouhi7
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 6 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 6 fills column 1.
                fy = y - 6
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 6 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2025, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next

            ' Second pass: y - 5 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The licence year here; for example 2020.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 5 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 4 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2025.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 3 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 2 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 600 and 900 give 1500.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Sixth pass: y - 1 into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2024.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Each addition rounds a fractional amount into the Integer total.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' Last pass: the current year into column 7.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 7.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 7.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result lands in column 7 of the row that supplied the category.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(7).Value = syouhi
            Next
            ' The total row sums columns 1 to 7.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 6 refreshes column 1 of the total row.
            fy = y - 6
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so the refreshed value is the y - 6 sum alone.
            syouhi = 0
            ' Walks the y - 6 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' With R = 20 category rows, this branch sets the expense filter 7 × 20 + 1 = 141
                ' times, counting this refresh.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value + 仕訳DataGridView1.Rows(strCount).Cells(7).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 6) Then   '7年目
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            '本年度色付け
            収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 6. Column c holds year y - 8 + c, so columns 1 to 8 cover y - 7
            ' to y and column 8 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2026 select this branch.
            TextBox43.Text = "～年"

            ' y - 6 is the licence year here.
            TextBox31.Text = y - 6 & "年"
            ' Example: 2020年 over column 2 when y is 2026.
            TextBox44.Text = y - 6 & "年"

            ' First-row heading for column 3, y - 5; for example 2021年.
            TextBox32.Text = y - 5 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 5 & "年"

            ' Column 4 heading, y - 4; for example 2022年.
            TextBox33.Text = y - 4 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 4 & "年"

            ' Column 5 heading, y - 3; for example 2023年.
            TextBox34.Text = y - 3 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 3 & "年"

            ' Column 6 heading, y - 2; for example 2024年.
            TextBox35.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox48.Text = y - 2 & "年"

            ' Column 7 heading, y - 1; for example 2025年.
            TextBox36.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox49.Text = y - 1 & "年"

            ' Current year over column 8.
            TextBox37.Text = y & "年"
            ' Second-row heading for column 8, the current year; for example 2026年.
            TextBox50.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Eight income passes, from y - 7 up to y, into syouhi to syouhi8, and on to columns 1
            ' to 8.
            fy = y - 7
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of eight income walks, over rows dated y - 7; for example 2019 when y is 2026.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 6
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 6 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 5 pass for column 3; for example 2021.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 5 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 4 pass for column 4; for example 2022.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 3 pass for column 5; for example 2023.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' The y - 2 pass for column 6; for example 2024.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            ' The y - 1 pass for column 7; for example 2025.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi7 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi7 is later written to column 7.
                syouhi7 = syouhi7 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi7
            ' Current-year income, which ends in column 8.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi8 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi8 is later written to column 8, the LightGray column.
                syouhi8 = syouhi8 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi8
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(7).Value = syouhi7
            収入データDataGridView1.Rows(0).Cells(8).Value = syouhi8
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 7 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 7 fills column 1.
                fy = y - 7
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 7 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2026, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next

            ' Second pass: y - 6 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The licence year here; for example 2020.
                fy = y - 6
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 6 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 5 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 5 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2026.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 5 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 4 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 3 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 150 and 350 give 500.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Sixth pass: y - 2 into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2024.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Each addition rounds a fractional amount into the Integer total.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' Seventh pass: y - 1 into column 7.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2025.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 7.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 7 of this category's row.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(7).Value = syouhi
            Next
            ' Last pass: the current year into column 8.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 8.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 8.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result lands in the LightGray column 8.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(8).Value = syouhi
            Next
            ' The total row sums columns 1 to 8.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 7 refreshes column 1 of the total row.
            fy = y - 7
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so the refreshed value is the y - 7 sum alone.
            syouhi = 0
            ' Walks the y - 7 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The sum below adds eight Integer cells, columns 1 to 8.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value + 仕訳DataGridView1.Rows(strCount).Cells(7).Value + 仕訳DataGridView1.Rows(strCount).Cells(8).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 7) Then  '8年目
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White

            '本年度色付け
            収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 7. Column c holds year y - 9 + c, so columns 1 to 9 cover y - 8
            ' to y and column 9 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2027 select this branch.
            TextBox43.Text = "～年"

            ' y - 7 is the licence year here.
            TextBox31.Text = y - 7 & "年"
            ' Example: 2020年 over column 2 when y is 2027.
            TextBox44.Text = y - 7 & "年"

            ' First-row heading for column 3, y - 6; for example 2021年.
            TextBox32.Text = y - 6 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 6 & "年"

            ' Column 4 heading, y - 5; for example 2022年.
            TextBox33.Text = y - 5 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 5 & "年"

            ' Column 5 heading, y - 4; for example 2023年.
            TextBox34.Text = y - 4 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 4 & "年"

            ' Column 6 heading, y - 3; for example 2024年.
            TextBox35.Text = y - 3 & "年"
            ' The second heading row repeats it.
            TextBox48.Text = y - 3 & "年"

            ' Column 7 heading, y - 2; for example 2025年.
            TextBox36.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox49.Text = y - 2 & "年"

            ' Column 8 heading, y - 1; for example 2026年.
            TextBox37.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox50.Text = y - 1 & "年"

            ' Current year over column 9.
            TextBox38.Text = y & "年"
            ' Second-row heading for column 9, the current year; for example 2027年.
            TextBox51.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Nine income passes, from y - 8 up to y, into syouhi to syouhi9, and on to columns 1
            ' to 9.
            fy = y - 8
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of nine income walks, over rows dated y - 8; for example 2019 when y is 2027.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 7
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 7 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 6 pass for column 3; for example 2021.
            fy = y - 6
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 6 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 5 pass for column 4; for example 2022.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 5 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 4 pass for column 5; for example 2023.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' The y - 3 pass for column 6; for example 2024.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            ' The y - 2 pass for column 7; for example 2025.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi7 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi7 is later written to column 7.
                syouhi7 = syouhi7 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi7
            ' The y - 1 pass for column 8; for example 2026.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi8 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi8 is later written to column 8.
                syouhi8 = syouhi8 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi8
            ' Current-year income, which ends in column 9.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi9 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi9 is later written to column 9, the LightGray column.
                syouhi9 = syouhi9 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi9
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(7).Value = syouhi7
            収入データDataGridView1.Rows(0).Cells(8).Value = syouhi8
            収入データDataGridView1.Rows(0).Cells(9).Value = syouhi9
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 8 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 8 fills column 1.
                fy = y - 8
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 8 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2027, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next

            ' Second pass: y - 7 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The licence year here; for example 2020.
                fy = y - 7
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 7 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 6 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 6 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2027.
                fy = y - 6
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 6 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 5 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 5 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 5 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 4 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 2000 and 3000 give 5000.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Sixth pass: y - 3 into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2024.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Each addition rounds a fractional amount into the Integer total.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' Seventh pass: y - 2 into column 7.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2025.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 7.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 7 of this category's row.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(7).Value = syouhi
            Next
            ' Eighth pass: y - 1 into column 8.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2026.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 8.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 8.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(8).Value = syouhi
            Next
            ' Last pass: the current year into column 9.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 9.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 9.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result lands in the LightGray column 9.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(9).Value = syouhi
            Next
            ' The total row sums columns 1 to 9.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 8 refreshes column 1 of the total row.
            fy = y - 8
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so the refreshed value is the y - 8 sum alone.
            syouhi = 0
            ' Walks the y - 8 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' With R = 20 category rows, this branch sets the expense filter 9 × 20 + 1 = 181
                ' times.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value + 仕訳DataGridView1.Rows(strCount).Cells(7).Value + 仕訳DataGridView1.Rows(strCount).Cells(8).Value + 仕訳DataGridView1.Rows(strCount).Cells(9).Value
        ElseIf y = CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 8) Then   '9年目
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White

            '本年度色付け
            収入データDataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Headings for y = L + 8, the last branch tied to the licence year. Column c holds
            ' year y - 10 + c, so columns 1 to 10 cover y - 9 to y and column 10 is LightGray.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2028 select this branch.
            TextBox43.Text = "～年"

            ' y - 8 is the licence year here.
            TextBox31.Text = y - 8 & "年"
            ' Example: 2020年 over column 2 when y is 2028.
            TextBox44.Text = y - 8 & "年"

            ' First-row heading for column 3, y - 7; for example 2021年.
            TextBox32.Text = y - 7 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 7 & "年"

            ' Column 4 heading, y - 6; for example 2022年.
            TextBox33.Text = y - 6 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 6 & "年"

            ' Column 5 heading, y - 5; for example 2023年.
            TextBox34.Text = y - 5 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 5 & "年"

            ' Column 6 heading, y - 4; for example 2024年.
            TextBox35.Text = y - 4 & "年"
            ' The second heading row repeats it.
            TextBox48.Text = y - 4 & "年"

            ' Column 7 heading, y - 3; for example 2025年.
            TextBox36.Text = y - 3 & "年"
            ' The second heading row repeats it.
            TextBox49.Text = y - 3 & "年"

            ' Column 8 heading, y - 2; for example 2026年.
            TextBox37.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox50.Text = y - 2 & "年"

            ' Column 9 heading, y - 1; for example 2027年.
            TextBox38.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox51.Text = y - 1 & "年"

            ' Current year over column 10.
            TextBox39.Text = y & "年"
            ' Second-row heading for column 10, the current year; for example 2028年.
            TextBox52.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Ten income passes, from y - 9 up to y, into syouhi to syouhi10, and on to columns 1
            ' to 10.
            fy = y - 9
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of ten income walks, over rows dated y - 9; for example 2019 when y is 2028.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The licence year in this branch; for example 2020.
            fy = y - 8
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 8 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 7 pass for column 3; for example 2021.
            fy = y - 7
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 7 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 6 pass for column 4; for example 2022.
            fy = y - 6
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 6 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 5 pass for column 5; for example 2023.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 5 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' The y - 4 pass for column 6; for example 2024.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            ' The y - 3 pass for column 7; for example 2025.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi7 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi7 is later written to column 7.
                syouhi7 = syouhi7 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi7
            ' The y - 2 pass for column 8; for example 2026.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi8 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi8 is later written to column 8.
                syouhi8 = syouhi8 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi8
            ' The y - 1 pass for column 9; for example 2027.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi9 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi9 is later written to column 9.
                syouhi9 = syouhi9 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi9
            ' Current-year income, which ends in column 10.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi10 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi10 is later written to column 10, the LightGray column.
                syouhi10 = syouhi10 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi10
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(7).Value = syouhi7
            収入データDataGridView1.Rows(0).Cells(8).Value = syouhi8
            収入データDataGridView1.Rows(0).Cells(9).Value = syouhi9
            収入データDataGridView1.Rows(0).Cells(10).Value = syouhi10
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 9 pass over column 1.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 9 fills column 1.
                fy = y - 9
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category.
                syouhi = 0
                ' Walks the expense rows the y - 9 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: with y = 2028, rows whose 支出日 begins with 2019.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Second pass: y - 8 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' The licence year here; for example 2020.
                fy = y - 8
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 8 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 7 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 7 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2028.
                fy = y - 7
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 7 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 6 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 6 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 6
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 6 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 5 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 5 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 5 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 700 and 1300 give 2000.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Sixth pass: y - 4 into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2024.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Each addition rounds a fractional amount into the Integer total.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' Seventh pass: y - 3 into column 7.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2025.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 7.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 7 of this category's row.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(7).Value = syouhi
            Next
            ' Eighth pass: y - 2 into column 8.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2026.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 8.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 8.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(8).Value = syouhi
            Next
            ' Ninth pass: y - 1 into column 9.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2027.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 9.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 9.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(9).Value = syouhi
            Next
            ' Last pass: the current year into column 10.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the current-year pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 10.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 10.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result lands in the LightGray column 10.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(10).Value = syouhi
            Next
            ' The total row sums columns 1 to 10.
            strCount = 仕訳DataGridView1.RowCount - 2
            ' Category name of row R - 2, the row that gets the total.
            siwake = 仕訳DataGridView1.Rows(strCount).Cells(0).Value
            ' y - 9 refreshes column 1 of the total row.
            fy = y - 9
            支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
            ' Reset so the refreshed value is the y - 9 sum alone.
            syouhi = 0
            ' Walks the y - 9 rows of that category.
            For W = 0 To 支出データDataGridView.RowCount - 1
                ' The sum below adds ten Integer cells, columns 1 to 10, which the passes above
                ' filled.
                syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
            Next
            仕訳DataGridView1.Rows(strCount).Cells(1).Value = syouhi
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value + 仕訳DataGridView1.Rows(strCount).Cells(7).Value + 仕訳DataGridView1.Rows(strCount).Cells(8).Value + 仕訳DataGridView1.Rows(strCount).Cells(9).Value + 仕訳DataGridView1.Rows(strCount).Cells(10).Value
        ElseIf y >= CInt(CDbl(ライセンスTextBox1.Text.Substring(0, 4)) + 9) Then '10年目以降
            '白に設定
            収入データDataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(1).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(2).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(3).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(4).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(5).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(6).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(7).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(8).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(9).DefaultCellStyle.BackColor = System.Drawing.Color.White
            収入データDataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.White
            仕訳DataGridView1.Columns(10).DefaultCellStyle.BackColor = System.Drawing.Color.White

            '本年度色付け
            収入データDataGridView1.Columns(11).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
            仕訳DataGridView1.Columns(11).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray

            ' Any year from L + 9 on uses this fixed layout. Column c holds year y - 11 + c, so
            ' columns 1 to 11 cover y - 10 to y and column 11 is LightGray. L no longer affects
            ' which years are shown.
            TextBox30.Text = "～年"
            ' Example: licence text starting 2020 and y = 2030 select this branch, because 2030 is
            ' at least 2029.
            TextBox43.Text = "～年"

            ' Column 2 is y - 9, which is later than the licence year once y passes L + 9.
            TextBox31.Text = y - 9 & "年"
            ' Example: 2021年 over column 2 when y is 2030. With y = 2029 it would be 2020, the
            ' licence year.
            TextBox44.Text = y - 9 & "年"

            ' First-row heading for column 3, y - 8; for example 2022年.
            TextBox32.Text = y - 8 & "年"
            ' The same year in the second heading row.
            TextBox45.Text = y - 8 & "年"

            ' Column 4 heading, y - 7; for example 2023年.
            TextBox33.Text = y - 7 & "年"
            ' The second heading row repeats it.
            TextBox46.Text = y - 7 & "年"

            ' Column 5 heading, y - 6; for example 2024年.
            TextBox34.Text = y - 6 & "年"
            ' The second heading row repeats it.
            TextBox47.Text = y - 6 & "年"

            ' Column 6 heading, y - 5; for example 2025年.
            TextBox35.Text = y - 5 & "年"
            ' The second heading row repeats it.
            TextBox48.Text = y - 5 & "年"

            ' Column 7 heading, y - 4; for example 2026年.
            TextBox36.Text = y - 4 & "年"
            ' The second heading row repeats it.
            TextBox49.Text = y - 4 & "年"

            ' Column 8 heading, y - 3; for example 2027年.
            TextBox37.Text = y - 3 & "年"
            ' The second heading row repeats it.
            TextBox50.Text = y - 3 & "年"

            ' Column 9 heading, y - 2; for example 2028年.
            TextBox38.Text = y - 2 & "年"
            ' The second heading row repeats it.
            TextBox51.Text = y - 2 & "年"

            ' Column 10 heading, y - 1; for example 2029年.
            TextBox39.Text = y - 1 & "年"
            ' The second heading row repeats it.
            TextBox52.Text = y - 1 & "年"

            ' Current year over column 11. TextBox41, TextBox42 and TextBox54 are not written by
            ' any branch.
            TextBox40.Text = y & "年"
            ' Second-row heading for column 11, the current year; for example 2030年.
            TextBox53.Text = y & "年"
            ' Labels column 13.
            TextBox55.Text = "総合計"

            ' Eleven income passes, from y - 10 up to y, into syouhi to syouhi11, and on to
            ' columns 1 to 11.
            fy = y - 10
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi = 0
            ' First of eleven income walks, over rows dated y - 10; for example 2020 when y is
            ' 2030. Income column 1 keeps this single year, unlike expense column 1 below.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' The column 1 amount builds up here.
                syouhi = syouhi + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            ' The y - 9 pass for column 2; for example 2021.
            fy = y - 9
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi2 = 0
            ' Walks the y - 9 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi2 is later written to column 2.
                syouhi2 = syouhi2 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi2
            ' The y - 8 pass for column 3; for example 2022.
            fy = y - 8
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi3 = 0
            ' Walks the y - 8 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi3 reaches a cell only in the final block.
                syouhi3 = syouhi3 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            ' The y - 7 pass for column 4; for example 2023.
            fy = y - 7
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi4 = 0
            ' Walks the y - 7 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi4 is later written to column 4.
                syouhi4 = syouhi4 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi4
            ' The y - 6 pass for column 5; for example 2024.
            fy = y - 6
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi5 = 0
            ' Walks the y - 6 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi5 is later written to column 5.
                syouhi5 = syouhi5 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi5
            ' The y - 5 pass for column 6; for example 2025.
            fy = y - 5
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi6 = 0
            ' Walks the y - 5 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi6 is later written to column 6.
                syouhi6 = syouhi6 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi6
            ' The y - 4 pass for column 7; for example 2026.
            fy = y - 4
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi7 = 0
            ' Walks the y - 4 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi7 is later written to column 7.
                syouhi7 = syouhi7 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi7
            ' The y - 3 pass for column 8; for example 2027.
            fy = y - 3
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi8 = 0
            ' Walks the y - 3 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi8 is later written to column 8.
                syouhi8 = syouhi8 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi8
            ' The y - 2 pass for column 9; for example 2028.
            fy = y - 2
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi9 = 0
            ' Walks the y - 2 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi9 is later written to column 9.
                syouhi9 = syouhi9 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi9
            ' The y - 1 pass for column 10; for example 2029.
            fy = y - 1
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi10 = 0
            ' Walks the y - 1 income rows.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi10 is later written to column 10.
                syouhi10 = syouhi10 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi10
            ' Current-year income, which ends in column 11.
            fy = y
            収入データBindingSource.Filter = "収入日 Like '" & fy & "%'"

            '収入データ
            syouhi11 = 0
            ' Walks the current-year income rows. The filter stays on this year afterwards.
            For W = 0 To 収入データDataGridView1.RowCount - 1
                ' syouhi11 is later written to column 11, the LightGray column.
                syouhi11 = syouhi11 + 収入データDataGridView1.Rows(W).Cells(15).Value
            Next
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi11
            収入データDataGridView1.Rows(0).Cells(0).Value = "収入"
            収入データDataGridView1.Rows(0).Cells(1).Value = syouhi
            収入データDataGridView1.Rows(0).Cells(2).Value = syouhi2
            収入データDataGridView1.Rows(0).Cells(3).Value = syouhi3
            収入データDataGridView1.Rows(0).Cells(4).Value = syouhi4
            収入データDataGridView1.Rows(0).Cells(5).Value = syouhi5
            収入データDataGridView1.Rows(0).Cells(6).Value = syouhi6
            収入データDataGridView1.Rows(0).Cells(7).Value = syouhi7
            収入データDataGridView1.Rows(0).Cells(8).Value = syouhi8
            収入データDataGridView1.Rows(0).Cells(9).Value = syouhi9
            収入データDataGridView1.Rows(0).Cells(10).Value = syouhi10
            収入データDataGridView1.Rows(0).Cells(11).Value = syouhi11
            '支出データ
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' With R category rows, this branch sets the expense filter 11 × R times here,
                ' plus R more times in the pass after the current year. With 20 rows that is 240
                ' refilterings of the whole 支出データ table.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Expense for y - 10 fills column 1.
                fy = y - 10
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset per category for the y - 10 sum.
                syouhi = 0
                ' Walks the expense rows the y - 10 filter keeps.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The column 1 value this pass writes is replaced by the cumulative pass at
                    ' the end of this branch.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Second pass: y - 9 into column 2.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' The category name is read again from column 0.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2021 when y is 2030.
                fy = y - 9
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 2.
                syouhi = 0
                ' Walks the y - 9 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Cell 3 amounts, added late-bound.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(2).Value = syouhi
            Next
            ' Third pass: y - 8 into column 3.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 8 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2022.
                fy = y - 8
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 3.
                syouhi = 0
                ' Walks the y - 8 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' With no match, column 3 of this row gets 0.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(3).Value = syouhi
            Next
            ' Fourth pass: y - 7 into column 4.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 7 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2023.
                fy = y - 7
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 4.
                syouhi = 0
                ' Walks the y - 7 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' A matching row with a non-numeric amount throws here.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(4).Value = syouhi
            Next
            ' Fifth pass: y - 6 into column 5.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 6 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2024.
                fy = y - 6
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 5.
                syouhi = 0
                ' Walks the y - 6 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Example: amounts 450 and 550 give 1000.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(5).Value = syouhi
            Next
            ' Sixth pass: y - 5 into column 6.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 5 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2025.
                fy = y - 5
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 6.
                syouhi = 0
                ' Walks the y - 5 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' Each addition rounds a fractional amount into the Integer total.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(6).Value = syouhi
            Next
            ' Seventh pass: y - 4 into column 7.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 4 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2026.
                fy = y - 4
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 7.
                syouhi = 0
                ' Walks the y - 4 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 7 of this category's row.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(7).Value = syouhi
            Next
            ' Eighth pass: y - 3 into column 8.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 3 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2027.
                fy = y - 3
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 8.
                syouhi = 0
                ' Walks the y - 3 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 8.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(8).Value = syouhi
            Next
            ' Ninth pass: y - 2 into column 9.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 2 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2028.
                fy = y - 2
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 9.
                syouhi = 0
                ' Walks the y - 2 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 9.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(9).Value = syouhi
            Next
            ' Tenth pass: y - 1 into column 10.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the y - 1 pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' For example 2029.
                fy = y - 1
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 10.
                syouhi = 0
                ' Walks the y - 1 rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The sum goes to column 10.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(10).Value = syouhi
            Next
            ' Current-year pass into column 11.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Current year fills column 11, the highlighted column.
                fy = y
                支出データBindingSource.Filter = "支出日 Like '" & fy & "%' And 仕訳 Like '" & siwake & "%'"
                ' Reset for column 11.
                syouhi = 0
                ' Walks the current-year rows of this category.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The result lands in the LightGray column 11.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(11).Value = syouhi
            Next
            ' This extra pass runs over every category row, the total row included. That is why
            ' this branch has no separate refresh of the total row before its sum.
            For i = 0 To 仕訳DataGridView1.RowCount - 1
                ' Category name for the cumulative pass.
                siwake = 仕訳DataGridView1.Rows(i).Cells(0).Value
                ' Every year up to y - 10: the dates before year y - 9.
                fy = y - 9
                支出データBindingSource.Filter = "支出日 < '" & fy & "' And 仕訳 Like '" & siwake & "%'"
                ' The filter uses < rather than Like. When 支出日 holds text, with y = 2030 a date
                ' beginning 2020 sorts before '2021' and is counted, while one beginning 2021 is
                ' not.
                syouhi = 0
                ' Walks every earlier-dated row of this category, not just one year.
                For W = 0 To 支出データDataGridView.RowCount - 1
                    ' The cumulative sum overwrites column 1, so expense column 1 differs from
                    ' income column 1, which keeps only y - 10.
                    syouhi = syouhi + 支出データDataGridView.Rows(W).Cells(3).Value
                Next
                仕訳DataGridView1.Rows(i).Cells(1).Value = syouhi
            Next
            ' Column 13 of this row gets the sum of columns 1 to 11, the widest span any branch
            ' uses. Column 12 is never filled by any branch, so the reset leaves it blank.
            strCount = 仕訳DataGridView1.RowCount - 2
            '計
            仕訳DataGridView1.Rows(strCount).Cells(13).Value = 仕訳DataGridView1.Rows(strCount).Cells(1).Value + 仕訳DataGridView1.Rows(strCount).Cells(2).Value + 仕訳DataGridView1.Rows(strCount).Cells(3).Value + 仕訳DataGridView1.Rows(strCount).Cells(4).Value + 仕訳DataGridView1.Rows(strCount).Cells(5).Value + 仕訳DataGridView1.Rows(strCount).Cells(6).Value + 仕訳DataGridView1.Rows(strCount).Cells(7).Value + 仕訳DataGridView1.Rows(strCount).Cells(8).Value + 仕訳DataGridView1.Rows(strCount).Cells(9).Value + 仕訳DataGridView1.Rows(strCount).Cells(10).Value + 仕訳DataGridView1.Rows(strCount).Cells(11).Value
        End If
    End Sub

End Class
