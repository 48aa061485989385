''' <summary>
''' Drives the main form's 支出データ grid: adding, saving, redating by double-click, deleting, a
''' non-numeric amount, and Enter after a date edit, each checked in the database or the form's
''' bound list. Dated builds the date text these tests seed and expect, so seeded rows and rows the
''' form writes compare as equal strings; IncomeTests uses it too. Each test seeds rows with Execute
''' before Start, then acts through Run, Click and CellEvent.
''' </summary>
Public Class ExpenseTests

    ' A date as the program writes it: the short date and the weekday's first character.
    Friend Shared Function Dated(ByVal day As Date) As String
        ' DayOfWeek counts from Sunday as 0, so it indexes the string directly: 2024/03/04 is a
        ' Monday, 1, giving "2024/03/04(月)".
        Return day.ToString("yyyy/MM/dd") & "(" & "日月火水木金土".Substring(day.DayOfWeek, 1) & ")"
    End Function

    <Fact>
    Public Sub ExpenseIsAddedDatedSavedRedatedAndDeleted()
        Using program As New ProgramRunner()
            ' Days one to three of this month stay in the current month whatever today is.
            Dim first As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
            program.Execute("INSERT INTO 仕訳 (仕訳) VALUES ('食費');" &
                            "INSERT INTO 支出データ (支出日, 支出内容, 金額, 仕訳) VALUES ('" & Dated(first) & "', '牛乳', 150, '食費');")
            program.Start()
            Dim form = program.Form
            ' The picker's date is what the new row gets, as the query below expects for day two.
            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(1))
            program.Click(form.新規追加Button)
            program.Run(Sub()
                            Dim row = form.支出データDataGridView.CurrentRow
                            ' Indexes 2, 3 and 4 hold 支出内容, 金額 and 仕訳, the values the query below
                            ' reads back.
                            row.Cells(2).Value = "パン"
                            row.Cells(3).Value = 300
                            row.Cells(4).Value = "食費"
                        End Sub)
            program.Click(form.保存Button)
            ' Only rows with 仕訳 '食費' are read, in date order, each as one joined string.
            Assert.Equal({Dated(first) & " 牛乳 150", Dated(first.AddDays(1)) & " パン 300"}, program.Query("SELECT 支出日 || ' ' || 支出内容 || ' ' || 金額 FROM 支出データ WHERE 仕訳 = '食費' ORDER BY 支出日"))

            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(2))
            ' Column 2 of row 1: that row takes the picker's day three, while the seeded 牛乳 row
            ' keeps day one.
            program.CellEvent(form.支出データDataGridView, "CellDoubleClick", 2, 1)
            program.Click(form.保存Button)
            Assert.Equal({Dated(first), Dated(first.AddDays(2))}, program.Query("SELECT 支出日 FROM 支出データ ORDER BY 支出日"))

            ' The Yes is queued before 削除 asks; the current row is the redated パン row, so 牛乳 is
            ' left.
            program.Answer(DialogResult.Yes)
            program.Click(form.削除Button)
            program.Click(form.保存Button)
            Assert.Equal({"牛乳"}, program.Query("SELECT 支出内容 FROM 支出データ"))
            ' Each save adds its own message, and the delete adds both its question and a reminder
            ' to save.
            Assert.Equal({"保存しました", "保存しました", "選択したデータを削除しますか?", "削除しました、保存してください。", "保存しました"}, program.Messages.Skip(2))
        End Using
    End Sub

    <Fact>
    Public Sub AmountThatIsNoNumberShowsTheGridMessage()
        Using program As New ProgramRunner()
            ' No 仕訳 is seeded, and the only message expected after the non-numeric 金額 is the one
            ' saying 仕訳 is required.
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & Date.Today.ToString("yyyy/MM") & "/01(月)', 'パン', 300);")
            program.Start()
            Dim grid = program.Form.支出データDataGridView
            program.Run(Sub()
                            grid.CurrentCell = grid.Rows(0).Cells(3)
                            grid.BeginEdit(True)
                            grid.EditingControl.Text = "三百"
                            ProgramRunner.PressEnter(grid.EditingControl)
                        End Sub)
            Assert.Equal({"仕訳は必須入力です"}, program.Messages.Skip(2))
        End Using
    End Sub

    <Fact>
    Public Sub EnterAfterADateEditCommitsTheRowInAllDataAndInAMonth()
        Using program As New ProgramRunner()
            Dim first As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & Dated(first) & "', 'パン', 300), ('" & Dated(first.AddDays(9)) & "', '米', 2000);")
            program.Start()
            Dim grid = program.Form.支出データDataGridView
            ' 全データ lists both rows, so the redated パン can be checked against 米 in the bound list.
            program.Click(program.Form.全データButton)
            program.Run(Sub()
                            grid.CurrentCell = grid.Rows(0).Cells(1)
                            grid.BeginEdit(True)
                            grid.EditingControl.Text = Dated(first.AddDays(20))
                            ProgramRunner.PressEnter(grid.EditingControl)
                        End Sub)
            ' The list is expected in date order, 米 on day 10 before パン on day 21, and the current
            ' cell must follow パン to row index 1.
            Assert.Equal({Dated(first.AddDays(9)) & " 米", Dated(first.AddDays(20)) & " パン"}, program.Form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出日") & " " & r("支出内容")))
            Assert.Equal(1, grid.CurrentCellAddress.Y)

            ' This month's rows: the edited row leaves the filter.
            program.Click(program.Form.Button13)
            program.Run(Sub()
                            grid.CurrentCell = grid.Rows(0).Cells(1)
                            grid.BeginEdit(True)
                            ' Rows(0) is now 米; moving it to the day before the first puts it in
                            ' last month, outside the filter.
                            grid.EditingControl.Text = Dated(first.AddDays(-1))
                            ProgramRunner.PressEnter(grid.EditingControl)
                        End Sub)
            Assert.Equal({"パン"}, program.Form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickRedatesOnlyTheRowClickedWhileItsEditorIsOpen()
        Using program As New ProgramRunner()
            Dim first As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
            ' One row is in last month and one in this month; 全データ lists both, with 米 at index 1.
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & Dated(first.AddMonths(-1)) & "', 'パン', 300), ('" & Dated(first) & "', '米', 2000);")
            program.Start()
            Dim form = program.Form
            Dim grid = form.支出データDataGridView
            program.Click(form.全データButton)
            program.Run(Sub()
                            ' The day before last month's first is the date the double-click must
                            ' give 米.
                            form.DateTimePicker1.Value = first.AddMonths(-1).AddDays(-1)
                            grid.CurrentCell = grid.Rows(1).Cells(1)
                            ' Saving ends the row's edit, so the double-click's own edit must hold the row.
                            form.保存Button.PerformClick()
                            grid.BeginEdit(True)
                        End Sub)
            ' Column 1 of row 1 is the same cell whose editor was just opened.
            program.CellEvent(grid, "CellDoubleClick", 1, 1)
            program.Run(Sub() grid.EndEdit())
            Assert.Equal("米", grid.CurrentRow.Cells(2).Value)
            ' OrderBy compares only the joined texts, so the list's own order does not matter; パン
            ' must keep its date.
            Assert.Equal({Dated(first.AddMonths(-1).AddDays(-1)) & " 米", Dated(first.AddMonths(-1)) & " パン"}, form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出日") & " " & r("支出内容")).OrderBy(Function(t) t))
        End Using
    End Sub

End Class
