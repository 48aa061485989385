''' <summary>
''' Covers the master lists on the main form: the 支出 items with add, save, search, delete and clear;
''' the 仕訳 and 固定費 lists that Button34 and Button35 bring into view; and what each delete button
''' does when its list is empty. Each step is checked in the database through Query or, where a
''' filter applies, in the bound list.
''' </summary>
Public Class MasterTests

    <Fact>
    Public Sub ExpenseItemIsAddedSavedFoundAndDeleted()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 支出 (支出内容, 仕訳) VALUES ('パン', '食費');")
            program.Start()
            Dim form = program.Form
            program.Click(form.Button16)
            program.Run(Sub()
                            ' After the add click, the row to fill is index 1, behind the seeded
                            ' パン.
                            form.支出DataGridView1.CurrentCell = form.支出DataGridView1.Rows(1).Cells(1)
                            form.支出DataGridView1.CurrentRow.Cells("支出内容").Value = "電気代"
                            form.支出DataGridView1.CurrentRow.Cells("仕訳").Value = "光熱費"
                        End Sub)
            program.Click(form.Button15)
            Assert.Equal({"光熱費"}, program.Query("SELECT 仕訳 FROM 支出 WHERE 支出内容 = '電気代'"))

            ' Part of the 仕訳 text is enough to find 電気代 and leave out パン.
            program.Run(Sub() form.TextBox2.Text = "光熱")
            program.Click(form.Button18)
            Assert.Equal({"電気代"}, form.支出BindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))
            program.Answer(DialogResult.Yes)
            ' Deletes 電気代, the only row the search left listed.
            program.Click(form.Button14)
            program.Click(form.Button15)
            Assert.Equal({"パン"}, program.Query("SELECT 支出内容 FROM 支出"))
            ' Button17 lists every item again and empties the search box.
            program.Click(form.Button17)
            Assert.Equal(1, form.支出BindingSource.Count)
            Assert.Equal("", form.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CategoryAndFixedCostAreAddedSavedAndDeletedThroughTheirMasters()
        Using program As New ProgramRunner()
            program.Start()
            Dim form = program.Form
            program.Click(form.Button34)
            ' Button34 shows GroupBox2 and hides GroupBox1; Button35 later swaps GroupBox2 for
            ' GroupBox3.
            Assert.True(form.GroupBox2.Visible)
            Assert.False(form.GroupBox1.Visible)
            For Each category In {"住居費", "食費"}
                program.Click(form.Button21)
                ' Each new row is current right after the add click, so cell 0 of the current row
                ' receives its 仕訳.
                program.Run(Sub() form.仕訳DataGridView.CurrentRow.Cells(0).Value = category)
            Next
            program.Click(form.Button20)
            Assert.Equal({"住居費", "食費"}, program.Query("SELECT 仕訳 FROM 仕訳"))
            ' The row and list counts must agree, so the grid shows no extra blank row.
            Assert.Equal(form.仕訳BindingSource.Count, form.仕訳DataGridView.RowCount)

            program.Click(form.Button35)
            Assert.True(form.GroupBox3.Visible)
            Assert.False(form.GroupBox2.Visible)
            program.Click(form.Button25)
            program.Run(Sub()
                            form.固定費DataGridView.CurrentCell = form.固定費DataGridView.Rows(0).Cells("固定費")
                            Dim row = form.固定費DataGridView.CurrentRow
                            row.Cells("固定費").Value = "家賃"
                            row.Cells("金額").Value = 50000
                            row.Cells("仕訳").Value = "住居費"
                            row.Cells("支払日").Value = "25"
                        End Sub)
            program.Click(form.Button24)
            Assert.Equal(New Object() {50000L}, program.Query("SELECT 金額 FROM 固定費 WHERE 固定費 = '家賃' AND 支払日 = '25'"))

            program.Answer(DialogResult.Yes)
            program.Click(form.Button23)
            program.Click(form.Button24)
            Assert.Empty(program.Query("SELECT 固定費 FROM 固定費"))
            program.Click(form.Button34)
            program.Answer(DialogResult.Yes)
            ' Button19 deletes one of the two 仕訳, leaving a single row.
            program.Click(form.Button19)
            program.Click(form.Button20)
            Assert.Single(program.Query("SELECT 仕訳 FROM 仕訳"))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingWithNothingListedDeletesNothing()
        Using program As New ProgramRunner()
            program.Start()
            Dim form = program.Form
            ' Each delete queues Yes first, so the question is answered if it is asked.
            Dim delete = Sub(button As Button)
                             program.Answer(DialogResult.Yes)
                             program.Click(button)
                         End Sub
            delete(form.削除Button)
            delete(form.Button28)
            delete(form.Button14)
            program.Click(form.Button34)
            delete(form.Button19)
            program.Click(form.Button35)
            delete(form.Button23)
            Dim diary = program.Open(Of Form3)(AddressOf form.Button40.PerformClick)
            program.Answer(DialogResult.Yes)
            program.Run(AddressOf diary.削除Button.PerformClick)
            ' Six identical questions, one for each delete button and nothing after any of them,
            ' so no delete with nothing listed reports anything else.
            Assert.Equal(Enumerable.Repeat("選択したデータを削除しますか?", 6), program.Messages.Skip(2))
            program.Run(AddressOf diary.Close)
        End Using
    End Sub

End Class
