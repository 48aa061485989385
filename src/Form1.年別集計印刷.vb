' Prints a yearly expense summary for PrintDocument4, drawing one page on each call. It reads a
' start year from the first four characters of ライセンスTextBox1 and compares the clock year with it.
' That picks one of nine layouts, each with one more year column, running from the year before the
' start year up to the current year. Every page redraws the title, the year headings, row 0 of
' 収入データDataGridView1 and two rules. It then lists 仕訳DataGridView1 rows from the form field rnum,
' at most 28 per page, and sets HasMorePages when rows remain. rnum and CurrentPage carry over
' between calls and are never reset here.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' PrintDocument4 raises this once per page and calls it again only while e.HasMorePages is
    ''' left True. No local survives between pages, so the position in the journal grid and the page
    ''' number are kept only in the form fields rnum and CurrentPage. Every layout below draws the
    ''' same fixed parts first and then continues the journal list from rnum.
    ''' </summary>
    Private Sub PrintDocument4_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument4.PrintPage
        ' The font sizes are in points, made into the millimetre units that the page is drawn in.
        Dim Font12 As Font = 印刷Font(12) 'フォント

        ' Font10 is used for the year headings and the page number. Font8 is used for the
        ' description text and all amounts. Font12 is used only for the page title.
        Dim Font10 As Font = 印刷Font(10) 'フォント
        Dim Font8 As Font = 印刷Font(8) 'フォント
        ' myGraph and e.Graphics are the same page Graphics. So the millimetre unit set just below
        ' also applies to the page number, which is drawn later through e.Graphics.
        Dim myGraph As Graphics = e.Graphics
        'ペンを作成する 
        Dim SPen As New Pen(Color.Black, 0.3)  '線の太さ

        ' From here on every x/y coordinate and the pen widths are in millimetres. This includes
        ' the 0.3 width of SPen, even though the pen was created before this line, because pen
        ' width is applied in world units when the line is drawn.
        ミリ単位にする(myGraph)
        ' head holds the texts of the heading row. Only indexes 0 to 10, 14 and 15 are given
        ' values. Indexes 1 to 10 are consecutive year labels, and each layout draws a leading run
        ' of them.
        Dim head(20) As String '項目
        ' head(0) heads the description column, drawn at x=30 like the descriptions under it.
        head(0) = "仕訳"
        ' The first four characters of ライセンスTextBox1 are treated as the start year. "Text minus
        ' number" makes VB convert the text to a number, and the CInt result is stored back in
        ' head as text. Example: text starting "2020" gives head(1)="2019", head(2)="2020" and so
        ' on up to head(10)="2028". Text shorter than four characters makes Substring throw
        ' ArgumentOutOfRangeException. Non-numeric characters make the conversion throw
        ' InvalidCastException. Either way the page fails before any text is drawn.
        head(1) = CInt(ライセンスTextBox1.Text.Substring(0, 4) - 1)
        ' head(2) is the start year itself. It is the second year heading, and every layout shows
        ' it.
        head(2) = CInt(ライセンスTextBox1.Text.Substring(0, 4))
        ' head(3) to head(10) appear only in the layouts for later clock years. Example: head(3)
        ' is first drawn when the clock year is one past the start year.
        head(3) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 1)
        head(4) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 2)
        head(5) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 3)
        head(6) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 4)
        head(7) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 5)
        head(8) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 6)
        head(9) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 7)
        head(10) = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 8)
        ' head(14) is a section label drawn at (30,75), between the income row at y=60 and the
        ' first journal row at y=85. head(15) is the page title.
        head(14) = "支出"
        head(15) = "年次集計"

        ' These four drawing calls come before the year test. So every page gets the label, the
        ' title and the two rules, including a page whose clock year matches no layout.
        myGraph.DrawString(head(14), Font8, Brushes.Black, 30, 75)
        myGraph.DrawString(head(15), Font12, Brushes.Black, 120, 35)
        ' Two rules span x=30 to 198 mm. The one at y=55 sits below the year headings drawn at
        ' y=50, and the one at y=70 sits below the income row drawn at y=60.
        myGraph.DrawLine(SPen, 30, 55, 198, 55)
        myGraph.DrawLine(SPen, 30, 70, 198, 70)

        ' nendo is read from the clock each time a page is drawn, not once per print job. Every
        ' branch test compares it with the same start year that was parsed for head.
        Dim nendo As Integer = DateTime.Now.Year
        ' This layout is used when the clock year equals the start year, and it shows two year
        ' columns: the previous year and the start year. If nendo is before the start year or more
        ' than eight years after it, no branch matches. In that case the page keeps only the
        ' title, label and rules, with no rows and no page number. HasMorePages also stays unset,
        ' so the job ends after that page.
        If nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4)) Then

            ' Headings sit at y=50. The description label is at x=30, and the year labels are at
            ' x=54 and 67, 13 mm apart, like the amount anchors 62 and 75 used below.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)

            Dim tekiyou1 As String

            Dim hidari0 As Integer
            Dim hidari1 As Integer
            Dim hidari12 As Decimal
            Dim koumoku1 As String
            Dim hidari10 As Decimal

            ' Row 0 of 収入データDataGridView1 is the single income line: cell 0 is its text and cells
            ' 1 and 2 are its amounts. Rows.Item(0) throws ArgumentOutOfRangeException if that
            ' grid has no rows. Putting a cell Value into an Integer uses VB conversion rules. A
            ' Value of Nothing becomes 0, fractions are rounded, DBNull or non-numeric text throws
            ' InvalidCastException, and numbers outside the Integer range throw OverflowException.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari0 = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            hidari1 = 収入データDataGridView1.Rows.Item(0).Cells(2).Value

            ' "#,##0" writes the whole number with group separators and no decimals, so 1234567
            ' becomes "1,234,567" and 0 becomes "0".
            koumoku1 = hidari0.ToString("#,##0")
            ' The x of an amount is its column anchor, minus 1 mm per character of the formatted
            ' text, minus 0.425 mm per character once commas are removed. So longer numbers start
            ' further left and their right ends stay near the anchor. Replace here works on the
            ' plain Integer, whose text has no separators, so it counts the same characters as
            ' stripping the formatted text would. Example: 1234567 gives 62 - 9 - 7*0.425 =
            ' 50.025. Zero gives 62 - 1 - 0.425 = 60.575. The Double result is narrowed into the
            ' Decimal variable.
            hidari10 = 62 - Len(koumoku1) - Len(Replace(hidari0, ",", "")) * 0.425

            ' The second amount column uses anchor 75, 13 mm to the right of the first. Example:
            ' 50000 formats to "50,000" (6 characters, 5 without the comma), giving 75 - 6 - 2.125
            ' = 66.875.
            Dim koumoku22 As String = hidari1.ToString("#,##0")
            hidari12 = 75 - Len(koumoku22) - Len(Replace(hidari1, ",", "")) * 0.425

            ' The income text and both amounts share y=60, the band between the two rules.
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari10, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari12, 60)

            ' The first journal row starts at y=85, 10 mm below the 支出 label. Each row's y is top
            ' + GyoCount*height, with height taken from 印刷行間() as a whole number of millimetres.
            ' With a height of 6, the 28th row (GyoCount 27) lands at 85 + 162 = 247.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            ' A page takes at most 28 journal rows. GyoCount restarts at 0 on every call, while
            ' rnum carries on from the previous page.
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' rnum is a form field that this handler advances but never resets. The first page
            ' therefore starts at whatever index it holds when printing begins, and each later
            ' page starts at the row after the last one drawn. The loop ends as soon as rnum
            ' equals RowCount, so when rnum already equals RowCount no journal row is drawn.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                ' The page-full test runs only after the Until test has passed, so HasMorePages is
                ' set only when another row really exists. Example: with 28 rows left, all 28 are
                ' drawn, rnum reaches RowCount and the job ends. With 29 left, the 29th pass finds
                ' GyoCount=28, asks for another page, and that row is drawn first on the next
                ' page.
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    ' HasMorePages makes PrintDocument4 call this handler again for the next page.
                    ' When the loop ends by reaching RowCount it is left unset, which ends the
                    ' job.
                    e.HasMorePages = True
                    Exit Do
                End If

                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer

                Dim hidari As Decimal
                Dim koumoku2 As String
                Dim hidari2 As Decimal

                ' Each journal row gives a description in cell 0 and amounts in cells 1 and 2, one
                ' per year column. The cells follow the same Integer conversion rules as the
                ' income row.
                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value

                ' Here the commas are stripped from the formatted text itself. The result matches
                ' the income row, so journal amounts line up under the income amounts.
                koumoku2 = kari.ToString("#,##0")
                ' Example: kari = 980 formats to "980", giving 62 - 3 - 3*0.425 = 57.725. A
                ' four-digit 1,500 gives 62 - 5 - 1.7 = 55.3, starting further left.
                hidari = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                Dim koumoku23 As String = kashi.ToString("#,##0")
                hidari2 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                ' All items of one journal row share y = top + GyoCount*height. The description
                ' stays at x=30 whatever the number of columns.
                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari2, top + GyoCount * height)

                ' rnum moves past the row just drawn before the next page-full test. So when the
                ' page fills, the next call starts with the first row not yet printed.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' CurrentPage is a form field raised once per call that reaches this point and drawn
            ' top right as "PAGE n". It is not reset here, so numbering continues from the value
            ' it held when printing began.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 1) Then

            ' The clock year is one past the start year, so there are three year columns with
            ' headings at x=54, 67 and 80. Example: text starting "2020" and clock year 2021 give
            ' headings 2019, 2020 and 2021.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim koumoku1 As String
            Dim hidari4 As Decimal
            Dim koumoku22 As String
            Dim hidari5 As Decimal
            Dim koumoku3 As String
            Dim hidari6 As Decimal
            ' The income row now supplies cells 0 to 3. hidari, naka and migi hold the three
            ' amounts, left to right.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value

            ' Reading Cells(3) needs at least four columns in 収入データDataGridView1. Otherwise it
            ' throws ArgumentOutOfRangeException.
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value

            koumoku1 = hidari.ToString("#,##0")
            ' The first two anchors stay at 62 and 75, the same as in the two-column layout. Only
            ' the added column is new.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425

            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425

            koumoku3 = migi.ToString("#,##0")
            ' The third column uses anchor 88. Example: 12345 formats to "12,345", giving 88 - 6 -
            ' 5*0.425 = 79.875.
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425

            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)



            ' Paging works exactly as in the first layout: up to 28 rows from y=85, continuing
            ' from the shared rnum.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' The loop ends when rnum reaches RowCount, or earlier with HasMorePages set once 28
            ' rows are on the page.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True

                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim hidari7 As Decimal
                Dim koumoku2 As String
                Dim hidari8 As Decimal
                Dim koumoku23 As String
                Dim hidari9 As Decimal
                Dim koumoku234 As String

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                ' Cell 3 of each journal row fills the third year column, so 仕訳DataGridView1 also
                ' needs at least four columns here.
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value


                koumoku2 = kari.ToString("#,##0")
                hidari7 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari8 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")
                ' A negative amount keeps its minus sign in both counts. Example: -500 gives
                ' "-500", so 88 - 4 - 4*0.425 = 82.3.
                hidari9 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari7, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari8, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari9, top + GyoCount * height)

                ' rnum advances for every row drawn, whichever layout is active, so a layout
                ' change between pages still continues from the next unprinted row.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' The page number is drawn only inside a matching layout, so a page with no matching
            ' year shows none.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 2) Then

            ' The clock year is two past the start year, so there are four year columns. head(4)
            ' is added at x=93, 13 mm after head(3).
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim koumoku1 As String
            Dim hidari4 As Decimal
            Dim koumoku22 As String
            Dim hidari5 As Decimal
            Dim koumoku3 As String
            Dim hidari6 As Decimal
            Dim koumoku34 As String
            Dim hidari11 As Decimal

            ' Income cells 0 to 4 are read. migi1 is the fourth amount, so the income grid needs
            ' at least five columns.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            koumoku1 = hidari.ToString("#,##0")
            ' The first three amounts keep anchors 62, 75 and 88, as in the earlier layouts.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            ' The fourth column uses anchor 101. Example: 100 gives "100" and 101 - 3 - 1.275 =
            ' 96.725. The number 1,000 gives 101 - 5 - 1.7 = 94.3.
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            ' The fifth text drawn at y=60 is the fourth amount.
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)


            ' Same per-page limits: 28 rows starting at y=85, with the spacing from 印刷行間().
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                ' On a full page the current row is left for the next call and HasMorePages asks
                ' for it.
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim hidari13 As Decimal
                Dim koumoku2 As String
                Dim hidari14 As Decimal
                Dim koumoku23 As String
                Dim hidari15 As Decimal
                Dim koumoku234 As String
                Dim hidari16 As Decimal
                Dim koumoku2345 As String

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value

                ' gen1 is read from cell 4, so 仕訳DataGridView1 must have at least five columns in
                ' this layout.
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value


                koumoku2 = kari.ToString("#,##0")
                hidari13 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari14 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")
                hidari15 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                ' The fourth journal amount is placed with the same anchor 101 as the income
                ' amount above it.
                hidari16 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425


                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari13, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari14, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari15, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari16, top + GyoCount * height)

                ' The description and four amounts are drawn for this row before rnum and GyoCount
                ' move on.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' CurrentPage is raised once per page that reaches the end of this layout.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 3) Then

            ' The clock year is three past the start year, so there are five year columns. head(5)
            ' sits at x=105, 12 mm after head(4), while the amount anchors keep their 13 mm step.
            ' Example: start 2020 and clock year 2023 give headings 2019 to 2023.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)

            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer


            Dim hidari4 As Decimal
            Dim hidari5 As Decimal
            Dim hidari6 As Decimal
            Dim hidari11 As Decimal
            Dim hidari12 As Decimal
            Dim koumoku1 As String
            Dim koumoku22 As String
            Dim koumoku3 As String
            Dim koumoku34 As String
            Dim koumoku345 As String
            ' Income cells 0 to 5 are read, so the income grid needs six columns. migi2 is the
            ' fifth amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            koumoku1 = hidari.ToString("#,##0")
            ' The first four amounts use the same anchors as before: 62, 75, 88 and 101.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            ' The fifth column uses anchor 114. Example: 2500000 formats to "2,500,000" (9
            ' characters, 7 without commas), giving 114 - 9 - 2.975 = 102.025.
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)

            ' The journal section restarts at y=85 with GyoCount 0 on every page. Only rnum keeps
            ' the position.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                ' The row limit is checked before any cell of the next row is read, so a page
                ' never holds more than 28 journal rows.
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer
                Dim koumoku2 As String
                Dim koumoku23 As String
                Dim koumoku234 As String
                Dim koumoku2345 As String
                Dim koumoku23456 As String

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                ' gen2 comes from cell 5, the fifth year column. 仕訳DataGridView1 needs six columns
                ' here.
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value

                Dim hidari7 As Decimal
                Dim hidari8 As Decimal
                Dim hidari9 As Decimal
                Dim hidari10 As Decimal
                Dim hidari17 As Decimal

                koumoku2 = kari.ToString("#,##0")
                hidari7 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari8 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")

                hidari9 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                hidari10 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425
                koumoku23456 = gen2.ToString("#,##0")
                ' The fifth journal amount shares anchor 114 with the income amount, so the two
                ' line up.
                hidari17 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425

                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari7, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari8, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari9, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari10, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari17, top + GyoCount * height)

                ' Both counters move together. rnum indexes the grid across pages, while GyoCount
                ' is the row slot on this page.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' The page number sits at (180,15), above the title at y=35.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 4) Then

            ' The clock year is four past the start year, so there are six year columns. head(6)
            ' is added at x=118.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)
            myGraph.DrawString(head(6), Font10, Brushes.Black, 118, 50)

            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer
            Dim migi3 As Integer
            Dim hidari4 As Decimal
            Dim koumoku1 As String
            Dim hidari5 As Decimal
            Dim koumoku22 As String
            Dim hidari6 As Decimal
            Dim koumoku3 As String
            Dim hidari11 As Decimal
            Dim koumoku34 As String
            Dim hidari12 As Decimal
            Dim koumoku345 As String
            Dim hidari13 As Decimal
            Dim koumoku3456 As String
            ' Income cells 0 to 6 are read, so the income grid needs seven columns. migi3 is the
            ' sixth amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            migi3 = 収入データDataGridView1.Rows.Item(0).Cells(6).Value
            koumoku1 = hidari.ToString("#,##0")
            ' As before, each formatted amount and its x are worked out before anything is drawn
            ' at y=60.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            koumoku3456 = migi3.ToString("#,##0")
            ' The sixth column uses anchor 127. Example: 7 gives "7" and 127 - 1 - 0.425 =
            ' 125.575.
            hidari13 = 127 - Len(koumoku3456) - Len(Replace(migi3, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)
            myGraph.DrawString(koumoku3456, Font8, Brushes.Black, hidari13, 60)


            ' Paging settings are identical in every layout, so the number of journal rows per
            ' page does not depend on how many years are shown.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' The loop ends either at the end of the grid or when 28 rows are on the page, in
            ' which case HasMorePages is set.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer

                Dim gen3 As Integer
                Dim hidari7 As Decimal
                Dim koumoku2 As String
                Dim hidari8 As Decimal
                Dim koumoku23 As String
                Dim hidari9 As Decimal
                Dim koumoku234 As String
                Dim hidari10 As Decimal
                Dim koumoku2345 As String
                Dim hidari14 As Decimal
                Dim koumoku23456 As String
                Dim koumoku234567 As String
                Dim hidari15 As Decimal

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value
                ' gen3 comes from cell 6, so the journal grid needs seven columns for this layout.
                gen3 = 仕訳DataGridView1.Rows(rnum).Cells(6).Value


                koumoku2 = kari.ToString("#,##0")
                hidari7 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari8 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")
                hidari9 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                hidari10 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425

                koumoku23456 = gen2.ToString("#,##0")
                hidari14 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425

                koumoku234567 = gen3.ToString("#,##0")
                ' The sixth journal amount is placed against anchor 127, the same as the income
                ' row.
                hidari15 = 127 - Len(koumoku234567) - Len(Replace(koumoku234567, ",", "")) * 0.425

                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari7, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari8, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari9, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari10, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari14, top + GyoCount * height)
                myGraph.DrawString(koumoku234567, Font8, Brushes.Black, hidari15, top + GyoCount * height)


                ' The counters advance only after all seven texts of the row have been drawn.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' The page count grows by one for each page drawn with a matching layout.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数


        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 5) Then

            ' The clock year is five past the start year, so there are seven year columns. head(7)
            ' sits at x=131.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)
            myGraph.DrawString(head(6), Font10, Brushes.Black, 118, 50)
            myGraph.DrawString(head(7), Font10, Brushes.Black, 131, 50)
            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer
            Dim migi3 As Integer
            Dim migi4 As Integer
            Dim hidari4 As Decimal
            Dim koumoku1 As String
            Dim hidari5 As Decimal
            Dim koumoku22 As String
            Dim hidari6 As Decimal
            Dim koumoku3 As String
            Dim hidari11 As Decimal
            Dim koumoku34 As String
            Dim hidari12 As Decimal
            Dim koumoku345 As String
            Dim hidari13 As Decimal
            Dim koumoku3456 As String
            Dim hidari18 As Decimal
            Dim koumoku34567 As String
            ' Income cells 0 to 7 are read, so the income grid needs eight columns. migi4 is the
            ' seventh amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            migi3 = 収入データDataGridView1.Rows.Item(0).Cells(6).Value
            migi4 = 収入データDataGridView1.Rows.Item(0).Cells(7).Value
            koumoku1 = hidari.ToString("#,##0")
            ' The first six anchors are unchanged from the earlier layouts, so their columns keep
            ' their places.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            koumoku3456 = migi3.ToString("#,##0")
            hidari13 = 127 - Len(koumoku3456) - Len(Replace(migi3, ",", "")) * 0.425
            koumoku34567 = migi4.ToString("#,##0")
            ' The seventh column uses anchor 140. Example: 45678 formats to "45,678", giving 140 -
            ' 6 - 2.125 = 131.875.
            hidari18 = 140 - Len(koumoku34567) - Len(Replace(migi4, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)
            myGraph.DrawString(koumoku3456, Font8, Brushes.Black, hidari13, 60)
            myGraph.DrawString(koumoku34567, Font8, Brushes.Black, hidari18, 60)

            ' The per-page journal block starts again at y=85, below the repeated income row.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' As in every layout, the end test comes before the page-full test, so exactly 28
            ' remaining rows finish the job without an extra page.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer
                Dim gen3 As Integer
                Dim gen4 As Integer
                Dim hidari19 As Decimal
                Dim koumoku2 As String
                Dim hidari20 As Decimal
                Dim koumoku23 As String
                Dim hidari21 As Decimal
                Dim koumoku234 As String
                Dim hidari22 As Decimal
                Dim koumoku2345 As String
                Dim hidari23 As Decimal
                Dim koumoku23456 As String
                Dim hidari24 As Decimal
                Dim koumoku234567 As String
                Dim hidari25 As Decimal
                Dim koumoku2345678 As String

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value
                gen3 = 仕訳DataGridView1.Rows(rnum).Cells(6).Value
                ' gen4 comes from cell 7. 仕訳DataGridView1 needs eight columns here.
                gen4 = 仕訳DataGridView1.Rows(rnum).Cells(7).Value

                koumoku2 = kari.ToString("#,##0")
                hidari19 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425
                koumoku23 = kashi.ToString("#,##0")
                hidari20 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425
                koumoku234 = gen.ToString("#,##0")
                hidari21 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425
                koumoku2345 = gen1.ToString("#,##0")
                hidari22 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425
                koumoku23456 = gen2.ToString("#,##0")
                hidari23 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425
                koumoku234567 = gen3.ToString("#,##0")
                hidari24 = 127 - Len(koumoku234567) - Len(Replace(koumoku234567, ",", "")) * 0.425
                koumoku2345678 = gen4.ToString("#,##0")
                ' The seventh journal amount is placed with the same anchor 140 as the income row.
                hidari25 = 140 - Len(koumoku2345678) - Len(Replace(koumoku2345678, ",", "")) * 0.425

                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari19, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari20, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari21, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari22, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari23, top + GyoCount * height)
                myGraph.DrawString(koumoku234567, Font8, Brushes.Black, hidari24, top + GyoCount * height)
                myGraph.DrawString(koumoku2345678, Font8, Brushes.Black, hidari25, top + GyoCount * height)

                ' The next row or next page continues from the updated rnum.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' This layout raises CurrentPage once per page, as the others do.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 6) Then

            ' The clock year is six past the start year, so there are eight year columns. head(8)
            ' is added at x=144.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)
            myGraph.DrawString(head(6), Font10, Brushes.Black, 118, 50)
            myGraph.DrawString(head(7), Font10, Brushes.Black, 131, 50)
            myGraph.DrawString(head(8), Font10, Brushes.Black, 144, 50)
            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer
            Dim migi3 As Integer
            Dim migi4 As Integer
            Dim migi5 As Integer
            Dim hidari6 As Decimal
            Dim koumoku3 As String
            Dim hidari11 As Decimal
            Dim koumoku34 As String
            Dim hidari12 As Decimal
            Dim koumoku345 As String
            Dim hidari13 As Decimal
            Dim koumoku3456 As String
            Dim hidari18 As Decimal
            Dim koumoku34567 As String
            Dim hidari31 As Decimal
            Dim koumoku345678 As String
            ' Income cells 0 to 8 are read, so the income grid needs nine columns. migi5 is the
            ' eighth amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            migi3 = 収入データDataGridView1.Rows.Item(0).Cells(6).Value
            migi4 = 収入データDataGridView1.Rows.Item(0).Cells(7).Value
            migi5 = 収入データDataGridView1.Rows.Item(0).Cells(8).Value
            ' The first two amounts are held in koumoku2394/hidari29 and koumoku2005/hidari30,
            ' declared where they are set. They use the same formula and anchors, 62 and 75, as
            ' the matching columns in other layouts.
            Dim koumoku2394 As String = hidari.ToString("#,##0")
            Dim hidari29 As Decimal = 62 - Len(koumoku2394) - Len(Replace(hidari, ",", "")) * 0.425
            Dim koumoku2005 As String = naka.ToString("#,##0")
            Dim hidari30 As Decimal = 75 - Len(koumoku2005) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            koumoku3456 = migi3.ToString("#,##0")
            hidari13 = 127 - Len(koumoku3456) - Len(Replace(migi3, ",", "")) * 0.425
            koumoku34567 = migi4.ToString("#,##0")
            hidari18 = 140 - Len(koumoku34567) - Len(Replace(migi4, ",", "")) * 0.425
            koumoku345678 = migi5.ToString("#,##0")
            ' The eighth column uses anchor 153. Example: 300 gives "300" and 153 - 3 - 1.275 =
            ' 148.725.
            hidari31 = 153 - Len(koumoku345678) - Len(Replace(migi5, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku2394, Font8, Brushes.Black, hidari29, 60)
            myGraph.DrawString(koumoku2005, Font8, Brushes.Black, hidari30, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)
            myGraph.DrawString(koumoku3456, Font8, Brushes.Black, hidari13, 60)
            myGraph.DrawString(koumoku34567, Font8, Brushes.Black, hidari18, 60)
            myGraph.DrawString(koumoku345678, Font8, Brushes.Black, hidari31, 60)

            ' Journal paging is the same as in the smaller layouts: 28 rows per page from y=85.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' rnum is still the shared position, so a page drawn with this layout can follow one
            ' drawn with another.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer
                Dim gen3 As Integer
                Dim gen4 As Integer
                Dim gen5 As Integer
                Dim hidari19 As Decimal
                Dim koumoku2 As String
                Dim hidari20 As Decimal
                Dim koumoku23 As String
                Dim hidari21 As Decimal
                Dim koumoku234 As String
                Dim hidari22 As Decimal
                Dim koumoku2345 As String
                Dim hidari23 As Decimal
                Dim koumoku23456 As String
                Dim hidari24 As Decimal
                Dim koumoku234567 As String
                Dim hidari25 As Decimal
                Dim koumoku2345678 As String
                Dim hidari26 As Decimal
                Dim koumoku23456789 As String

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value
                gen3 = 仕訳DataGridView1.Rows(rnum).Cells(6).Value
                gen4 = 仕訳DataGridView1.Rows(rnum).Cells(7).Value
                ' gen5 comes from cell 8, so the journal grid needs nine columns for this layout.
                gen5 = 仕訳DataGridView1.Rows(rnum).Cells(8).Value


                koumoku2 = kari.ToString("#,##0")
                hidari19 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari20 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")

                hidari21 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                hidari22 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425
                koumoku23456 = gen2.ToString("#,##0")
                hidari23 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425
                koumoku234567 = gen3.ToString("#,##0")
                hidari24 = 127 - Len(koumoku234567) - Len(Replace(koumoku234567, ",", "")) * 0.425
                koumoku2345678 = gen4.ToString("#,##0")
                hidari25 = 140 - Len(koumoku2345678) - Len(Replace(koumoku2345678, ",", "")) * 0.425

                koumoku23456789 = gen5.ToString("#,##0")
                ' The eighth journal amount uses anchor 153, matching the income row above.
                hidari26 = 153 - Len(koumoku23456789) - Len(Replace(koumoku23456789, ",", "")) * 0.425


                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari19, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari20, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari21, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari22, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari23, top + GyoCount * height)
                myGraph.DrawString(koumoku234567, Font8, Brushes.Black, hidari24, top + GyoCount * height)
                myGraph.DrawString(koumoku2345678, Font8, Brushes.Black, hidari25, top + GyoCount * height)
                myGraph.DrawString(koumoku23456789, Font8, Brushes.Black, hidari26, top + GyoCount * height)

                ' rnum moves on only after the row's nine texts have been drawn.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' "PAGE " & CurrentPage turns the number into text, for example "PAGE 3".
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数

        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 7) Then

            ' The clock year is seven past the start year, so there are nine year columns. head(9)
            ' sits at x=157.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)
            myGraph.DrawString(head(6), Font10, Brushes.Black, 118, 50)
            myGraph.DrawString(head(7), Font10, Brushes.Black, 131, 50)
            myGraph.DrawString(head(8), Font10, Brushes.Black, 144, 50)
            myGraph.DrawString(head(9), Font10, Brushes.Black, 157, 50)

            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer
            Dim migi3 As Integer
            Dim migi4 As Integer
            Dim migi5 As Integer
            Dim migi6 As Integer


            Dim koumoku1 As String
            Dim hidari4 As Decimal
            Dim hidari5 As Decimal
            Dim hidari6 As Decimal
            Dim hidari11 As Decimal
            Dim hidari12 As Decimal
            Dim hidari13 As Decimal
            Dim hidari19 As Decimal
            Dim koumoku22 As String
            Dim koumoku3 As String
            Dim koumoku34 As String
            Dim koumoku345 As String
            Dim koumoku3456 As String

            ' Income cells 0 to 9 are read, so the income grid needs ten columns. migi6 is the
            ' ninth amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            migi3 = 収入データDataGridView1.Rows.Item(0).Cells(6).Value
            migi4 = 収入データDataGridView1.Rows.Item(0).Cells(7).Value
            migi5 = 収入データDataGridView1.Rows.Item(0).Cells(8).Value
            migi6 = 収入データDataGridView1.Rows.Item(0).Cells(9).Value
            koumoku1 = hidari.ToString("#,##0")
            ' The first six amounts use the named pairs from the earlier layouts, at anchors 62 to
            ' 127.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            koumoku3456 = migi3.ToString("#,##0")
            hidari13 = 127 - Len(koumoku3456) - Len(Replace(migi3, ",", "")) * 0.425
            ' In this layout koumoku2394/hidari29 hold the seventh amount at anchor 140, not the
            ' first one as in the previous layout. Each ElseIf block has its own scope, so the
            ' same names stand for different columns.
            Dim koumoku2394 As String = migi4.ToString("#,##0")
            Dim hidari29 As Decimal = 140 - Len(koumoku2394) - Len(Replace(migi4, ",", "")) * 0.425
            Dim koumoku2005 As String = migi5.ToString("#,##0")
            Dim hidari38 As Decimal = 153 - Len(koumoku2005) - Len(Replace(migi5, ",", "")) * 0.425
            Dim koumoku1001 As String = migi6.ToString("#,##0")
            ' The ninth column uses anchor 166. Example: 99999 formats to "99,999", giving 166 - 6
            ' - 2.125 = 157.875.
            Dim hidari32 As Decimal = 166 - Len(koumoku1001) - Len(Replace(migi6, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)
            myGraph.DrawString(koumoku3456, Font8, Brushes.Black, hidari13, 60)
            myGraph.DrawString(koumoku2394, Font8, Brushes.Black, hidari29, 60)
            myGraph.DrawString(koumoku2005, Font8, Brushes.Black, hidari38, 60)
            myGraph.DrawString(koumoku1001, Font8, Brushes.Black, hidari32, 60)


            ' 28 rows per page from y=85, as in all layouts.
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer
                Dim gen3 As Integer
                Dim gen4 As Integer
                Dim gen5 As Integer
                Dim gen6 As Integer


                Dim koumoku2 As String

                Dim hidari20 As Decimal
                Dim koumoku23 As String
                Dim hidari21 As Decimal
                Dim koumoku234 As String
                Dim hidari22 As Decimal
                Dim koumoku2345 As String
                Dim hidari23 As Decimal
                Dim koumoku23456 As String
                Dim hidari24 As Decimal
                Dim koumoku234567 As String
                Dim hidari25 As Decimal
                Dim koumoku2345678 As String
                Dim hidari26 As Decimal
                Dim koumoku23456789 As String
                Dim koumoku234567890 As String
                Dim hidari40 As Decimal

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value
                gen3 = 仕訳DataGridView1.Rows(rnum).Cells(6).Value
                gen4 = 仕訳DataGridView1.Rows(rnum).Cells(7).Value
                gen5 = 仕訳DataGridView1.Rows(rnum).Cells(8).Value
                ' gen6 comes from cell 9, so 仕訳DataGridView1 needs ten columns here.
                gen6 = 仕訳DataGridView1.Rows(rnum).Cells(9).Value


                koumoku2 = kari.ToString("#,##0")
                ' hidari19 is declared for the whole layout rather than inside the loop. It is
                ' still set fresh for each row before it is drawn.
                hidari19 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari20 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")

                hidari21 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                hidari22 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425
                koumoku23456 = gen2.ToString("#,##0")
                hidari23 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425
                koumoku234567 = gen3.ToString("#,##0")
                hidari24 = 127 - Len(koumoku234567) - Len(Replace(koumoku234567, ",", "")) * 0.425
                koumoku2345678 = gen4.ToString("#,##0")
                hidari25 = 140 - Len(koumoku2345678) - Len(Replace(koumoku2345678, ",", "")) * 0.425

                koumoku23456789 = gen5.ToString("#,##0")
                hidari26 = 153 - Len(koumoku23456789) - Len(Replace(koumoku23456789, ",", "")) * 0.425

                koumoku234567890 = gen6.ToString("#,##0")
                ' The ninth journal amount uses anchor 166, the same as the income amount.
                hidari40 = 166 - Len(koumoku234567890) - Len(Replace(koumoku234567890, ",", "")) * 0.425


                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari19, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari20, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari21, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari22, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari23, top + GyoCount * height)
                myGraph.DrawString(koumoku234567, Font8, Brushes.Black, hidari24, top + GyoCount * height)
                myGraph.DrawString(koumoku2345678, Font8, Brushes.Black, hidari25, top + GyoCount * height)
                myGraph.DrawString(koumoku23456789, Font8, Brushes.Black, hidari26, top + GyoCount * height)
                myGraph.DrawString(koumoku234567890, Font8, Brushes.Black, hidari40, top + GyoCount * height)

                ' Counters advance after the row is drawn, keeping rnum at the first unprinted
                ' row.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' The page number is placed and counted as in the other layouts.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数


        ElseIf nendo = CInt(ライセンスTextBox1.Text.Substring(0, 4) + 8) Then

            ' The clock year is eight past the start year, the widest layout, with ten year
            ' columns. head(10) sits at x=168, 11 mm after head(9). One year later no branch
            ' matches and the page has no rows.
            myGraph.DrawString(head(0), Font10, Brushes.Black, 30, 50)
            myGraph.DrawString(head(1), Font10, Brushes.Black, 54, 50)
            myGraph.DrawString(head(2), Font10, Brushes.Black, 67, 50)
            myGraph.DrawString(head(3), Font10, Brushes.Black, 80, 50)
            myGraph.DrawString(head(4), Font10, Brushes.Black, 93, 50)
            myGraph.DrawString(head(5), Font10, Brushes.Black, 105, 50)
            myGraph.DrawString(head(6), Font10, Brushes.Black, 118, 50)
            myGraph.DrawString(head(7), Font10, Brushes.Black, 131, 50)
            myGraph.DrawString(head(8), Font10, Brushes.Black, 144, 50)
            myGraph.DrawString(head(9), Font10, Brushes.Black, 157, 50)
            myGraph.DrawString(head(10), Font10, Brushes.Black, 168, 50)

            Dim tekiyou1 As String
            Dim hidari As Integer
            Dim naka As Integer
            Dim migi As Integer
            Dim migi1 As Integer
            Dim migi2 As Integer
            Dim migi3 As Integer
            Dim migi4 As Integer
            Dim migi5 As Integer
            Dim migi6 As Integer
            Dim migi7 As Integer
            Dim hidari4 As Decimal

            Dim hidari5 As Decimal
            Dim hidari6 As Decimal

            Dim hidari11 As Decimal
            Dim hidari12 As Decimal
            Dim hidari13 As Decimal

            Dim hidari19 As Decimal
            Dim koumoku1 As String

            Dim koumoku22 As String
            Dim koumoku3 As String
            Dim koumoku34 As String
            Dim koumoku345 As String
            Dim koumoku3456 As String


            ' Income cells 0 to 10 are read, so the income grid needs eleven columns. migi7 is the
            ' tenth amount.
            tekiyou1 = 収入データDataGridView1.Rows.Item(0).Cells(0).Value
            hidari = 収入データDataGridView1.Rows.Item(0).Cells(1).Value
            naka = 収入データDataGridView1.Rows.Item(0).Cells(2).Value
            migi = 収入データDataGridView1.Rows.Item(0).Cells(3).Value
            migi1 = 収入データDataGridView1.Rows.Item(0).Cells(4).Value
            migi2 = 収入データDataGridView1.Rows.Item(0).Cells(5).Value
            migi3 = 収入データDataGridView1.Rows.Item(0).Cells(6).Value
            migi4 = 収入データDataGridView1.Rows.Item(0).Cells(7).Value
            migi5 = 収入データDataGridView1.Rows.Item(0).Cells(8).Value
            migi6 = 収入データDataGridView1.Rows.Item(0).Cells(9).Value
            migi7 = 収入データDataGridView1.Rows.Item(0).Cells(10).Value
            koumoku1 = hidari.ToString("#,##0")
            ' Anchors 62 to 127 for the first six columns are unchanged, so all layouts share one
            ' column grid.
            hidari4 = 62 - Len(koumoku1) - Len(Replace(hidari, ",", "")) * 0.425
            koumoku22 = naka.ToString("#,##0")
            hidari5 = 75 - Len(koumoku22) - Len(Replace(naka, ",", "")) * 0.425
            koumoku3 = migi.ToString("#,##0")
            hidari6 = 88 - Len(koumoku3) - Len(Replace(migi, ",", "")) * 0.425
            koumoku34 = migi1.ToString("#,##0")
            hidari11 = 101 - Len(koumoku34) - Len(Replace(migi1, ",", "")) * 0.425
            koumoku345 = migi2.ToString("#,##0")
            hidari12 = 114 - Len(koumoku345) - Len(Replace(migi2, ",", "")) * 0.425
            koumoku3456 = migi3.ToString("#,##0")
            hidari13 = 127 - Len(koumoku3456) - Len(Replace(migi3, ",", "")) * 0.425
            Dim koumoku2394 As String = migi4.ToString("#,##0")
            ' The seventh, eighth and ninth amounts use anchors 140, 153 and 166 through the
            ' inline-declared pairs.
            Dim hidari29 As Decimal = 140 - Len(koumoku2394) - Len(Replace(migi4, ",", "")) * 0.425
            Dim koumoku2005 As String = migi5.ToString("#,##0")
            Dim hidari38 As Decimal = 153 - Len(koumoku2005) - Len(Replace(migi5, ",", "")) * 0.425
            Dim koumoku1001 As String = migi6.ToString("#,##0")
            Dim hidari32 As Decimal = 166 - Len(koumoku1001) - Len(Replace(migi6, ",", "")) * 0.425
            Dim koumoku0110 As String = migi7.ToString("#,##0")
            ' The tenth column uses anchor 179, the rightmost, still left of where the rules end
            ' at x=198. Example: 1000000 gives "1,000,000" and 179 - 9 - 2.975 = 167.025.
            Dim hidari33 As Decimal = 179 - Len(koumoku0110) - Len(Replace(migi7, ",", "")) * 0.425
            myGraph.DrawString(tekiyou1, Font8, Brushes.Black, 30, 60)
            myGraph.DrawString(koumoku1, Font8, Brushes.Black, hidari4, 60)
            myGraph.DrawString(koumoku22, Font8, Brushes.Black, hidari5, 60)
            myGraph.DrawString(koumoku3, Font8, Brushes.Black, hidari6, 60)
            myGraph.DrawString(koumoku34, Font8, Brushes.Black, hidari11, 60)
            myGraph.DrawString(koumoku345, Font8, Brushes.Black, hidari12, 60)
            myGraph.DrawString(koumoku3456, Font8, Brushes.Black, hidari13, 60)
            myGraph.DrawString(koumoku2394, Font8, Brushes.Black, hidari29, 60)
            myGraph.DrawString(koumoku2005, Font8, Brushes.Black, hidari38, 60)
            myGraph.DrawString(koumoku1001, Font8, Brushes.Black, hidari32, 60)
            myGraph.DrawString(koumoku0110, Font8, Brushes.Black, hidari33, 60)


            ' The last layout pages the journal like all others: 28 rows from y=85 with the
            ' spacing from 印刷行間().
            Dim top As Integer = 85 '仕訳配列の開始位置
            Dim height As Integer = 印刷行間() '行間の設定
            Dim GyoTotal As Integer = 28 '１頁ごとの行数
            Dim GyoCount As Integer = 0
            ' As in every layout, the page-full test comes after the end test. A final page
            ' holding exactly 28 rows therefore ends the job without HasMorePages.
            Do Until rnum = 仕訳DataGridView1.RowCount   '仕訳行数までループ
                If GyoCount >= GyoTotal Then  '１頁ごとの行数まで印刷
                    e.HasMorePages = True
                    Exit Do
                End If
                Dim tekiyou2 As String
                Dim kari As Integer
                Dim kashi As Integer
                Dim gen As Integer
                Dim gen1 As Integer
                Dim gen2 As Integer
                Dim gen3 As Integer
                Dim gen4 As Integer
                Dim gen5 As Integer
                Dim gen6 As Integer
                Dim gen7 As Integer

                Dim koumoku2 As String

                Dim hidari20 As Decimal
                Dim koumoku23 As String
                Dim hidari21 As Decimal
                Dim koumoku234 As String
                Dim hidari22 As Decimal
                Dim koumoku2345 As String
                Dim hidari23 As Decimal
                Dim koumoku23456 As String
                Dim hidari24 As Decimal
                Dim koumoku234567 As String
                Dim hidari25 As Decimal
                Dim koumoku2345678 As String
                Dim hidari26 As Decimal
                Dim koumoku23456789 As String
                Dim koumoku234567890 As String
                Dim hidari40 As Decimal
                Dim koumoku2345678901 As String
                Dim hidari42 As Decimal

                tekiyou2 = 仕訳DataGridView1.Rows(rnum).Cells(0).Value
                kari = 仕訳DataGridView1.Rows(rnum).Cells(1).Value
                kashi = 仕訳DataGridView1.Rows(rnum).Cells(2).Value
                gen = 仕訳DataGridView1.Rows(rnum).Cells(3).Value
                gen1 = 仕訳DataGridView1.Rows(rnum).Cells(4).Value
                gen2 = 仕訳DataGridView1.Rows(rnum).Cells(5).Value
                gen3 = 仕訳DataGridView1.Rows(rnum).Cells(6).Value
                gen4 = 仕訳DataGridView1.Rows(rnum).Cells(7).Value
                gen5 = 仕訳DataGridView1.Rows(rnum).Cells(8).Value
                gen6 = 仕訳DataGridView1.Rows(rnum).Cells(9).Value
                ' gen7 comes from cell 10, so 仕訳DataGridView1 needs eleven columns for this
                ' layout.
                gen7 = 仕訳DataGridView1.Rows(rnum).Cells(10).Value


                koumoku2 = kari.ToString("#,##0")
                ' hidari19 belongs to the whole layout and is overwritten on every row before use,
                ' as in the nine-column layout.
                hidari19 = 62 - Len(koumoku2) - Len(Replace(koumoku2, ",", "")) * 0.425

                koumoku23 = kashi.ToString("#,##0")
                hidari20 = 75 - Len(koumoku23) - Len(Replace(koumoku23, ",", "")) * 0.425

                koumoku234 = gen.ToString("#,##0")

                hidari21 = 88 - Len(koumoku234) - Len(Replace(koumoku234, ",", "")) * 0.425

                koumoku2345 = gen1.ToString("#,##0")
                hidari22 = 101 - Len(koumoku2345) - Len(Replace(koumoku2345, ",", "")) * 0.425
                koumoku23456 = gen2.ToString("#,##0")
                hidari23 = 114 - Len(koumoku23456) - Len(Replace(koumoku23456, ",", "")) * 0.425
                koumoku234567 = gen3.ToString("#,##0")
                hidari24 = 127 - Len(koumoku234567) - Len(Replace(koumoku234567, ",", "")) * 0.425
                koumoku2345678 = gen4.ToString("#,##0")
                hidari25 = 140 - Len(koumoku2345678) - Len(Replace(koumoku2345678, ",", "")) * 0.425

                koumoku23456789 = gen5.ToString("#,##0")
                hidari26 = 153 - Len(koumoku23456789) - Len(Replace(koumoku23456789, ",", "")) * 0.425

                koumoku234567890 = gen6.ToString("#,##0")
                hidari40 = 166 - Len(koumoku234567890) - Len(Replace(koumoku234567890, ",", "")) * 0.425

                koumoku2345678901 = gen7.ToString("#,##0")
                ' The tenth journal amount uses anchor 179. Example: 12 gives "12" and 179 - 2 -
                ' 0.85 = 176.15.
                hidari42 = 179 - Len(koumoku2345678901) - Len(Replace(koumoku2345678901, ",", "")) * 0.425

                ' Eleven texts share this row's y: the description at x=30 and ten amounts at
                ' their computed x.
                myGraph.DrawString(tekiyou2, Font8, Brushes.Black, 30, top + GyoCount * height)
                myGraph.DrawString(koumoku2, Font8, Brushes.Black, hidari19, top + GyoCount * height)
                myGraph.DrawString(koumoku23, Font8, Brushes.Black, hidari20, top + GyoCount * height)
                myGraph.DrawString(koumoku234, Font8, Brushes.Black, hidari21, top + GyoCount * height)
                myGraph.DrawString(koumoku2345, Font8, Brushes.Black, hidari22, top + GyoCount * height)
                myGraph.DrawString(koumoku23456, Font8, Brushes.Black, hidari23, top + GyoCount * height)
                myGraph.DrawString(koumoku234567, Font8, Brushes.Black, hidari24, top + GyoCount * height)
                myGraph.DrawString(koumoku2345678, Font8, Brushes.Black, hidari25, top + GyoCount * height)
                myGraph.DrawString(koumoku23456789, Font8, Brushes.Black, hidari26, top + GyoCount * height)
                myGraph.DrawString(koumoku234567890, Font8, Brushes.Black, hidari40, top + GyoCount * height)
                myGraph.DrawString(koumoku2345678901, Font8, Brushes.Black, hidari42, top + GyoCount * height)

                ' rnum is left one past the last drawn row when the page fills or the grid ends,
                ' and the next call continues from there.
                rnum = rnum + 1  'カウント
                GyoCount = GyoCount + 1
            Loop
            ' The page number is drawn last, after the rows, at the same top-right spot as in
            ' every layout.
            CurrentPage += 1
            e.Graphics.DrawString("PAGE " & CurrentPage, Font10, Brushes.Black, 180, 15)   'ページ数


        End If
    End Sub

End Class
