Public Class ExpenseTests

    ' A date as the program writes it: the short date and the weekday's first character.
    Friend Shared Function Dated(ByVal day As Date) As String
        Return day.ToString("yyyy/MM/dd") & "(" & "日月火水木金土".Substring(day.DayOfWeek, 1) & ")"
    End Function

    <Fact>
    Public Sub ExpenseIsAddedDatedSavedRedatedAndDeleted()
        Using program As New ProgramRunner()
            Dim first As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
            program.Execute("INSERT INTO 仕訳 (仕訳) VALUES ('食費');" &
                            "INSERT INTO 支出データ (支出日, 支出内容, 金額, 仕訳) VALUES ('" & Dated(first) & "', '牛乳', 150, '食費');")
            program.Start()
            Dim form = program.Form
            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(1))
            program.Click(form.新規追加Button)
            program.Run(Sub()
                            Dim row = form.支出データDataGridView.CurrentRow
                            row.Cells(2).Value = "パン"
                            row.Cells(3).Value = 300
                            row.Cells(4).Value = "食費"
                        End Sub)
            program.Click(form.保存Button)
            Assert.Equal({Dated(first) & " 牛乳 150", Dated(first.AddDays(1)) & " パン 300"}, program.Query("SELECT 支出日 || ' ' || 支出内容 || ' ' || 金額 FROM 支出データ WHERE 仕訳 = '食費' ORDER BY 支出日"))

            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(2))
            program.CellEvent(form.支出データDataGridView, "CellDoubleClick", 2, 1)
            program.Click(form.保存Button)
            Assert.Equal({Dated(first), Dated(first.AddDays(2))}, program.Query("SELECT 支出日 FROM 支出データ ORDER BY 支出日"))

            program.Answer(DialogResult.Yes)
            program.Click(form.削除Button)
            program.Click(form.保存Button)
            Assert.Equal({"牛乳"}, program.Query("SELECT 支出内容 FROM 支出データ"))
            Assert.Equal({"保存しました", "保存しました", "選択したデータを削除しますか?", "削除しました、保存してください。", "保存しました"}, program.Messages.Skip(2))
        End Using
    End Sub

    <Fact>
    Public Sub AmountThatIsNoNumberShowsTheGridMessage()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES ('" & Date.Today.ToString("yyyy/MM") & "/01(月)', 'パン', 300);")
            program.Start()
            Dim grid = program.Form.支出データDataGridView
            program.Run(Sub()
                            grid.CurrentCell = grid.Rows(0).Cells(3)
                            grid.BeginEdit(True)
                            grid.EditingControl.Text = "三百"
                            grid.EndEdit()
                        End Sub)
            Assert.Contains("仕訳は必須入力です", program.Messages)
        End Using
    End Sub

End Class
