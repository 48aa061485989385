''' <summary>
''' Checks the month buttons and the 支出 item list on the main form: numbered buttons filter 支出データ by
''' a month of this year and color the chosen button, Button13 picks the current month, and clicking
''' a 支出 item fills the current expense, while the search boxes, 解除 and Button26 narrow the item
''' list. ThisYear is read once, so the seeded rows and the expected filters share one year.
''' </summary>
Public Class MonthAndItemTests

    Private Shared ReadOnly ThisYear As String = Date.Today.ToString("yyyy")

    <Fact>
    Public Sub MonthButtonShowsOnlyThatMonthAndAllDataShowsEveryRow()
        Using program As New ProgramRunner()
            ' The 2001 row shares March with 三月 but not the year, so Button3 must leave it out.
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & ThisYear & "/03/05(木)', '三月', 100), ('" & ThisYear & "/11/05(木)', '十一月', 200), ('2001/03/05(月)', '昔', 300);")
            program.Start()
            Dim form = program.Form
            program.Click(form.Button3)
            Assert.Equal({"三月"}, form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))
            ' The chosen month turns LightGray while the others stay MediumAquamarine; Button13
            ' marks the current month Orange instead.
            Assert.Equal(Color.LightGray, form.Button3.BackColor)
            Assert.Equal(Color.MediumAquamarine, form.Button11.BackColor)
            program.Click(form.Button11)
            Assert.Equal({"十一月"}, form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))
            program.Click(form.全データButton)
            Assert.Equal(3, form.支出データBindingSource.Count)
            program.Click(form.Button13)
            Assert.Equal(Color.Orange, form.Controls.Find("Button" & Date.Today.Month, True)(0).BackColor)
            ' The filter is a Like on the yyyy/MM prefix, so any day and weekday suffix matches.
            Assert.Equal(form.支出データBindingSource.Filter, "支出日 Like '" & Date.Today.ToString("yyyy/MM") & "%'")
        End Using
    End Sub

    <Fact>
    Public Sub ExpenseItemIsCopiedFoundAndListedForTheSelectedExpense()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 仕訳 (仕訳) VALUES ('食費'), ('光熱費');" &
                            "INSERT INTO 支出 (支出内容, 仕訳) VALUES ('パン', '食費'), ('電気代', '光熱費'), ('ガス代', '光熱費');" &
                            "INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & Date.Today.ToString("yyyy/MM/dd") & "(月)', 'メモ', 100);")
            program.Start()
            Dim form = program.Form
            program.Run(Sub() form.TabControl1.SelectedTab = form.TabPage1)
            ' Column 1 of row 1 is 電気代; clicking it copies its 支出内容 and 仕訳 into the current 支出データ
            ' row.
            program.CellEvent(form.支出DataGridView, "CellClick", 1, 1)
            program.Run(Sub()
                            Assert.Equal("電気代", form.支出データDataGridView.CurrentRow.Cells(2).Value)
                            Assert.Equal("光熱費", form.支出データDataGridView.CurrentRow.Cells(4).Value)
                        End Sub)

            program.Run(Sub() form.仕訳TextBox.Text = "光熱")
            program.Click(form.検索Button)
            Assert.Equal(2, form.支出BindingSource.Count)
            ' Both boxes now count: 光熱 in 仕訳 together with ガス in 支出内容 leaves only ガス代.
            program.Run(Sub() form.支出内容TextBox.Text = "ガス")
            program.Click(form.検索Button)
            Assert.Equal(1, form.支出BindingSource.Count)
            program.Click(form.解除Button)
            Assert.Equal(3, form.支出BindingSource.Count)
            Assert.Equal("", form.仕訳TextBox.Text)

            program.Click(form.Button26)
            ' Button26 lists only the items matching the current expense's 支出内容, here the 電気代
            ' copied above.
            Assert.Equal({"電気代"}, form.支出BindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))

            ' In a month with no expense neither the button nor an item's click changes anything; a
            ' new expense with no 支出内容 matches every item.
            program.Click(If(Date.Today.Month = 1, form.Button2, form.Button1))
            program.Click(form.Button26)
            program.CellEvent(form.支出DataGridView, "CellClick", 1, 0)
            Assert.Equal(1, form.支出BindingSource.Count)
            program.Click(form.Button13)
            program.Click(form.新規追加Button)
            program.Click(form.Button26)
            Assert.Equal(3, form.支出BindingSource.Count)
        End Using
    End Sub

End Class
