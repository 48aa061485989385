' Loads the household-budget tables into a typed DataSet when the form opens, and limits the 支出データ
' and 収入データ views to the current year and month. It also checks a trial period: a start date and
' an end date are kept in the Visual Basic per-user settings store and written there on the first
' run, and the form closes once today's date text sorts after the end date. The 支出 view has a
' two-column text search. The 支出データ view has add, date-stamp and save actions, plus twelve month
' buttons that each refilter it to one month of the current year. Every handler works on the
' tables and BindingSources that Load fills and configures.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Load sorts this by 仕訳ID ascending. No filter is ever set on it in this code, so it always
    ''' exposes every 仕訳 row.
    ''' </summary>
    Friend WithEvents 仕訳BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 仕訳TableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.仕訳TableAdapter
    Friend WithEvents 仕訳DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Load sorts this by 固定費ID ascending and never filters it.
    ''' </summary>
    Friend WithEvents 固定費BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 固定費TableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.固定費TableAdapter
    Friend WithEvents 固定費DataGridView As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Load filters this to the current month by 収入日, and no month button touches it, so it keeps
    ''' showing the month of start-up.
    ''' </summary>
    Friend WithEvents 収入データBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 収入データTableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.収入データTableAdapter
    Friend WithEvents 収入データDataGridView As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' TextBox29 and TextBox3 both receive the current year during Load.
    ''' </summary>
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load colours column index 13 of this grid and of 収入データDataGridView1, so each grid needs at
    ''' least fourteen columns or Load throws.
    ''' </summary>
    Friend WithEvents 仕訳DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents 収入データDataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Holds the trial start date text in yyyy/MM/dd form, read from and saved to key Sub1. An
    ''' empty value triggers first-run registration. ライセンスTextBox2 holds the end date under key
    ''' Sub2.
    ''' </summary>
    Friend WithEvents ライセンスTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ライセンスTextBox2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load shows 試用期間Label when an end date is present and ライセンス期間Label otherwise.
    ''' </summary>
    Friend WithEvents ライセンス期間Label As System.Windows.Forms.Label
    Friend WithEvents 試用期間Label As System.Windows.Forms.Label
    Friend WithEvents 仕訳 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Runs in this order: fill the tables, restore the trial dates, apply the current-month
    ''' filters, sorts and colours, highlight this month's button, then register or check the trial.
    ''' A failed check closes the form from inside Load.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Read once from the clock and reused for the month filters, the month highlight and both
        ' trial dates, so they all agree even if midnight passes during Load.
        Dim gettoday As Date
        Dim licensekey1, licensekey2 As String
        Dim mode, sub1, sub2 As String

        ' Each TableAdapter fills its table in the shared DataSet; the filters, sorts and grids
        ' set up below all read from these tables.
        Me.収入データTableAdapter.Fill(Me.誰でも家計簿DataSet.収入データ)
        Me.固定費TableAdapter.Fill(Me.誰でも家計簿DataSet.固定費)
        Me.仕訳TableAdapter.Fill(Me.誰でも家計簿DataSet.仕訳)
        Me.仕訳TableAdapter.Fill(Me.誰でも家計簿DataSet.仕訳)
        Me.支出データTableAdapter.Fill(Me.誰でも家計簿DataSet.支出データ)
        Me.支出TableAdapter.Fill(Me.誰でも家計簿DataSet.支出)

        ' The settings are addressed as application License_kakeibo, section Mein, key Sub1 for
        ' the start date and key Sub2 for the end date. The SaveSetting calls further down must
        ' use identical names, or the next launch would find nothing and register again.
        mode = "License_kakeibo"
        sub1 = "Mein"
        sub2 = "Sub1"
        Dim sub3 As String = "Sub2"

        ' GetSetting returns the supplied default "" when the key does not exist yet, which is how
        ' the first run is recognised below.
        licensekey1 = GetSetting(mode, sub1, sub2, "")
        licensekey2 = GetSetting(mode, sub1, sub3, "")

        ライセンスTextBox1.Text = licensekey1
        ライセンスTextBox2.Text = licensekey2

        gettoday = DateTime.Now
        Dim today As String
        Dim thismonth As String

        ' In the fourth month, today is the four-digit year, a separator and 04, and the filters
        ' set next keep only rows whose 支出日 or 収入日 text starts with exactly that. The slash in a
        ' .NET format string becomes the current culture's date separator, so stored dates must
        ' use the same separator to match.
        today = gettoday.ToString("yyyy/MM")
        ' The zero-padded month alone, "01" to "12". It is used only to choose which month button
        ' to highlight.
        thismonth = gettoday.ToString("MM")

        支出データBindingSource.Filter = "支出日 Like '" & today & "%'"
        収入データBindingSource.Filter = "収入日 Like '" & today & "%'"

        支出BindingSource.Sort = "支出ID ASC"
        仕訳BindingSource.Sort = "仕訳ID ASC"
        支出データBindingSource.Sort = "支出日 ASC"
        固定費BindingSource.Sort = "固定費ID ASC"
        収入データBindingSource.Sort = "収入日 ASC"

        支出DataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.Thistle
        支出DataGridView.RowHeadersDefaultCellStyle.BackColor = Color.Thistle

        支出データDataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.Thistle
        支出データDataGridView.RowHeadersDefaultCellStyle.BackColor = Color.Thistle

        支出DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Thistle
        支出DataGridView1.RowHeadersDefaultCellStyle.BackColor = Color.Thistle

        収入データDataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.Thistle
        収入データDataGridView.RowHeadersDefaultCellStyle.BackColor = Color.Thistle

        仕訳DataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.PowderBlue
        仕訳DataGridView.RowHeadersDefaultCellStyle.BackColor = Color.PowderBlue

        固定費DataGridView.ColumnHeadersDefaultCellStyle.BackColor = Color.LightPink
        固定費DataGridView.RowHeadersDefaultCellStyle.BackColor = Color.LightPink

        仕訳DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.PowderBlue
        仕訳DataGridView1.RowHeadersDefaultCellStyle.BackColor = Color.PowderBlue

        収入データDataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.LightPink
        収入データDataGridView1.RowHeadersDefaultCellStyle.BackColor = Color.LightPink

        仕訳DataGridView1.Columns.Item(13).DefaultCellStyle.BackColor = Color.Honeydew
        収入データDataGridView1.Columns.Item(13).DefaultCellStyle.BackColor = Color.Honeydew

        ' The Integer year is converted to text implicitly.
        TextBox3.Text = Date.Now.Year
        TextBox29.Text = Date.Now.Year

        ' & binds tighter than =, so 0 & 1 is the string "01", compared with the padded month
        ' text: in the third month thismonth is "03" and Button3 turns orange. From 10 on, the
        ' right side is a number, so the text is converted and compared numerically. The orange
        ' lasts until any month button recolours all twelve.
        If thismonth = 0 & 1 Then
            Button1.BackColor = Color.Orange
        ElseIf thismonth = 0 & 2 Then
            Button2.BackColor = Color.Orange
        ElseIf thismonth = 0 & 3 Then
            Button3.BackColor = Color.Orange
        ElseIf thismonth = 0 & 4 Then
            Button4.BackColor = Color.Orange
        ElseIf thismonth = 0 & 5 Then
            Button5.BackColor = Color.Orange
        ElseIf thismonth = 0 & 6 Then
            Button6.BackColor = Color.Orange
        ElseIf thismonth = 0 & 7 Then
            Button7.BackColor = Color.Orange
        ElseIf thismonth = 0 & 8 Then
            Button8.BackColor = Color.Orange
        ElseIf thismonth = 0 & 9 Then
            Button9.BackColor = Color.Orange
        ElseIf thismonth = 10 Then
            Button10.BackColor = Color.Orange
        ElseIf thismonth = 11 Then
            Button11.BackColor = Color.Orange
        ElseIf thismonth = 12 Then
            Button12.BackColor = Color.Orange
        End If

        GroupBox1.Visible = True
        GroupBox7.Visible = True
        GroupBox2.Visible = False
        GroupBox3.Visible = False

        Dim todaystring As String
        Dim second As String
        Dim yearstring As String
        Dim monthstring As String
        Dim daystring As String
        Dim val1, val2 As String

        ' An empty start date means nothing was saved under Sub1, so a one-month trial starting
        ' today is registered and stored.
        If ライセンスTextBox1.Text = "" Then
            MessageBox.Show("試用期間の登録をします")

            todaystring = gettoday.ToString("yyyy/MM/dd")
            yearstring = gettoday.ToString("yyyy")
            monthstring = gettoday.ToString("MM")
            daystring = gettoday.ToString("dd")
            ライセンスTextBox1.Text = todaystring
            ' AddMonths keeps the day number where the next month has it and otherwise clamps to
            ' that month's last day. For example, a start on the 31st followed by a 30-day month
            ' ends on the 30th.
            second = gettoday.AddMonths(1).ToString("yyyy/MM/dd")
            ライセンスTextBox2.Text = second

            ' These repeat the names used before the GetSetting calls and must stay identical to
            ' them.
            mode = "License_kakeibo"
            sub1 = "Mein"
            sub2 = "Sub1"
            sub3 = "Sub2"
            val1 = todaystring
            val2 = second

            ' Once both dates are persisted, the next launch finds a non-empty Sub1, skips this
            ' block and goes straight to the expiry check.
            SaveSetting(mode, sub1, sub2, val1)
            SaveSetting(mode, sub1, sub3, val2)

            MessageBox.Show("試用期間は登録日から一ヶ月間です")

        End If

        Dim totalday As String

        ' After first-run registration TextBox2 is always filled, so this branch runs. The
        ' license-label path is taken only when a start date exists but the Sub2 setting is empty.
        If ライセンスTextBox2.Text <> "" Then


            試用期間Label.Visible = True
            ライセンス期間Label.Visible = False

            ' Formatted exactly like the stored end date so the two strings can be compared
            ' directly.
            totalday = gettoday.ToString("yyyy/MM/dd")


            ' The strings compare character by character, and with the year first and a
            ' zero-padded month and day that order matches date order. On the end date itself the
            ' strings are equal, so the trial still runs that day and stops the day after.
            If totalday > ライセンスTextBox2.Text Then
                MessageBox.Show("試用期間が過ぎました。継続して使用する場合はライセンスを購入してください。")
                Me.Close()
            End If

        Else
            試用期間Label.Visible = False
            ライセンス期間Label.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Filters the 支出 view, not 支出データ, to rows whose 支出内容 and 仕訳 both contain the typed text.
    ''' Single quotes are doubled because the text is placed inside quoted literals of the filter
    ''' expression. An empty box reduces its clause to '%%', which matches any text in that column.
    ''' </summary>
    Private Sub 検索Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 検索Button.Click
        Dim SyuTextBoxText As String = 支出内容TextBox.Text.Replace("'", "''")
        Dim ShiwakeTextBoxText As String = 仕訳TextBox.Text.Replace("'", "''")
        支出BindingSource.Filter = "支出内容 Like '%" & SyuTextBoxText & "%' And 仕訳 Like '%" & ShiwakeTextBoxText & "%'"
    End Sub

    ''' <summary>
    ''' Applies the same filter as the Click handler when a key is pressed while the button has
    ''' focus, which is where Enter in 仕訳TextBox leaves the focus.
    ''' </summary>
    Private Sub 検索Button_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 検索Button.KeyPress
        Dim SyuTextBoxText As String = 支出内容TextBox.Text.Replace("'", "''")
        Dim ShiwakeTextBoxText As String = 仕訳TextBox.Text.Replace("'", "''")
        支出BindingSource.Filter = "支出内容 Like '%" & SyuTextBoxText & "%' And 仕訳 Like '%" & ShiwakeTextBoxText & "%'"
    End Sub

    ''' <summary>
    ''' Together with 仕訳TextBox_KeyPress, this lets Enter step from 支出内容TextBox to 仕訳TextBox and
    ''' then to 検索Button, so a search can be typed and run without the mouse.
    ''' </summary>
    Private Sub 支出内容TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 支出内容TextBox.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True                '「Enterキー押された」を無効にする
            仕訳TextBox.Focus()                '次の入力欄にフォーカス移動
        End If
    End Sub

    Private Sub 仕訳TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 仕訳TextBox.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True                '「Enterキー押された」を無効にする
            検索Button.Focus()                '次の入力欄にフォーカス移動
        End If
    End Sub

    ''' <summary>
    ''' RemoveFilter shows every 支出 row again. Emptying both boxes keeps a later search from
    ''' silently reusing old text, and focus returns to the first box for the next search.
    ''' </summary>
    Private Sub 解除Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 解除Button.Click
        支出BindingSource.RemoveFilter()
        支出内容TextBox.Clear()
        仕訳TextBox.Clear()
        支出内容TextBox.Focus()

    End Sub

    ''' <summary>
    ''' AddNew appends a row to 支出データ and makes it the current item, so CurrentRow below is that new
    ''' row. Cell 1 then gets the picker's date followed by the first character of its localized
    ''' weekday name in brackets.
    ''' </summary>
    Private Sub 新規追加Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新規追加Button.Click
        Dim dt As Date

        支出データBindingSource.AddNew()

        ' Weekday and WeekdayName both take Sunday as the first day, so the number one returns
        ' names the right day in the other.
        dt = DateTimePicker1.Value.Date

        支出データDataGridView.CurrentRow.Cells(1).Value = DateTimePicker1.Value.Date & "(" & DateAndTime.WeekdayName(Weekday(dt, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday).Substring(0, 1) & ")"

    End Sub

    ''' <summary>
    ''' Validate pushes an open cell edit into the bound row, and EndEdit commits the pending row
    ''' into the table; without them the row being edited would be left out of Update. Update writes
    ''' back only 支出データ's added, changed and deleted rows, and no other filled table is saved here.
    ''' </summary>
    Private Sub 保存Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 保存Button.Click
        Me.Validate()
        支出データBindingSource.EndEdit()
        支出データTableAdapter.Update(Me.誰でも家計簿DataSet.支出データ)
        MessageBox.Show("保存しました")
    End Sub

    ''' <summary>
    ''' Double-clicking any cell stamps the picker's date and weekday into cell 1 of the current
    ''' row, in the same format as 新規追加Button_Click, replacing whatever that cell held. The event
    ''' arguments are not used.
    ''' </summary>
    Private Sub 支出データDataGridView_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 支出データDataGridView.CellDoubleClick
        Dim dt As Date

        dt = DateTimePicker1.Value.Date

        支出データDataGridView.CurrentRow.Cells(1).Value = DateTimePicker1.Value.Date & "(" & DateAndTime.WeekdayName(Weekday(dt, FirstDayOfWeek.Sunday), False, FirstDayOfWeek.Sunday).Substring(0, 1) & ")"
        ' Mono's double-click leaves the cell's editor open with the old text, which ending the edit
        ' writes back.
        支出データDataGridView.RefreshEdit()


    End Sub

    ''' <summary>
    ''' Every data error this grid raises, whatever its column or cause, shows this one message.
    ''' RemoveSort then drops the 支出日 ASC order set in Load, and nothing in this code sets it again.
    ''' </summary>
    Private Sub 支出データDataGridView_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles 支出データDataGridView.DataError
        MessageBox.Show("仕訳は必須入力です")
        支出データBindingSource.RemoveSort()

    End Sub


    ''' <summary>
    ''' The twelve month buttons share one pattern: clear the 支出データ filter, build a prefix from the
    ''' current year plus a two-digit month, and filter 支出日 on it. The clicked button then turns
    ''' LightGray and the other eleven MediumAquamarine, which replaces Load's orange. The year is
    ''' always the current one, and 収入データ keeps its start-up filter.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim monthfilter1 As String
        Dim nowdate1 As Date
        Dim today1 As String
        Dim thismonth1 As String

        支出データBindingSource.RemoveFilter()

        nowdate1 = DateTime.Now
        today1 = nowdate1.ToString("yyyy/")
        ' The year prefix, 0 and 1 are concatenated as text, giving the year, the separator and
        ' 01. Rows whose 支出日 starts with anything else are hidden.
        thismonth1 = today1 & 0 & 1

        monthfilter1 = "支出日 Like '" & thismonth1 & "%'"
        支出データBindingSource.Filter = monthfilter1

        Button1.BackColor = Color.LightGray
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


    ''' <summary>
    ''' Same steps as Button1_Click for the second month: the prefix ends in 02 and Button2 is
    ''' greyed.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim monthfilter2 As String
        Dim nowdate2 As Date
        Dim today2 As String
        Dim thismonth2 As String

        支出データBindingSource.RemoveFilter()

        nowdate2 = DateTime.Now
        today2 = nowdate2.ToString("yyyy/")
        thismonth2 = today2 & 0 & 2

        monthfilter2 = "支出日 Like '" & thismonth2 & "%'"
        支出データBindingSource.Filter = monthfilter2


        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.LightGray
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

    ''' <summary>
    ''' Third-month variant: the prefix ends in 03 and Button3 is greyed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim monthfilter3 As String
        Dim nowdate3 As Date
        Dim today3 As String
        Dim thismonth3 As String

        支出データBindingSource.RemoveFilter()

        nowdate3 = DateTime.Now
        today3 = nowdate3.ToString("yyyy/")
        thismonth3 = today3 & 0 & 3

        monthfilter3 = "支出日 Like '" & thismonth3 & "%'"
        支出データBindingSource.Filter = monthfilter3

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.LightGray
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

    ''' <summary>
    ''' Fourth-month variant: the prefix ends in 04 and Button4 is greyed.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim monthfilter4 As String
        Dim nowdate4 As Date
        Dim today4 As String
        Dim thismonth4 As String

        支出データBindingSource.RemoveFilter()

        nowdate4 = DateTime.Now
        today4 = nowdate4.ToString("yyyy/")
        thismonth4 = today4 & 0 & 4

        monthfilter4 = "支出日 Like '" & thismonth4 & "%'"
        支出データBindingSource.Filter = monthfilter4

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.LightGray
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Fifth-month variant: the prefix ends in 05 and Button5 is greyed.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim monthfilter5 As String
        Dim nowdate5 As Date
        Dim today5 As String
        Dim thismonth5 As String

        支出データBindingSource.RemoveFilter()

        nowdate5 = DateTime.Now
        today5 = nowdate5.ToString("yyyy/")
        thismonth5 = today5 & 0 & 5

        monthfilter5 = "支出日 Like '" & thismonth5 & "%'"
        支出データBindingSource.Filter = monthfilter5

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.LightGray
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Sixth-month variant: the prefix ends in 06 and Button6 is greyed.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim monthfilter6 As String
        Dim nowdate6 As Date
        Dim today6 As String
        Dim thismonth6 As String

        支出データBindingSource.RemoveFilter()

        nowdate6 = DateTime.Now
        today6 = nowdate6.ToString("yyyy/")
        thismonth6 = today6 & 0 & 6

        monthfilter6 = "支出日 Like '" & thismonth6 & "%'"
        支出データBindingSource.Filter = monthfilter6

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.LightGray
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine

    End Sub

    ''' <summary>
    ''' Seventh-month variant: the prefix ends in 07 and Button7 is greyed.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim monthfilter7 As String
        Dim nowdate7 As Date
        Dim today7 As String
        Dim thismonth7 As String

        支出データBindingSource.RemoveFilter()

        nowdate7 = DateTime.Now
        today7 = nowdate7.ToString("yyyy/")
        thismonth7 = today7 & 0 & 7

        monthfilter7 = "支出日 Like '" & thismonth7 & "%'"
        支出データBindingSource.Filter = monthfilter7

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.LightGray
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Eighth-month variant: the prefix ends in 08 and Button8 is greyed.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim monthfilter8 As String
        Dim nowdate8 As Date
        Dim today8 As String
        Dim thismonth8 As String

        支出データBindingSource.RemoveFilter()

        nowdate8 = DateTime.Now
        today8 = nowdate8.ToString("yyyy/")
        thismonth8 = today8 & 0 & 8

        monthfilter8 = "支出日 Like '" & thismonth8 & "%'"
        支出データBindingSource.Filter = monthfilter8

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.LightGray
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Ninth-month variant: the prefix ends in 09 and Button9 is greyed.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim monthfilter9 As String
        Dim nowdate9 As Date
        Dim today9 As String
        Dim thismonth9 As String

        支出データBindingSource.RemoveFilter()

        nowdate9 = DateTime.Now
        today9 = nowdate9.ToString("yyyy/")
        ' The leading 0 is still required here; without it the prefix would end in /9 and match no
        ' zero-padded date.
        thismonth9 = today9 & 0 & 9

        monthfilter9 = "支出日 Like '" & thismonth9 & "%'"
        支出データBindingSource.Filter = monthfilter9

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.LightGray
        Button10.BackColor = Color.MediumAquamarine
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Tenth-month variant, greying Button10.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim monthfilter10 As String
        Dim nowdate10 As Date
        Dim today10 As String
        Dim thismonth10 As String

        支出データBindingSource.RemoveFilter()


        nowdate10 = DateTime.Now
        today10 = nowdate10.ToString("yyyy/")
        ' From the tenth month on the number already has two digits, so it is appended without a 0
        ' and the prefix ends in 10.
        thismonth10 = today10 & 10

        monthfilter10 = "支出日 Like '" & thismonth10 & "%'"
        支出データBindingSource.Filter = monthfilter10

        Button1.BackColor = Color.MediumAquamarine
        Button2.BackColor = Color.MediumAquamarine
        Button3.BackColor = Color.MediumAquamarine
        Button4.BackColor = Color.MediumAquamarine
        Button5.BackColor = Color.MediumAquamarine
        Button6.BackColor = Color.MediumAquamarine
        Button7.BackColor = Color.MediumAquamarine
        Button8.BackColor = Color.MediumAquamarine
        Button9.BackColor = Color.MediumAquamarine
        Button10.BackColor = Color.LightGray
        Button11.BackColor = Color.MediumAquamarine
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Eleventh-month variant, greying Button11.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim monthfilter11 As String
        Dim nowdate11 As Date
        Dim today11 As String
        Dim thismonth11 As String

        支出データBindingSource.RemoveFilter()


        nowdate11 = DateTime.Now
        today11 = nowdate11.ToString("yyyy/")
        ' The prefix ends in 11, appended directly as in Button10_Click.
        thismonth11 = today11 & 11

        monthfilter11 = "支出日 Like '" & thismonth11 & "%'"
        支出データBindingSource.Filter = monthfilter11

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
        Button11.BackColor = Color.LightGray
        Button12.BackColor = Color.MediumAquamarine


    End Sub

    ''' <summary>
    ''' Twelfth-month variant, greying Button12.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim monthfilter12 As String
        Dim nowdate12 As Date
        Dim today12 As String
        Dim thismonth12 As String

        支出データBindingSource.RemoveFilter()


        nowdate12 = DateTime.Now
        today12 = nowdate12.ToString("yyyy/")
        ' The prefix ends in 12. Because the year is re-read from the clock on each click, this
        ' shows the current year's twelfth month, never the previous year's.
        thismonth12 = today12 & 12

        monthfilter12 = "支出日 Like '" & thismonth12 & "%'"
        支出データBindingSource.Filter = monthfilter12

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
        Button12.BackColor = Color.LightGray


    End Sub

End Class
