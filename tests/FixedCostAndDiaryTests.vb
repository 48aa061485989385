''' <summary>
''' Exercises Form2 and Form3, both opened from the main form: a click on a 固定費 row in Form2 adds a
''' 支出データ row for this month, and Form3 adds, saves, searches by month and deletes 日記 entries and
''' asks before closing with unsaved text. Each test opens the child form through Open with a button
''' click on the main form and closes it again before the runner is disposed.
''' </summary>
Public Class FixedCostAndDiaryTests

    <Fact>
    Public Sub FixedCostClickedBecomesAnExpenseOfThisMonth()
        Using program As New ProgramRunner()
            ' The expected 支出日 is this month's yyyy/MM with the 支払日 appended, so 25 gives
            ' yyyy/MM/25 with no weekday after it.
            Dim month As String = Date.Today.ToString("yyyy/MM")
            program.Execute("INSERT INTO 仕訳 (仕訳) VALUES ('住居費');" &
                            "INSERT INTO 固定費 (固定費, 金額, 仕訳, 支払日, 支払方法) VALUES ('家賃', 50000, '住居費', '25', '口座振替'), ('電話', 3000, '通信費', '05', 'カード');")
            program.Start()
            Dim form = program.Form
            Dim fixedCosts = program.Open(Of Form2)(AddressOf form.Button22.PerformClick)
            ' The blank last row adds nothing; the first fixed cost goes into an empty month, the next
            ' one beside it.
            program.CellEvent(fixedCosts.固定費DataGridView, "CellClick", 0, 2)
            Assert.Equal(0, form.支出データBindingSource.Count)
            ' Row 1 is clicked before row 0, yet the bound list is expected with 家賃 first.
            program.CellEvent(fixedCosts.固定費DataGridView, "CellClick", 0, 1)
            program.CellEvent(fixedCosts.固定費DataGridView, "CellClick", 0, 0)
            Assert.Equal({month & "/25 家賃 50000 住居費 口座振替", month & "/05 電話 3000 通信費 カード"},
                         form.支出データBindingSource.Cast(Of DataRowView)().Select(Function(r) String.Join(" ", r("支出日"), r("支出内容"), r("金額"), r("仕訳"), r("支払方法"))))
            program.Run(AddressOf fixedCosts.Close)
        End Using
    End Sub

    <Fact>
    Public Sub DiaryEntryIsDatedSavedFoundDeletedAndClosingAsksFirst()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 日記 (日記日付, 日記) VALUES ('2024/02/01(木)', '雪');")
            program.Start()
            Dim form = program.Form
            Dim diary = program.Open(Of Form3)(AddressOf form.Button40.PerformClick)
            ' 2024/03/04 is a Monday, matching the 2024/03/04(月) that the query below expects.
            Dim day As New Date(2024, 3, 4)
            program.Run(Sub()
                            diary.新規追加Button.PerformClick()
                            diary.DateTimePicker1.Value = day
                        End Sub)
            program.Type(diary.日記TextBox, "晴れ")
            program.Run(AddressOf diary.保存Button.PerformClick)
            Assert.Equal({"晴れ"}, program.Query("SELECT 日記 FROM 日記 WHERE 日記日付 = '2024/03/04(月)'"))

            ' The queued text answers the search prompt with a year and month; only that month's
            ' entry stays listed while the database keeps the other.
            program.Answer("2024/03")
            program.Run(AddressOf diary.検索Button.PerformClick)
            Assert.Equal(1, diary.日記BindingSource.Count)
            Assert.Equal({"雪"}, program.Query("SELECT 日記 FROM 日記 WHERE 日記日付 = '2024/02/01(木)'"))
            program.Answer("2024/04")
            program.Run(AddressOf diary.検索Button.PerformClick)
            Assert.Equal(0, diary.日記BindingSource.Count)
            ' 解除 clears the search and lists both entries again.
            program.Run(AddressOf diary.解除Button.PerformClick)
            Assert.Equal(2, diary.日記BindingSource.Count)

            ' Column 1 of row 1 selects the 晴れ entry, which is deleted below.
            program.CellEvent(diary.日記DataGridView, "CellClick", 1, 1)
            program.Answer(DialogResult.Yes)
            program.Run(Sub()
                            diary.削除Button.PerformClick()
                            diary.保存Button.PerformClick()
                        End Sub)
            Assert.Equal({"雪"}, program.Query("SELECT 日記 FROM 日記"))

            ' This No answers the closing question: the new 雨 entry is unsaved, so the form must
            ' stay open.
            program.Answer(DialogResult.No)
            program.Run(Sub()
                            diary.新規追加Button.PerformClick()
                            diary.DateTimePicker1.Value = day.AddDays(1)
                        End Sub)
            program.Type(diary.日記TextBox, "雨")
            ' This row has a date but no 日記; the last check expects no such row once the form has
            ' finally closed.
            program.Execute("INSERT INTO 日記 (日記ID, 日記日付) VALUES (100, '2024/05/01(水)');")
            program.Run(AddressOf diary.Close)
            Assert.True(diary.Visible)
            Assert.Equal(2, program.Query("SELECT 日記日付 FROM 日記").Count)
            Assert.Equal("未保存のデータがあります。保存せずに終了しますか?", program.Messages.Last())

            program.Answer(DialogResult.No)
            ' Saving and then typing into the focused text box makes the data unsaved again, so
            ' closing asks once more.
            program.Run(Sub()
                            diary.保存Button.PerformClick()
                            diary.ActiveControl = diary.日記TextBox
                            diary.日記TextBox.Text = "雨のち晴れ"
                            diary.Close()
                        End Sub)
            Assert.Equal("未保存のデータがあります。保存せずに終了しますか?", program.Messages.Last())
            program.Run(Sub()
                            diary.保存Button.PerformClick()
                            diary.Close()
                        End Sub)
            Assert.False(diary.Visible)
            ' A close right after a save gives the saved message instead of the question, and the
            ' form is hidden.
            Assert.Equal("保存しましました。", program.Messages.Last())
            Assert.Empty(program.Query("SELECT 日記日付 FROM 日記 WHERE 日記 IS NULL"))
        End Using
    End Sub

End Class
