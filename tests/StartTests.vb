Public Class StartTests

    <Fact>
    Public Sub FirstStartRegistersTheTrial()
        Using program As New ProgramRunner()
            program.Start()
            Assert.Equal({"試用期間の登録をします", "試用期間は登録日から一ヶ月間です"}, program.Messages)
            Assert.Equal(Date.Now.ToString("yyyy/MM/dd"), program.Form.ライセンスTextBox1.Text)
            Assert.Equal(Date.Now.AddMonths(1).ToString("yyyy/MM/dd"), program.Form.ライセンスTextBox2.Text)
            Assert.Equal(Date.Now.AddMonths(1).ToString("yyyy/MM/dd"), GetSetting("License_kakeibo", "Mein", "Sub2"))
        End Using
    End Sub

    <Fact>
    Public Sub EndedTrialSaysSoAndCloses()
        Using program As New ProgramRunner()
            SaveSetting("License_kakeibo", "Mein", "Sub1", "2020/01/01")
            SaveSetting("License_kakeibo", "Mein", "Sub2", "2020/02/01")
            program.Answer(DialogResult.OK, DialogResult.No)
            program.Start()
            Assert.True(program.Ended)
            Assert.Equal({"試用期間が過ぎました。継続して使用する場合はライセンスを購入してください。", "バックアップしますか?"}, program.Messages)
        End Using
    End Sub

End Class
