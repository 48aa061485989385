Imports System.IO
Imports 誰でも家計簿.誰でも家計簿DataSetTableAdapters

Public Class DatabaseTests

    <Fact>
    Public Sub RowIsAddedChangedAndDeletedThroughTheTableAdapterInOneRun()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 支出データ (支出日, 金額) VALUES ('2024/01/01(月)', 1);")
            ' Set before the adapter is made, so a relative Data Source resolves inside the test's
            ' folder.
            Directory.SetCurrentDirectory(program.Folder)
            Dim adapter As New 支出データTableAdapter()
            Dim data As New 誰でも家計簿DataSet()
            adapter.Fill(data.支出データ)
            Dim row = data.支出データ.Add支出データRow("2024/01/02(火)", "食費", 500, "パン", Nothing, "現金")
            adapter.Update(data.支出データ)

            Dim fresh As New 誰でも家計簿DataSet()
            adapter.Fill(fresh.支出データ)
            ' Skip(1) drops the ID column; reading through a fresh data set proves the insert
            ' reached the file and not just the in-memory table.
            Assert.Equal(New Object() {"2024/01/02(火)", "食費", 500, "パン", DBNull.Value, "現金"},
                         fresh.支出データ.FindBy支出データID(row.支出データID).ItemArray.Skip(1))

            row.金額 = 700
            adapter.Update(data.支出データ)
            ' SQLite hands integers back as Int64, hence 700L.
            Assert.Equal(New Object() {700L}, program.Query("SELECT 金額 FROM 支出データ WHERE 支出内容 = 'パン'"))
            row.Delete()
            adapter.Update(data.支出データ)
            Assert.Equal(New Object() {1L}, program.Query("SELECT 金額 FROM 支出データ"))

            ' Filling again after the delete must leave only the seeded row, with no copy of the
            ' deleted one.
            adapter.Fill(data.支出データ)
            Assert.Equal(1, data.支出データ.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheDiaryRemovesRowsWithoutDateOrText()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 日記 (日記日付, 日記) VALUES (NULL, '日付なし'), ('2024/03/04(月)', NULL), ('2024/03/05(火)', '晴れ');")
            program.Start()
            Dim diary = program.Open(Of Form3)(AddressOf program.Form.Button40.PerformClick)
            program.Run(AddressOf diary.Close)
            ' Of the three seeded rows, only the one with both 日記日付 and 日記 is expected to survive
            ' closing Form3.
            Assert.Equal({"晴れ"}, program.Query("SELECT 日記 FROM 日記"))
        End Using
    End Sub

End Class
