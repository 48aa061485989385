Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

Public Class PrintTests

    ' Prints twice through the button with a preview controller, answering the month's InputBox when
    ' one is asked and the print dialog, and gives the page counts and the last page number.
    Private Shared Function PrintTwice(ByVal program As ProgramRunner, ByVal button As Button, ByVal document As PrintDocument, ByVal ParamArray answers() As Object) As Integer()
        Dim preview As New PreviewPrintController()
        document.PrintController = preview
        Dim pages As New List(Of Integer)
        For i As Integer = 1 To 2
            program.Answer(answers)
            program.Answer(DialogResult.OK)
            program.Click(button)
            pages.Add(preview.GetPreviewPageInfo().Length)
        Next
        pages.Add(CInt(GetType(Form1).GetField("CurrentPage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(program.Form)))
        Return pages.ToArray()
    End Function

    Private Shared Function Rows(ByVal count As Integer, ByVal makeRow As Func(Of Integer, String)) As String
        Return String.Join(", ", Enumerable.Range(1, count).Select(makeRow))
    End Function

    <Fact>
    Public Sub ExpensesOfAMonthPrintOnTwoPagesPast28Rows()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 支出データ (支出日, 支出内容, 金額) VALUES " & Rows(30, Function(i) "('2024/05/01(水)', '品" & i & "', " & i & ")") & ", ('2024/06/01(土)', '六月', 1);")
            program.Start()
            Assert.Equal({2, 2, 2}, PrintTwice(program, program.Form.Button36, program.Form.PrintDocument1, "2024/05"))
            Assert.Equal(30, program.Form.支出データBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub IncomeOfAMonthPrintsOnOnePage()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 収入データ (収入日, 収入種類, 金額) VALUES ('2024/05/25(土)', '給与', 250000);")
            program.Start()
            Assert.Equal({1, 1, 1}, PrintTwice(program, program.Form.Button37, program.Form.PrintDocument2, "2024/05"))
            Assert.Equal(1, program.Form.収入データBindingSource.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SummariesPrintOnTwoPagesPast28Categories()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 仕訳 (仕訳) VALUES " & Rows(30, Function(i) "('仕訳" & i & "')") & ";")
            program.Start()
            program.Run(Sub() program.Form.TextBox3.Text = "2024")
            Assert.Equal({2, 2, 2}, PrintTwice(program, program.Form.Button38, program.Form.PrintDocument3))
            Assert.Equal({2, 2, 2}, PrintTwice(program, program.Form.Button39, program.Form.PrintDocument4))
        End Using
    End Sub

    <Fact>
    Public Sub DiaryMonthWithAnEntryLeftBlankPrintsOnThePrinter()
        Using program As New ProgramRunner()
            program.Execute("INSERT INTO 日記 (日記日付, 日記) VALUES ('2024/03/04(月)', '晴れ'), ('2024/03/05(火)', NULL);")
            program.Start()
            Dim diary = program.Open(Of Form3)(AddressOf program.Form.Button40.PerformClick)
            Dim printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
            Dim before As Integer = If(Directory.Exists(printed), Directory.GetFiles(printed).Length, 0)
            program.Answer("2024/03", DialogResult.OK)
            program.Run(AddressOf diary.Button37.PerformClick)
            Dim waited As Integer = 0
            While (Not Directory.Exists(printed) OrElse Directory.GetFiles(printed).Length = before) AndAlso waited < 30000
                Threading.Thread.Sleep(200)
                waited += 200
            End While
            Assert.Equal(before + 1, Directory.GetFiles(printed).Length)
            Assert.Equal(2, diary.日記BindingSource.Count)
        End Using
    End Sub

End Class
