Imports System.IO

Public Class BackupTests

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndRestoreBringsItBack()
        Using program As New ProgramRunner()
            ' The row is seeded before Start, so this single row is what the backup copy holds.
            program.Execute("INSERT INTO 支出 (支出内容, 仕訳) VALUES ('パン', '食費');")
            program.Start()
            Dim form = program.Form
            Dim copy As String = Path.Combine(program.Folder, "控え.mdb")
            Dim backup = program.Open(Of バックアップForm)(AddressOf form.バックアップと復元ToolStripMenuItem.PerformClick)
            program.Run(Sub()
                            backup.TextBox1.Text = copy
                            backup.バックアップButton.PerformClick()
                        End Sub)
            ' The copy must equal the database file byte for byte, so nothing may write to the
            ' database between the backup click and this read.
            Assert.Equal(File.ReadAllBytes(program.DatabaseFile), File.ReadAllBytes(copy))

            ' Changing the live table after the backup makes the restore visible: only the copied
            ' row may come back, both in the file and in the form's bound list.
            program.Execute("DELETE FROM 支出; INSERT INTO 支出 (支出内容, 仕訳) VALUES ('電気代', '光熱費');")
            program.Run(Sub() backup.復元Button.PerformClick())
            Assert.Equal({"パン"}, program.Query("SELECT 支出内容 FROM 支出"))
            Assert.Equal({"パン"}, form.支出BindingSource.Cast(Of DataRowView)().Select(Function(r) r("支出内容")))
            ' Skip(2) leaves out the first two recorded messages; the backup and the restore each
            ' add one after them.
            Assert.Equal({"バックアップしました", "復元しました"}, program.Messages.Skip(2))
            program.Run(AddressOf backup.Close)
        End Using
    End Sub

    <Fact>
    Public Sub VersionAndManualAreShown()
        Using program As New ProgramRunner()
            program.Start()
            Dim form = program.Form
            program.Run(AddressOf form.バージョン情報ToolStripMenuItem.PerformClick)
            program.Run(AddressOf form.マニュアルToolStripMenuItem.PerformClick)
            ' Indexes 2 and 3 are the first messages after the two that other tests skip, here in
            ' the order of the two clicks.
            Assert.Equal("誰でも家計簿 バージョン 1.0.0.0", program.Messages(2))
            Assert.StartsWith("誰でも家計簿 マニュアル", program.Messages(3))
        End Using
    End Sub

End Class
