''' <summary>
''' Checks closing the main form: a No to the unsaved-rows question keeps the form open and the
''' tables unchanged, and a Yes lets it end, after which only rows with both a date and an amount
''' remain in 支出データ and 収入データ.
''' </summary>
Public Class CloseTests

    <Fact>
    Public Sub ClosingAsksAboutUnsavedRowsThenDeletesBlankRows()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 支出データ (支出日, 金額) VALUES (NULL, 100), ('2001/01/01(月)', NULL), ('2001/01/02(火)', 200);" &
                            "INSERT INTO 収入データ (収入日, 金額) VALUES (NULL, 100), ('2001/01/01(月)', NULL), ('2001/01/02(火)', 300);")
            program.Start()
            Dim form = program.Form
            program.Click(form.新規追加Button)
            program.Run(AddressOf form.支出データBindingSource.EndEdit)
            program.Answer(DialogResult.No)
            program.Run(AddressOf form.Close)
            Assert.False(form.IsDisposed)
            Assert.Equal(3, program.Query("SELECT 金額 FROM 支出データ").Count)

            ' Yes answers the unsaved question and No the backup question; the expected messages
            ' show the unsaved question twice because the first close was refused.
            program.Answer(DialogResult.Yes, DialogResult.No)
            form.BeginInvoke(New Action(AddressOf form.Close))
            Assert.True(program.Ended)
            Assert.Equal({"未保存のデータがあります。保存せずに終了しますか?", "未保存のデータがあります。保存せずに終了しますか?", "バックアップしますか?"}, program.Messages.Skip(2))
            Assert.Equal(New Object() {200L}, program.Query("SELECT 金額 FROM 支出データ"))
            Assert.Equal(New Object() {300L}, program.Query("SELECT 金額 FROM 収入データ"))
        End Using
    End Sub

End Class
