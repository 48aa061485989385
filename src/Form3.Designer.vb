<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.日記BindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.日記BindingSource = New 誰でも家計簿.新規行BindingSource(Me.components)
        Me.誰でも家計簿DataSet = New 誰でも家計簿.誰でも家計簿DataSet()
        Me.日記DataGridView = New 誰でも家計簿.空行DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.保存Button = New System.Windows.Forms.Button()
        Me.日記TextBox = New System.Windows.Forms.TextBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.削除Button = New System.Windows.Forms.Button()
        Me.新規追加Button = New System.Windows.Forms.Button()
        Me.検索Button = New System.Windows.Forms.Button()
        Me.日記日付TextBox = New System.Windows.Forms.TextBox()
        Me.解除Button = New System.Windows.Forms.Button()
        Me.日記TableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.日記TableAdapter()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.日記BindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.日記BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.日記DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '日記BindingNavigator
        '
        Me.日記BindingNavigator.AddNewItem = Nothing
        Me.日記BindingNavigator.BindingSource = Me.日記BindingSource
        Me.日記BindingNavigator.CountItem = Nothing
        Me.日記BindingNavigator.DeleteItem = Nothing
        Me.日記BindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.日記BindingNavigator.MoveFirstItem = Nothing
        Me.日記BindingNavigator.MoveLastItem = Nothing
        Me.日記BindingNavigator.MoveNextItem = Nothing
        Me.日記BindingNavigator.MovePreviousItem = Nothing
        Me.日記BindingNavigator.Name = "日記BindingNavigator"
        Me.日記BindingNavigator.PositionItem = Nothing
        Me.日記BindingNavigator.Size = New System.Drawing.Size(395, 25)
        Me.日記BindingNavigator.TabIndex = 2
        Me.日記BindingNavigator.Text = "BindingNavigator1"
        '
        '日記BindingSource
        '
        Me.日記BindingSource.DataMember = "日記"
        Me.日記BindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '誰でも家計簿DataSet
        '
        Me.誰でも家計簿DataSet.DataSetName = "誰でも家計簿DataSet"
        Me.誰でも家計簿DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '日記DataGridView
        '
        Me.日記DataGridView.AutoGenerateColumns = False
        Me.日記DataGridView.BackgroundColor = System.Drawing.Color.Honeydew
        Me.日記DataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.日記DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn1})
        Me.日記DataGridView.DataSource = Me.日記BindingSource
        Me.日記DataGridView.EnableHeadersVisualStyles = False
        Me.日記DataGridView.Location = New System.Drawing.Point(39, 127)
        Me.日記DataGridView.Name = "日記DataGridView"
        Me.日記DataGridView.RowTemplate.Height = 21
        Me.日記DataGridView.Size = New System.Drawing.Size(318, 216)
        Me.日記DataGridView.TabIndex = 3
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "日記日付"
        Me.DataGridViewTextBoxColumn2.HeaderText = "日付"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "日記"
        Me.DataGridViewTextBoxColumn3.HeaderText = "日記"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 185
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "日記ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "日記ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        '保存Button
        '
        Me.保存Button.Location = New System.Drawing.Point(126, 0)
        Me.保存Button.Name = "保存Button"
        Me.保存Button.Size = New System.Drawing.Size(39, 23)
        Me.保存Button.TabIndex = 4
        Me.保存Button.Text = "保存"
        Me.保存Button.UseVisualStyleBackColor = True
        '
        '日記TextBox
        '
        Me.日記TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.日記BindingSource, "日記", True))
        Me.日記TextBox.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.日記TextBox.Location = New System.Drawing.Point(39, 63)
        Me.日記TextBox.MaxLength = 50
        Me.日記TextBox.Multiline = True
        Me.日記TextBox.Name = "日記TextBox"
        Me.日記TextBox.Size = New System.Drawing.Size(318, 54)
        Me.日記TextBox.TabIndex = 5
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(259, 3)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(126, 19)
        Me.DateTimePicker1.TabIndex = 6
        '
        '削除Button
        '
        Me.削除Button.Location = New System.Drawing.Point(87, 0)
        Me.削除Button.Name = "削除Button"
        Me.削除Button.Size = New System.Drawing.Size(39, 23)
        Me.削除Button.TabIndex = 7
        Me.削除Button.Text = "削除"
        Me.削除Button.UseVisualStyleBackColor = True
        '
        '新規追加Button
        '
        Me.新規追加Button.Location = New System.Drawing.Point(12, 0)
        Me.新規追加Button.Name = "新規追加Button"
        Me.新規追加Button.Size = New System.Drawing.Size(75, 23)
        Me.新規追加Button.TabIndex = 8
        Me.新規追加Button.Text = "新規追加"
        Me.新規追加Button.UseVisualStyleBackColor = True
        '
        '検索Button
        '
        Me.検索Button.BackColor = System.Drawing.Color.LightSkyBlue
        Me.検索Button.Location = New System.Drawing.Point(165, 0)
        Me.検索Button.Name = "検索Button"
        Me.検索Button.Size = New System.Drawing.Size(39, 23)
        Me.検索Button.TabIndex = 9
        Me.検索Button.Text = "検索"
        Me.検索Button.UseVisualStyleBackColor = False
        '
        '日記日付TextBox
        '
        Me.日記日付TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.日記BindingSource, "日記日付", True))
        Me.日記日付TextBox.Location = New System.Drawing.Point(39, 44)
        Me.日記日付TextBox.Name = "日記日付TextBox"
        Me.日記日付TextBox.Size = New System.Drawing.Size(89, 19)
        Me.日記日付TextBox.TabIndex = 10
        '
        '解除Button
        '
        Me.解除Button.BackColor = System.Drawing.Color.Transparent
        Me.解除Button.Location = New System.Drawing.Point(204, 0)
        Me.解除Button.Name = "解除Button"
        Me.解除Button.Size = New System.Drawing.Size(39, 23)
        Me.解除Button.TabIndex = 11
        Me.解除Button.Text = "解除"
        Me.解除Button.UseVisualStyleBackColor = False
        '
        '日記TableAdapter
        '
        Me.日記TableAdapter.ClearBeforeFill = True
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Plum
        Me.Button37.Location = New System.Drawing.Point(318, 25)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(39, 38)
        Me.Button37.TabIndex = 19
        Me.Button37.Text = "印刷"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(204, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 19)
        Me.TextBox1.TabIndex = 20
        Me.TextBox1.Visible = False
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(395, 351)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.解除Button)
        Me.Controls.Add(Me.日記日付TextBox)
        Me.Controls.Add(Me.検索Button)
        Me.Controls.Add(Me.新規追加Button)
        Me.Controls.Add(Me.削除Button)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.日記TextBox)
        Me.Controls.Add(Me.保存Button)
        Me.Controls.Add(Me.日記DataGridView)
        Me.Controls.Add(Me.日記BindingNavigator)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "日記(50字まで)"
        CType(Me.日記BindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.日記BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.日記DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 誰でも家計簿DataSet As 誰でも家計簿.誰でも家計簿DataSet
    Friend WithEvents 日記BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 日記TableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.日記TableAdapter
    Friend WithEvents 日記BindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents 日記DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents 保存Button As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日記TextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents 削除Button As System.Windows.Forms.Button
    Friend WithEvents 新規追加Button As System.Windows.Forms.Button
    Friend WithEvents 検索Button As System.Windows.Forms.Button
    Friend WithEvents 日記日付TextBox As System.Windows.Forms.TextBox
    Friend WithEvents 解除Button As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
