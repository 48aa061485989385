<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.支出BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ファイルToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.バックアップと復元ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.マニュアルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.試用期間Label = New System.Windows.Forms.Label()
        Me.ライセンス期間Label = New System.Windows.Forms.Label()
        Me.ライセンスTextBox1 = New System.Windows.Forms.TextBox()
        Me.ライセンスTextBox2 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.支出データ入力GroupBox = New System.Windows.Forms.GroupBox()
        Me.新規追加Button = New System.Windows.Forms.Button()
        Me.保存Button = New System.Windows.Forms.Button()
        Me.削除Button = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.全データButton = New System.Windows.Forms.Button()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.支出データDataGridView = New 誰でも家計簿.日付順DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.支払方法 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.仕訳検索GroupBox = New System.Windows.Forms.GroupBox()
        Me.支出内容 = New System.Windows.Forms.Label()
        Me.支出内容TextBox = New System.Windows.Forms.TextBox()
        Me.仕訳Label = New System.Windows.Forms.Label()
        Me.仕訳TextBox = New System.Windows.Forms.TextBox()
        Me.検索Button = New System.Windows.Forms.Button()
        Me.解除Button = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.支出DataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.収入データDataGridView = New 誰でも家計簿.日付順DataGridView()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.収入データDataGridView1 = New 誰でも家計簿.空行DataGridView()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.仕訳DataGridView1 = New 誰でも家計簿.空行DataGridView()
        Me.仕訳 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.支出DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.仕訳DataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.固定費DataGridView = New System.Windows.Forms.DataGridView()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.誰でも家計簿DataSet = New 誰でも家計簿.誰でも家計簿DataSet()
        Me.支出BindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.支出TableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.支出TableAdapter()
        Me.支出データBindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.支出データTableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.支出データTableAdapter()
        Me.仕訳BindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.仕訳TableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.仕訳TableAdapter()
        Me.固定費BindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.固定費TableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.固定費TableAdapter()
        Me.収入データBindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.収入データTableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.収入データTableAdapter()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument3 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument4 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument3.DefaultPageSettings.Landscape = True
        CType(Me.支出BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.支出データDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.支出DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.収入データDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.収入データDataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.仕訳DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.支出DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.仕訳DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.固定費DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.支出BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.支出データBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.仕訳BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.固定費BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.収入データBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.支出BindingNavigator.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.支出データ入力GroupBox.SuspendLayout()
        Me.仕訳検索GroupBox.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        '支出BindingNavigator
        '
        Me.支出BindingNavigator.AddNewItem = Nothing
        Me.支出BindingNavigator.CountItem = Nothing
        Me.支出BindingNavigator.DeleteItem = Nothing
        Me.支出BindingNavigator.MoveFirstItem = Nothing
        Me.支出BindingNavigator.MoveLastItem = Nothing
        Me.支出BindingNavigator.MoveNextItem = Nothing
        Me.支出BindingNavigator.MovePreviousItem = Nothing
        Me.支出BindingNavigator.PositionItem = Nothing
        Me.支出BindingNavigator.BindingSource = Me.支出BindingSource
        Me.支出BindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripDropDownButton, Me.ToolStripDropDownButton1})
        Me.支出BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.支出BindingNavigator.Name = "支出BindingNavigator"
        Me.支出BindingNavigator.Size = New System.Drawing.Size(1000, 25)
        '
        'ファイルToolStripDropDownButton
        '
        Me.ファイルToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バックアップと復元ToolStripMenuItem})
        Me.ファイルToolStripDropDownButton.Name = "ファイルToolStripDropDownButton"
        Me.ファイルToolStripDropDownButton.Text = "ファイル"
        '
        'バックアップと復元ToolStripMenuItem
        '
        Me.バックアップと復元ToolStripMenuItem.Name = "バックアップと復元ToolStripMenuItem"
        Me.バックアップと復元ToolStripMenuItem.Text = "バックアップと復元"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.バージョン情報ToolStripMenuItem, Me.マニュアルToolStripMenuItem})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "ヘルプ"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'マニュアルToolStripMenuItem
        '
        Me.マニュアルToolStripMenuItem.Name = "マニュアルToolStripMenuItem"
        Me.マニュアルToolStripMenuItem.Text = "マニュアル"
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(200, 0)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(60, 23)
        Me.Button40.Text = "日記"
        Me.Button40.BackColor = System.Drawing.Color.Plum
        Me.Button40.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(480, 2)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(130, 19)
        '
        '試用期間Label
        '
        Me.試用期間Label.AutoSize = True
        Me.試用期間Label.Location = New System.Drawing.Point(630, 5)
        Me.試用期間Label.Name = "試用期間Label"
        Me.試用期間Label.Text = "試用期間"
        '
        'ライセンス期間Label
        '
        Me.ライセンス期間Label.AutoSize = True
        Me.ライセンス期間Label.Location = New System.Drawing.Point(630, 5)
        Me.ライセンス期間Label.Name = "ライセンス期間Label"
        Me.ライセンス期間Label.Text = "ライセンス期間"
        '
        'ライセンスTextBox1
        '
        Me.ライセンスTextBox1.Location = New System.Drawing.Point(720, 2)
        Me.ライセンスTextBox1.Name = "ライセンスTextBox1"
        Me.ライセンスTextBox1.Size = New System.Drawing.Size(90, 19)
        Me.ライセンスTextBox1.ReadOnly = True
        '
        'ライセンスTextBox2
        '
        Me.ライセンスTextBox2.Location = New System.Drawing.Point(830, 2)
        Me.ライセンスTextBox2.Name = "ライセンスTextBox2"
        Me.ライセンスTextBox2.Size = New System.Drawing.Size(90, 19)
        Me.ライセンスTextBox2.ReadOnly = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 612)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.支出DataGridView)
        Me.TabPage1.Controls.Add(Me.仕訳検索GroupBox)
        Me.TabPage1.Controls.Add(Me.支出データDataGridView)
        Me.TabPage1.Controls.Add(Me.TextBox56)
        Me.TabPage1.Controls.Add(Me.支出データ入力GroupBox)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 586)
        Me.TabPage1.Text = "支出"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.収入データDataGridView)
        Me.TabPage2.Controls.Add(Me.TextBox57)
        Me.TabPage2.Controls.Add(Me.Button37)
        Me.TabPage2.Controls.Add(Me.Button31)
        Me.TabPage2.Controls.Add(Me.Button28)
        Me.TabPage2.Controls.Add(Me.Button29)
        Me.TabPage2.Controls.Add(Me.Button30)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(992, 586)
        Me.TabPage2.Text = "収入"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TextBox28)
        Me.TabPage3.Controls.Add(Me.TextBox16)
        Me.TabPage3.Controls.Add(Me.TextBox15)
        Me.TabPage3.Controls.Add(Me.TextBox14)
        Me.TabPage3.Controls.Add(Me.TextBox13)
        Me.TabPage3.Controls.Add(Me.TextBox12)
        Me.TabPage3.Controls.Add(Me.TextBox11)
        Me.TabPage3.Controls.Add(Me.TextBox10)
        Me.TabPage3.Controls.Add(Me.TextBox9)
        Me.TabPage3.Controls.Add(Me.TextBox8)
        Me.TabPage3.Controls.Add(Me.TextBox7)
        Me.TabPage3.Controls.Add(Me.TextBox6)
        Me.TabPage3.Controls.Add(Me.TextBox5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.仕訳DataGridView1)
        Me.TabPage3.Controls.Add(Me.TextBox55)
        Me.TabPage3.Controls.Add(Me.TextBox54)
        Me.TabPage3.Controls.Add(Me.TextBox53)
        Me.TabPage3.Controls.Add(Me.TextBox52)
        Me.TabPage3.Controls.Add(Me.TextBox51)
        Me.TabPage3.Controls.Add(Me.TextBox50)
        Me.TabPage3.Controls.Add(Me.TextBox49)
        Me.TabPage3.Controls.Add(Me.TextBox48)
        Me.TabPage3.Controls.Add(Me.TextBox47)
        Me.TabPage3.Controls.Add(Me.TextBox46)
        Me.TabPage3.Controls.Add(Me.TextBox45)
        Me.TabPage3.Controls.Add(Me.TextBox44)
        Me.TabPage3.Controls.Add(Me.TextBox43)
        Me.TabPage3.Controls.Add(Me.収入データDataGridView1)
        Me.TabPage3.Controls.Add(Me.TextBox42)
        Me.TabPage3.Controls.Add(Me.TextBox41)
        Me.TabPage3.Controls.Add(Me.TextBox40)
        Me.TabPage3.Controls.Add(Me.TextBox39)
        Me.TabPage3.Controls.Add(Me.TextBox38)
        Me.TabPage3.Controls.Add(Me.TextBox37)
        Me.TabPage3.Controls.Add(Me.TextBox36)
        Me.TabPage3.Controls.Add(Me.TextBox35)
        Me.TabPage3.Controls.Add(Me.TextBox34)
        Me.TabPage3.Controls.Add(Me.TextBox33)
        Me.TabPage3.Controls.Add(Me.TextBox32)
        Me.TabPage3.Controls.Add(Me.TextBox31)
        Me.TabPage3.Controls.Add(Me.TextBox30)
        Me.TabPage3.Controls.Add(Me.TextBox29)
        Me.TabPage3.Controls.Add(Me.Button39)
        Me.TabPage3.Controls.Add(Me.Button38)
        Me.TabPage3.Controls.Add(Me.Button32)
        Me.TabPage3.Controls.Add(Me.Button27)
        Me.TabPage3.Controls.Add(Me.Label3)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(992, 586)
        Me.TabPage3.Text = "集計"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.Button35)
        Me.TabPage4.Controls.Add(Me.Button34)
        Me.TabPage4.Controls.Add(Me.Button33)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(992, 586)
        Me.TabPage4.Text = "マスタ"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        '支出データ入力GroupBox
        '
        Me.支出データ入力GroupBox.Controls.Add(Me.全データButton)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button13)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button12)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button11)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button10)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button9)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button8)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button7)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button6)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button5)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button4)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button3)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button2)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button1)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button36)
        Me.支出データ入力GroupBox.Controls.Add(Me.Button22)
        Me.支出データ入力GroupBox.Controls.Add(Me.削除Button)
        Me.支出データ入力GroupBox.Controls.Add(Me.保存Button)
        Me.支出データ入力GroupBox.Controls.Add(Me.新規追加Button)
        Me.支出データ入力GroupBox.Location = New System.Drawing.Point(6, 6)
        Me.支出データ入力GroupBox.Name = "支出データ入力GroupBox"
        Me.支出データ入力GroupBox.Size = New System.Drawing.Size(620, 84)
        Me.支出データ入力GroupBox.Text = "支出データ入力"
        '
        '新規追加Button
        '
        Me.新規追加Button.Location = New System.Drawing.Point(8, 18)
        Me.新規追加Button.Name = "新規追加Button"
        Me.新規追加Button.Size = New System.Drawing.Size(75, 23)
        Me.新規追加Button.Text = "新規追加"
        Me.新規追加Button.UseVisualStyleBackColor = True
        '
        '保存Button
        '
        Me.保存Button.Location = New System.Drawing.Point(88, 18)
        Me.保存Button.Name = "保存Button"
        Me.保存Button.Size = New System.Drawing.Size(75, 23)
        Me.保存Button.Text = "保存"
        Me.保存Button.UseVisualStyleBackColor = True
        '
        '削除Button
        '
        Me.削除Button.Location = New System.Drawing.Point(168, 18)
        Me.削除Button.Name = "削除Button"
        Me.削除Button.Size = New System.Drawing.Size(75, 23)
        Me.削除Button.Text = "削除"
        Me.削除Button.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(248, 18)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(110, 23)
        Me.Button22.Text = "固定費から入力"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(362, 18)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(75, 23)
        Me.Button36.Text = "印刷"
        Me.Button36.BackColor = System.Drawing.Color.Plum
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 50)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.Text = "1月"
        Me.Button1.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(50, 50)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.Text = "2月"
        Me.Button2.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(92, 50)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.Text = "3月"
        Me.Button3.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(134, 50)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(40, 23)
        Me.Button4.Text = "4月"
        Me.Button4.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(176, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(40, 23)
        Me.Button5.Text = "5月"
        Me.Button5.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(218, 50)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 23)
        Me.Button6.Text = "6月"
        Me.Button6.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(260, 50)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 23)
        Me.Button7.Text = "7月"
        Me.Button7.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(302, 50)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 23)
        Me.Button8.Text = "8月"
        Me.Button8.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(344, 50)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(40, 23)
        Me.Button9.Text = "9月"
        Me.Button9.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(386, 50)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(40, 23)
        Me.Button10.Text = "10月"
        Me.Button10.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(428, 50)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(40, 23)
        Me.Button11.Text = "11月"
        Me.Button11.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(470, 50)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(40, 23)
        Me.Button12.Text = "12月"
        Me.Button12.BackColor = System.Drawing.Color.MediumAquamarine
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(512, 50)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(45, 23)
        Me.Button13.Text = "今月"
        Me.Button13.UseVisualStyleBackColor = True
        '
        '全データButton
        '
        Me.全データButton.Location = New System.Drawing.Point(560, 50)
        Me.全データButton.Name = "全データButton"
        Me.全データButton.Size = New System.Drawing.Size(55, 23)
        Me.全データButton.Text = "全データ"
        Me.全データButton.UseVisualStyleBackColor = True
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(450, 24)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(100, 19)
        Me.TextBox56.Visible = False
        '
        '支出データDataGridView
        '
        Me.支出データDataGridView.AllowUserToAddRows = False
        Me.支出データDataGridView.AutoGenerateColumns = False
        Me.支出データDataGridView.BackgroundColor = System.Drawing.Color.Lavender
        Me.支出データDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn6, Me.支払方法, Me.DataGridViewTextBoxColumn9})
        Me.支出データDataGridView.DataSource = Me.支出データBindingSource
        Me.支出データDataGridView.EnableHeadersVisualStyles = False
        Me.支出データDataGridView.Location = New System.Drawing.Point(6, 96)
        Me.支出データDataGridView.Name = "支出データDataGridView"
        Me.支出データDataGridView.RowTemplate.Height = 21
        Me.支出データDataGridView.Size = New System.Drawing.Size(620, 484)
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "支出データID"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "支出日"
        Me.DataGridViewTextBoxColumn5.HeaderText = "日付"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 100
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "支出内容"
        Me.DataGridViewTextBoxColumn8.HeaderText = "支出内容"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "金額"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn7.HeaderText = "金額"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "仕訳"
        Me.DataGridViewTextBoxColumn6.DataSource = Me.仕訳BindingSource
        Me.DataGridViewTextBoxColumn6.DisplayMember = "仕訳"
        Me.DataGridViewTextBoxColumn6.ValueMember = "仕訳"
        Me.DataGridViewTextBoxColumn6.HeaderText = "仕訳"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        '支払方法
        '
        Me.支払方法.DataPropertyName = "支払方法"
        Me.支払方法.Items.AddRange(New Object() {"現金", "クレジットカード", "口座振替", "振込"})
        Me.支払方法.HeaderText = "支払方法"
        Me.支払方法.Name = "支払方法"
        Me.支払方法.Width = 90
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "備考"
        Me.DataGridViewTextBoxColumn9.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 100
        '
        '仕訳検索GroupBox
        '
        Me.仕訳検索GroupBox.Controls.Add(Me.Button26)
        Me.仕訳検索GroupBox.Controls.Add(Me.解除Button)
        Me.仕訳検索GroupBox.Controls.Add(Me.検索Button)
        Me.仕訳検索GroupBox.Controls.Add(Me.仕訳TextBox)
        Me.仕訳検索GroupBox.Controls.Add(Me.仕訳Label)
        Me.仕訳検索GroupBox.Controls.Add(Me.支出内容TextBox)
        Me.仕訳検索GroupBox.Controls.Add(Me.支出内容)
        Me.仕訳検索GroupBox.Location = New System.Drawing.Point(632, 6)
        Me.仕訳検索GroupBox.Name = "仕訳検索GroupBox"
        Me.仕訳検索GroupBox.Size = New System.Drawing.Size(350, 84)
        Me.仕訳検索GroupBox.Text = "支出検索"
        '
        '支出内容
        '
        Me.支出内容.AutoSize = True
        Me.支出内容.Location = New System.Drawing.Point(6, 22)
        Me.支出内容.Name = "支出内容"
        Me.支出内容.Text = "支出内容"
        '
        '支出内容TextBox
        '
        Me.支出内容TextBox.Location = New System.Drawing.Point(60, 19)
        Me.支出内容TextBox.Name = "支出内容TextBox"
        Me.支出内容TextBox.Size = New System.Drawing.Size(100, 19)
        '
        '仕訳Label
        '
        Me.仕訳Label.AutoSize = True
        Me.仕訳Label.Location = New System.Drawing.Point(170, 22)
        Me.仕訳Label.Name = "仕訳Label"
        Me.仕訳Label.Text = "仕訳"
        '
        '仕訳TextBox
        '
        Me.仕訳TextBox.Location = New System.Drawing.Point(206, 19)
        Me.仕訳TextBox.Name = "仕訳TextBox"
        Me.仕訳TextBox.Size = New System.Drawing.Size(80, 19)
        '
        '検索Button
        '
        Me.検索Button.Location = New System.Drawing.Point(8, 50)
        Me.検索Button.Name = "検索Button"
        Me.検索Button.Size = New System.Drawing.Size(75, 23)
        Me.検索Button.Text = "検索"
        Me.検索Button.BackColor = System.Drawing.Color.LightSkyBlue
        Me.検索Button.UseVisualStyleBackColor = False
        '
        '解除Button
        '
        Me.解除Button.Location = New System.Drawing.Point(88, 50)
        Me.解除Button.Name = "解除Button"
        Me.解除Button.Size = New System.Drawing.Size(75, 23)
        Me.解除Button.Text = "解除"
        Me.解除Button.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(168, 50)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(120, 23)
        Me.Button26.Text = "選択中の支出内容"
        Me.Button26.UseVisualStyleBackColor = True
        '
        '支出DataGridView
        '
        Me.支出DataGridView.AllowUserToAddRows = False
        Me.支出DataGridView.AutoGenerateColumns = False
        Me.支出DataGridView.BackgroundColor = System.Drawing.Color.Lavender
        Me.支出DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.支出DataGridView.DataSource = Me.支出BindingSource
        Me.支出DataGridView.EnableHeadersVisualStyles = False
        Me.支出DataGridView.Location = New System.Drawing.Point(632, 96)
        Me.支出DataGridView.Name = "支出DataGridView"
        Me.支出DataGridView.RowTemplate.Height = 21
        Me.支出DataGridView.Size = New System.Drawing.Size(350, 484)
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "支出ID"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "支出内容"
        Me.DataGridViewTextBoxColumn2.HeaderText = "支出内容"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 140
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "仕訳"
        Me.DataGridViewTextBoxColumn3.HeaderText = "仕訳"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(6, 6)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(75, 23)
        Me.Button30.Text = "新規追加"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(86, 6)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(75, 23)
        Me.Button29.Text = "保存"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(166, 6)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(75, 23)
        Me.Button28.Text = "削除"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(246, 6)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(75, 23)
        Me.Button31.Text = "全データ"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(326, 6)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(75, 23)
        Me.Button37.Text = "印刷"
        Me.Button37.BackColor = System.Drawing.Color.Plum
        Me.Button37.UseVisualStyleBackColor = False
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(410, 8)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(100, 19)
        Me.TextBox57.Visible = False
        '
        '収入データDataGridView
        '
        Me.収入データDataGridView.AllowUserToAddRows = False
        Me.収入データDataGridView.AutoGenerateColumns = False
        Me.収入データDataGridView.BackgroundColor = System.Drawing.Color.Lavender
        Me.収入データDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27})
        Me.収入データDataGridView.DataSource = Me.収入データBindingSource
        Me.収入データDataGridView.EnableHeadersVisualStyles = False
        Me.収入データDataGridView.Location = New System.Drawing.Point(6, 36)
        Me.収入データDataGridView.Name = "収入データDataGridView"
        Me.収入データDataGridView.RowTemplate.Height = 21
        Me.収入データDataGridView.Size = New System.Drawing.Size(620, 544)
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "収入日"
        Me.DataGridViewTextBoxColumn24.HeaderText = "日付"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 100
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "収入種類"
        Me.DataGridViewTextBoxColumn25.HeaderText = "収入種類"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 120
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "金額"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn26.HeaderText = "金額"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "備考"
        Me.DataGridViewTextBoxColumn27.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Width = 200
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(6, 8)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(60, 19)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(68, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "年"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(90, 6)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(75, 23)
        Me.Button27.Text = "月別集計"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(170, 6)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 23)
        Me.Button32.Text = "年別集計"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(250, 6)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(90, 23)
        Me.Button38.Text = "月別集計印刷"
        Me.Button38.BackColor = System.Drawing.Color.Plum
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(344, 6)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(90, 23)
        Me.Button39.Text = "年別集計印刷"
        Me.Button39.BackColor = System.Drawing.Color.Plum
        Me.Button39.UseVisualStyleBackColor = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(440, 8)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(60, 19)
        Me.TextBox29.ReadOnly = True
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(126, 40)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(60, 19)
        Me.TextBox30.Visible = False
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(186, 40)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(60, 19)
        Me.TextBox31.Visible = False
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(246, 40)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(60, 19)
        Me.TextBox32.Visible = False
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(306, 40)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(60, 19)
        Me.TextBox33.Visible = False
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(366, 40)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(60, 19)
        Me.TextBox34.Visible = False
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(426, 40)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(60, 19)
        Me.TextBox35.Visible = False
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(486, 40)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(60, 19)
        Me.TextBox36.Visible = False
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(546, 40)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(60, 19)
        Me.TextBox37.Visible = False
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(606, 40)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(60, 19)
        Me.TextBox38.Visible = False
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(666, 40)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(60, 19)
        Me.TextBox39.Visible = False
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(726, 40)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(60, 19)
        Me.TextBox40.Visible = False
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(786, 40)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(60, 19)
        Me.TextBox41.Visible = False
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(846, 40)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(60, 19)
        Me.TextBox42.Visible = False
        '
        '収入データDataGridView1
        '
        Me.収入データDataGridView1.AutoGenerateColumns = False
        Me.収入データDataGridView1.BackgroundColor = System.Drawing.Color.MistyRose
        Me.収入データDataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.収入データDataGridView1.DataSource = Me.収入データBindingSource
        Me.収入データDataGridView1.EnableHeadersVisualStyles = False
        Me.収入データDataGridView1.Location = New System.Drawing.Point(6, 60)
        Me.収入データDataGridView1.Name = "収入データDataGridView1"
        Me.収入データDataGridView1.RowHeadersWidth = 40
        Me.収入データDataGridView1.RowTemplate.Height = 21
        Me.収入データDataGridView1.Size = New System.Drawing.Size(980, 70)
        '
        'Column14
        '
        Me.Column14.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        Me.Column14.HeaderText = ""
        Me.Column14.Name = "Column14"
        Me.Column14.Width = 80
        '
        'Column15
        '
        Me.Column15.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N0"
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column15.HeaderText = "1月"
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 60
        '
        'Column16
        '
        Me.Column16.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle17.Format = "N0"
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column16.HeaderText = "2月"
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 60
        '
        'Column17
        '
        Me.Column17.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle18.Format = "N0"
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column17.HeaderText = "3月"
        Me.Column17.Name = "Column17"
        Me.Column17.Width = 60
        '
        'Column18
        '
        Me.Column18.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle19.Format = "N0"
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column18.HeaderText = "4月"
        Me.Column18.Name = "Column18"
        Me.Column18.Width = 60
        '
        'Column19
        '
        Me.Column19.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle20.Format = "N0"
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column19.HeaderText = "5月"
        Me.Column19.Name = "Column19"
        Me.Column19.Width = 60
        '
        'Column20
        '
        Me.Column20.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N0"
        Me.Column20.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column20.HeaderText = "6月"
        Me.Column20.Name = "Column20"
        Me.Column20.Width = 60
        '
        'Column21
        '
        Me.Column21.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N0"
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column21.HeaderText = "7月"
        Me.Column21.Name = "Column21"
        Me.Column21.Width = 60
        '
        'Column22
        '
        Me.Column22.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N0"
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column22.HeaderText = "8月"
        Me.Column22.Name = "Column22"
        Me.Column22.Width = 60
        '
        'Column23
        '
        Me.Column23.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N0"
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column23.HeaderText = "9月"
        Me.Column23.Name = "Column23"
        Me.Column23.Width = 60
        '
        'Column24
        '
        Me.Column24.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle25.Format = "N0"
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column24.HeaderText = "10月"
        Me.Column24.Name = "Column24"
        Me.Column24.Width = 60
        '
        'Column25
        '
        Me.Column25.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle26.Format = "N0"
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column25.HeaderText = "11月"
        Me.Column25.Name = "Column25"
        Me.Column25.Width = 60
        '
        'Column26
        '
        Me.Column26.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle27.Format = "N0"
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle27
        Me.Column26.HeaderText = "12月"
        Me.Column26.Name = "Column26"
        Me.Column26.Width = 60
        '
        'Column27
        '
        Me.Column27.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N0"
        Me.Column27.DefaultCellStyle = DataGridViewCellStyle28
        Me.Column27.HeaderText = "年計"
        Me.Column27.Name = "Column27"
        Me.Column27.Width = 60
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "収入日"
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.HeaderText = "日付"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "金額"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.HeaderText = "金額"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(126, 136)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(60, 19)
        Me.TextBox43.Visible = False
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(186, 136)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(60, 19)
        Me.TextBox44.Visible = False
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(246, 136)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(60, 19)
        Me.TextBox45.Visible = False
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(306, 136)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(60, 19)
        Me.TextBox46.Visible = False
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(366, 136)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(60, 19)
        Me.TextBox47.Visible = False
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(426, 136)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(60, 19)
        Me.TextBox48.Visible = False
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(486, 136)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(60, 19)
        Me.TextBox49.Visible = False
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(546, 136)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(60, 19)
        Me.TextBox50.Visible = False
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(606, 136)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(60, 19)
        Me.TextBox51.Visible = False
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(666, 136)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(60, 19)
        Me.TextBox52.Visible = False
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(726, 136)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(60, 19)
        Me.TextBox53.Visible = False
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(786, 136)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(60, 19)
        Me.TextBox54.Visible = False
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(846, 136)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(60, 19)
        Me.TextBox55.Visible = False
        '
        '仕訳DataGridView1
        '
        Me.仕訳DataGridView1.AutoGenerateColumns = False
        Me.仕訳DataGridView1.BackgroundColor = System.Drawing.Color.Azure
        Me.仕訳DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.仕訳, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13})
        Me.仕訳DataGridView1.DataSource = Me.仕訳BindingSource
        Me.仕訳DataGridView1.EnableHeadersVisualStyles = False
        Me.仕訳DataGridView1.Location = New System.Drawing.Point(6, 156)
        Me.仕訳DataGridView1.Name = "仕訳DataGridView1"
        Me.仕訳DataGridView1.RowHeadersWidth = 40
        Me.仕訳DataGridView1.RowTemplate.Height = 21
        Me.仕訳DataGridView1.Size = New System.Drawing.Size(980, 340)
        '
        '仕訳
        '
        Me.仕訳.DataPropertyName = "仕訳"
        Me.仕訳.HeaderText = "仕訳"
        Me.仕訳.Name = "仕訳"
        Me.仕訳.Width = 80
        '
        'Column1
        '
        Me.Column1.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1.HeaderText = "1月"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 60
        '
        'Column2
        '
        Me.Column2.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N0"
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column2.HeaderText = "2月"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column3.HeaderText = "3月"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 60
        '
        'Column4
        '
        Me.Column4.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column4.HeaderText = "4月"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column5.HeaderText = "5月"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 60
        '
        'Column6
        '
        Me.Column6.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column6.HeaderText = "6月"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 60
        '
        'Column7
        '
        Me.Column7.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N0"
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column7.HeaderText = "7月"
        Me.Column7.Name = "Column7"
        Me.Column7.Width = 60
        '
        'Column8
        '
        Me.Column8.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column8.HeaderText = "8月"
        Me.Column8.Name = "Column8"
        Me.Column8.Width = 60
        '
        'Column9
        '
        Me.Column9.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N0"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column9.HeaderText = "9月"
        Me.Column9.Name = "Column9"
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N0"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column10.HeaderText = "10月"
        Me.Column10.Name = "Column10"
        Me.Column10.Width = 60
        '
        'Column11
        '
        Me.Column11.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N0"
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column11.HeaderText = "11月"
        Me.Column11.Name = "Column11"
        Me.Column11.Width = 60
        '
        'Column12
        '
        Me.Column12.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N0"
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column12.HeaderText = "12月"
        Me.Column12.Name = "Column12"
        Me.Column12.Width = 60
        '
        'Column13
        '
        Me.Column13.CellTemplate = New 誰でも家計簿.空行DataGridViewCell()
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N0"
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column13.HeaderText = "年計"
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 60
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(70, 505)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "収支"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(126, 502)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(60, 19)
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(186, 502)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(60, 19)
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(246, 502)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(60, 19)
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(306, 502)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(60, 19)
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(366, 502)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(60, 19)
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(426, 502)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(60, 19)
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(486, 502)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(60, 19)
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(546, 502)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(60, 19)
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(606, 502)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(60, 19)
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(666, 502)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(60, 19)
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(726, 502)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(60, 19)
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(786, 502)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(60, 19)
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(846, 502)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(60, 19)
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(6, 6)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(75, 23)
        Me.Button33.Text = "支出"
        Me.Button33.BackColor = System.Drawing.Color.Thistle
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(86, 6)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(75, 23)
        Me.Button34.Text = "仕訳"
        Me.Button34.BackColor = System.Drawing.Color.PowderBlue
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(166, 6)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(75, 23)
        Me.Button35.Text = "固定費"
        Me.Button35.BackColor = System.Drawing.Color.LightPink
        Me.Button35.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.支出DataGridView1)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 544)
        Me.GroupBox1.Text = "支出"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(8, 18)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.Text = "追加"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(88, 18)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.Text = "削除"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(168, 18)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.Text = "保存"
        Me.Button15.UseVisualStyleBackColor = True
        '
        '支出DataGridView1
        '
        Me.支出DataGridView1.AllowUserToAddRows = False
        Me.支出DataGridView1.BackgroundColor = System.Drawing.Color.Thistle
        Me.支出DataGridView1.DataSource = Me.支出BindingSource
        Me.支出DataGridView1.EnableHeadersVisualStyles = False
        Me.支出DataGridView1.Location = New System.Drawing.Point(8, 48)
        Me.支出DataGridView1.Name = "支出DataGridView1"
        Me.支出DataGridView1.RowTemplate.Height = 21
        Me.支出DataGridView1.Size = New System.Drawing.Size(544, 488)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.仕訳DataGridView)
        Me.GroupBox2.Controls.Add(Me.Button20)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Button21)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 544)
        Me.GroupBox2.Text = "仕訳"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(8, 18)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.Text = "追加"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(88, 18)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(75, 23)
        Me.Button19.Text = "削除"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(168, 18)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(75, 23)
        Me.Button20.Text = "保存"
        Me.Button20.UseVisualStyleBackColor = True
        '
        '仕訳DataGridView
        '
        Me.仕訳DataGridView.AllowUserToAddRows = False
        Me.仕訳DataGridView.AutoGenerateColumns = False
        Me.仕訳DataGridView.BackgroundColor = System.Drawing.Color.PowderBlue
        Me.仕訳DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29})
        Me.仕訳DataGridView.DataSource = Me.仕訳BindingSource
        Me.仕訳DataGridView.EnableHeadersVisualStyles = False
        Me.仕訳DataGridView.Location = New System.Drawing.Point(8, 48)
        Me.仕訳DataGridView.Name = "仕訳DataGridView"
        Me.仕訳DataGridView.RowTemplate.Height = 21
        Me.仕訳DataGridView.Size = New System.Drawing.Size(544, 488)
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "仕訳"
        Me.DataGridViewTextBoxColumn28.HeaderText = "仕訳"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "備考"
        Me.DataGridViewTextBoxColumn29.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Width = 200
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.固定費DataGridView)
        Me.GroupBox3.Controls.Add(Me.Button24)
        Me.GroupBox3.Controls.Add(Me.Button23)
        Me.GroupBox3.Controls.Add(Me.Button25)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 36)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 544)
        Me.GroupBox3.Text = "固定費"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(8, 18)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, 23)
        Me.Button25.Text = "追加"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(88, 18)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(75, 23)
        Me.Button23.Text = "削除"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(168, 18)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(75, 23)
        Me.Button24.Text = "保存"
        Me.Button24.UseVisualStyleBackColor = True
        '
        '固定費DataGridView
        '
        Me.固定費DataGridView.AllowUserToAddRows = False
        Me.固定費DataGridView.BackgroundColor = System.Drawing.Color.LightPink
        Me.固定費DataGridView.DataSource = Me.固定費BindingSource
        Me.固定費DataGridView.EnableHeadersVisualStyles = False
        Me.固定費DataGridView.Location = New System.Drawing.Point(8, 48)
        Me.固定費DataGridView.Name = "固定費DataGridView"
        Me.固定費DataGridView.RowTemplate.Height = 21
        Me.固定費DataGridView.Size = New System.Drawing.Size(544, 488)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button17)
        Me.GroupBox7.Controls.Add(Me.Button18)
        Me.GroupBox7.Controls.Add(Me.TextBox2)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Location = New System.Drawing.Point(572, 36)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox7.Text = "支出検索"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "支出内容"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(70, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "仕訳"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(70, 47)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 19)
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(8, 76)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.Text = "検索"
        Me.Button18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(88, 76)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.Text = "解除"
        Me.Button17.UseVisualStyleBackColor = True
        '
        '誰でも家計簿DataSet
        '
        Me.誰でも家計簿DataSet.DataSetName = "誰でも家計簿DataSet"
        Me.誰でも家計簿DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '支出BindingSource
        '
        Me.支出BindingSource.DataMember = "支出"
        Me.支出BindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '支出TableAdapter
        '
        Me.支出TableAdapter.ClearBeforeFill = True
        '
        '支出データBindingSource
        '
        Me.支出データBindingSource.DataMember = "支出データ"
        Me.支出データBindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '支出データTableAdapter
        '
        Me.支出データTableAdapter.ClearBeforeFill = True
        '
        '仕訳BindingSource
        '
        Me.仕訳BindingSource.DataMember = "仕訳"
        Me.仕訳BindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '仕訳TableAdapter
        '
        Me.仕訳TableAdapter.ClearBeforeFill = True
        '
        '固定費BindingSource
        '
        Me.固定費BindingSource.DataMember = "固定費"
        Me.固定費BindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '固定費TableAdapter
        '
        Me.固定費TableAdapter.ClearBeforeFill = True
        '
        '収入データBindingSource
        '
        Me.収入データBindingSource.DataMember = "収入データ"
        Me.収入データBindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '収入データTableAdapter
        '
        Me.収入データTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ライセンスTextBox2)
        Me.Controls.Add(Me.ライセンスTextBox1)
        Me.Controls.Add(Me.ライセンス期間Label)
        Me.Controls.Add(Me.試用期間Label)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Button40)
        Me.Controls.Add(Me.支出BindingNavigator)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "誰でも家計簿"
        CType(Me.支出BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.支出データDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.支出DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.収入データDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.収入データDataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.仕訳DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.支出DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.仕訳DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.固定費DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.支出BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.支出データBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.仕訳BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.固定費BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.収入データBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.支出BindingNavigator.ResumeLayout(False)
        Me.支出BindingNavigator.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.支出データ入力GroupBox.ResumeLayout(False)
        Me.支出データ入力GroupBox.PerformLayout()
        Me.仕訳検索GroupBox.ResumeLayout(False)
        Me.仕訳検索GroupBox.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 仕訳検索GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents 仕訳TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 支出内容 As System.Windows.Forms.Label
    Friend WithEvents 支出内容TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 仕訳Label As System.Windows.Forms.Label
    Friend WithEvents 検索Button As System.Windows.Forms.Button
    Friend WithEvents 誰でも家計簿DataSet As 誰でも家計簿.誰でも家計簿DataSet
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents 解除Button As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents 支出データ入力GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents 支出BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 支出TableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.支出TableAdapter
    Friend WithEvents 支出BindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents 支出DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ファイルToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents バックアップと復元ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 支出データBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 支出データTableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.支出データTableAdapter
    Friend WithEvents 支出データDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 新規追加Button As System.Windows.Forms.Button
    Friend WithEvents 保存Button As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents 全データButton As System.Windows.Forms.Button
    Friend WithEvents 削除Button As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents 支出DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private CurrentPage As Integer
    Private rnum As Integer
End Class
