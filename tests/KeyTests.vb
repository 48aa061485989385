Imports System.Reflection

Public Class KeyTests

    <Fact>
    Public Sub EnterMovesOnFromBoxToBox()
        Using program As New ProgramRunner()
            program.Start()
            Dim form = program.Form
            Dim focused As New List(Of String)
            ' Each chain starts with the tab to show and then lists the boxes in which Enter is
            ' pressed in turn.
            For Each chain In {({form.TabPage1, form.支出内容TextBox, form.仕訳TextBox}), ({form.TabPage4, form.TextBox1, form.TextBox2}), ({form.TabPage3, form.TextBox3})}
                program.Run(Sub()
                                form.TabControl1.SelectedTab = CType(chain(0), TabPage)
                                For Each box In chain.Skip(1)
                                    box.Focus()
                                    ' OnKeyPress is protected, so it is called through reflection
                                    ' with character 13, Enter, as if the key had been typed.
                                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
                                    focused.Add(form.ActiveControl.Name)
                                Next
                            End Sub)
            Next
            ' One entry per box pressed; the last box of each chain sends focus to a button.
            Assert.Equal({"仕訳TextBox", "検索Button", "TextBox2", "Button18", "Button27"}, focused)
        End Using
    End Sub

End Class
