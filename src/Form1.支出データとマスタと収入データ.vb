' Handles the buttons and keys of a form that edits five bound lists: 支出データ, 支出, 仕訳, 固定費 and
' 収入データ, each reached through its own BindingSource. Adding, filtering and removing rows change
' only the in-memory DataSet tables behind those sources. The 支出, 仕訳 and 固定費 save buttons push the
' changes to the database through their TableAdapters, which is why each delete ends by asking the
' user to save. Button1 to Button12 form a month strip whose colours follow the month filter on
' 支出データ: Button13 lights the current month, and 全データButton clears both the filter and the
' highlight. Enter in TextBox1, TextBox2 and TextBox3 moves focus forward, so a search can be
' typed and run from the keyboard.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class, such as TextBox2.KeyPress, can
    ''' attach to it; TextBox2 holds the 仕訳 part of the 支出 search.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Target of the Enter key in TextBox3; it is declared WithEvents so that Handles clauses can
    ''' bind its events.
    ''' </summary>
    Friend WithEvents Button27 As System.Windows.Forms.Button

#Region "抽出処理[月毎]"
    '抽出処理
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

        ' Two views of the same moment: monthlong is the year/month prefix used in the filter, and
        ' month is the bare month that picks which of Button1 to Button12 to highlight.
        Dim monthlong As String
        Dim month As String

        ' Read once, so the filter prefix and the highlighted button both come from the same
        ' instant of the local clock.
        Dim dt = DateTime.Now

        ' The filter keeps only rows whose 支出日 text starts with this prefix, so 支出日 must be stored
        ' with the year first and a two-digit month. In a .NET custom format the slash is replaced
        ' by the current culture's date separator, so the stored text must use that same separator
        ' to match.
        monthlong = dt.ToString("yyyy/MM")
        ' Always two digits, for example 03 for March, which is why the branches below compare
        ' against 0 & 3 rather than 3.
        month = dt.ToString("MM")

        支出データBindingSource.RemoveFilter()
        'Filter property sets or returns a filter to apply to the records in the underlying data source.
        '↓指定した文字列で部分一致する日付を抽出
        支出データBindingSource.Filter = "支出日 Like '" + monthlong + "%'"

        If month = 0 & 1 Then
            ' Concatenation binds tighter than =, so 0 & 1 becomes the string 01 and the test is a
            ' plain string match against month. Each branch sets all twelve buttons, one Orange
            ' and the rest MediumAquamarine, so a highlight left by an earlier call is
            ' overwritten.
            Button1.BackColor = Color.Orange
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 2 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.Orange
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 3 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.Orange
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 4 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.Orange
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 5 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.Orange
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 6 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.Orange
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 7 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.Orange
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 8 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.Orange
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 0 & 9 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.Orange
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 10 Then
            ' From October to December, month is compared with an Integer, so it is converted to a
            ' number first: the text 10 equals 10. At most one branch matches, since month holds a
            ' single value from 01 to 12.
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.Orange
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 11 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.Orange
            Button12.BackColor = Color.MediumAquamarine

        ElseIf month = 12 Then
            Button1.BackColor = Color.MediumAquamarine
            Button2.BackColor = Color.MediumAquamarine
            Button3.BackColor = Color.MediumAquamarine
            Button4.BackColor = Color.MediumAquamarine
            Button5.BackColor = Color.MediumAquamarine
            Button6.BackColor = Color.MediumAquamarine
            Button7.BackColor = Color.MediumAquamarine
            Button8.BackColor = Color.MediumAquamarine
            Button9.BackColor = Color.MediumAquamarine
            Button10.BackColor = Color.MediumAquamarine
            Button11.BackColor = Color.MediumAquamarine
            Button12.BackColor = Color.Orange
        End If

    End Sub

#End Region

    Private Sub 全データButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全データButton.Click

        支出データBindingSource.RemoveFilter()

        ' Undoes both effects of Button13: the 支出データ filter is removed and all twelve month
        ' buttons return to the unselected colour. Filters on the other sources stay as they are.
        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

#Region "支出データBindingSource"

    Private Sub 削除Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 削除Button.Click

        ' Nothing is removed unless the user answers Yes and a row is current; when there is no
        ' current item, a confirmed click does nothing.
        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?",
                            "削除確認",
                              MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes AndAlso 支出データBindingSource.Current IsNot Nothing Then

            '「はい」が選択された時の処理
            支出データBindingSource.RemoveCurrent()
            ' RemoveCurrent only takes the row out of the bound table, so the message reminds the
            ' user that the database still holds it until the changes are written.
            MessageBox.Show("削除しました、保存してください。")

        End If

    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click

        Dim selecttext As String

        ' The third column of the selected 支出データ row becomes a partial-match filter on
        ' 支出BindingSource, which is a different list from this grid. With no row selected nothing
        ' changes, and an empty cell matches every item. Single quotes are doubled so the text
        ' cannot close the string literal.
        If 支出データDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        selecttext = 支出データDataGridView.CurrentRow.Cells(2).Value.ToString()

        支出BindingSource.Filter = "支出内容 Like '%" + Replace(selecttext, "'", "''") + "%'"

    End Sub

#End Region

#Region "支出BindingSource"
    ''' <summary>
    ''' AddNew appends a blank row to 支出 and makes it the current item; the row reaches the database
    ''' only when Button15 saves.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        支出BindingSource.AddNew()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click

        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?",
                                    "削除確認",
                                      MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)
        ' Uses the same confirm-then-remove rule as the other delete buttons; under a filter, the
        ' row removed is the current one among those shown.
        If result = Windows.Forms.DialogResult.Yes AndAlso 支出BindingSource.Current IsNot Nothing Then

            '「はい」が選択された時の処理
            支出BindingSource.RemoveCurrent()
            MessageBox.Show("削除しました、保存してください。")
        End If

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Order matters here. Validate pushes the focused control's pending text into its binding,
        ' and EndEdit commits the current row's edit into the 支出 table. Only then does Update send
        ' the table's added, changed and deleted rows to the database. Skipping either earlier
        ' step can leave the last edit unsaved.
        Validate()
        支出BindingSource.EndEdit()
        支出TableAdapter.Update(誰でも家計簿DataSet.支出)
        ' Shown only after Update returns; if Update throws, the exception leaves the handler
        ' before this line.
        MessageBox.Show("保存しました")
    End Sub

    ''' <summary>
    ''' The two conditions are joined with And, and each box's text is wrapped in % so that it
    ''' matches anywhere in its field. Doubling single quotes keeps typed text inside the literal:
    ''' a'b becomes a''b, which the filter reads back as a'b. An empty box contributes '%%'.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        支出BindingSource.Filter = "支出内容 Like '%" + Replace(TextBox1.Text, "'", "''") + "%' And 仕訳 Like '%" + Replace(TextBox2.Text, "'", "''") + "%'"
    End Sub

    ''' <summary>
    ''' Reapplies the same filter as Button18_Click on each KeyPress the button receives, so the two
    ''' expressions must be changed together.
    ''' </summary>
    Private Sub Button18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Button18.KeyPress
        支出BindingSource.Filter = "支出内容 Like '%" + Replace(TextBox1.Text, "'", "''") + "%' And 仕訳 Like '%" + Replace(TextBox2.Text, "'", "''") + "%'"
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        支出BindingSource.RemoveFilter()
        ' Clearing both boxes and returning focus to TextBox1 restarts the keyboard path from
        ' TextBox1 to TextBox2 to Button18.
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Enter is marked handled so the box does not take the carriage return, and focus moves on to
    ''' the 仕訳 box.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        '押されたキーが「Enter」かどうか調べる
        If e.KeyChar = ControlChars.Cr Then
            'イベントをキャンセルする
            e.Handled = True

            TextBox2.Focus()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        '押されたキーが「Enter」かどうか調べる
        If e.KeyChar = ControlChars.Cr Then
            'イベントをキャンセルする
            e.Handled = True

            ' Moving focus to Button18 lets the next key reach the search button, so the search
            ' runs without the mouse.
            Button18.Focus()
        End If
    End Sub

#End Region

#Region "仕訳BindingSource"

    ''' <summary>
    ''' Adds a new 仕訳 row, which becomes current after AddNew and is stored only when Button20
    ''' saves.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        仕訳BindingSource.AddNew()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?",
                                    "削除確認",
                                      MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)
        ' Uses the same confirmation rule as the other delete buttons; the removal stays in the 仕訳
        ' table until Button20 writes it.
        If result = Windows.Forms.DialogResult.Yes AndAlso 仕訳BindingSource.Current IsNot Nothing Then

            '「はい」が選択された時の処理
            仕訳BindingSource.RemoveCurrent()
            MessageBox.Show("削除しました、保存してください。")
        End If


    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Uses the same Validate, EndEdit, Update order as Button15, applied to the 仕訳 table.
        Validate()
        仕訳BindingSource.EndEdit()
        仕訳TableAdapter.Update(誰でも家計簿DataSet.仕訳)
        MessageBox.Show("保存しました")
    End Sub

#End Region

#Region "固定費"

    ''' <summary>
    ''' Adds a new 固定費 row, which is kept only in the DataSet until Button24 saves.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        固定費BindingSource.AddNew()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click

        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?",
                                         "削除確認",
                                         MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes AndAlso 固定費BindingSource.Current IsNot Nothing Then

            '「はい」が選択された時の処理
            固定費BindingSource.RemoveCurrent()
            MessageBox.Show("削除しました、保存してください。")

        End If

    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Uses the same commit order as the other save buttons, applied to the 固定費 table.
        Validate()
        固定費BindingSource.EndEdit()
        固定費TableAdapter.Update(誰でも家計簿DataSet.固定費)
        MessageBox.Show("保存しました")
    End Sub

    ''' <summary>
    ''' Enter in TextBox3 is swallowed and focus jumps to Button27, following the same pattern as
    ''' TextBox1 and TextBox2.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        'Enter keyが、押されたかどうか調べる
        If e.KeyChar = ControlChars.Cr Then
            'イベントをキャンセルする
            e.Handled = True

            'ボタンオブジェクトに対してフォーカスをあてる
            Button27.Focus()

        End If
    End Sub

#End Region

#Region "収入データグリッド"

    ''' <summary>
    ''' Fills column 0 of the current row, not the cell that was double-clicked, with the picker's
    ''' date followed by a one-character weekday in brackets. Because Value.Date sets the time to
    ''' midnight, concatenating it gives the date alone, with no time part.
    ''' </summary>
    Private Sub 収入データDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 収入データDataGridView.CellDoubleClick

        ' With Sunday as the first day, Weekday returns 1 for Sunday through 7 for Saturday.
        ' WeekdayName is given the same first day, so the number maps back to the right name.
        ' Substring(0, 1) keeps its first character; under a Japanese culture, a Sunday gives 日,
        ' so the cell reads as the date followed by (日).
        Dim dt = DateTimePicker1.Value.Date

        収入データDataGridView.CurrentRow.Cells(0).Value = _
            DateTimePicker1.Value.Date & _
            "(" & WeekdayName(Weekday(dt, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday).Substring(0, 1) & ")"
        ' Mono's double-click leaves the cell's editor open with the old text, which ending the edit
        ' writes back.
        収入データDataGridView.RefreshEdit()

    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click

        収入データBindingSource.AddNew()

        ' The write below relies on AddNew having made the new row the grid's current row. That
        ' row receives the same date-and-weekday text as a double-click.
        Dim dt = DateTimePicker1.Value.Date

        収入データDataGridView.CurrentRow.Cells(0).Value = _
            DateTimePicker1.Value.Date & _
            "(" & WeekdayName(Weekday(dt, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday).Substring(0, 1) & ")"

    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click

        Dim result As DialogResult = MessageBox.Show("選択したデータを削除しますか?", _
                                   "削除確認", _
                                     MessageBoxButtons.YesNo, _
                                        MessageBoxIcon.Question)
        ' Uses the same confirmation rule as the other delete buttons; the removal from 収入データ is
        ' kept only in the bound table until it is saved.
        If result = Windows.Forms.DialogResult.Yes AndAlso 収入データBindingSource.Current IsNot Nothing Then

            '「はい」が選択された時の処理
            収入データBindingSource.RemoveCurrent()
            MessageBox.Show("削除しました、保存してください。")

        End If


    End Sub


#End Region

End Class
