''' <summary>
''' Runs the 収入データ grid through the same steps as ExpenseTests: adding, redating by double-click,
''' deleting and listing all, with Button30, Button29, Button28 and Button31 in the roles the steps
''' and counts show.
''' </summary>
Public Class IncomeTests

    <Fact>
    Public Sub IncomeIsAddedDatedSavedRedatedDeletedAndAllShown()
        Using program As New ProgramRunner()
            Dim first As Date = New Date(Date.Today.Year, Date.Today.Month, 1)
            ' The 2001 row lies outside this month, so after the delete the bound list holds one
            ' row until Button31 shows both.
            program.Execute("INSERT INTO 収入データ (収入日, 収入種類, 金額) VALUES ('2001/01/25(木)', '給与', 1000), ('" & ExpenseTests.Dated(first) & "', '賞与', 2000);")
            program.Start()
            Dim form = program.Form
            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(1))
            program.Click(form.Button30)
            program.Run(Sub()
                            form.収入データDataGridView.CurrentRow.Cells(1).Value = "給与"
                            form.収入データDataGridView.CurrentRow.Cells(2).Value = 250000
                        End Sub)
            program.Click(form.Button29)
            Assert.Equal({ExpenseTests.Dated(first.AddDays(1))}, program.Query("SELECT 収入日 FROM 収入データ WHERE 金額 = 250000"))

            program.Run(Sub() form.DateTimePicker1.Value = first.AddDays(2))
            ' Column 1 of row 1 is the new 250000 row, which takes the picker's day three.
            program.CellEvent(form.収入データDataGridView, "CellDoubleClick", 1, 1)
            program.Click(form.Button29)
            Assert.Equal({ExpenseTests.Dated(first.AddDays(2))}, program.Query("SELECT 収入日 FROM 収入データ WHERE 金額 = 250000"))

            program.Answer(DialogResult.Yes)
            program.Click(form.Button28)
            program.Click(form.Button29)
            Assert.Equal(New Object() {1000L, 2000L}, program.Query("SELECT 金額 FROM 収入データ"))
            Assert.Equal(1, form.収入データBindingSource.Count)
            program.Click(form.Button31)
            Assert.Equal(2, form.収入データBindingSource.Count)
        End Using
    End Sub

End Class
