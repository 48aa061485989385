<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.固定費DataGridView = New 誰でも家計簿.空行DataGridView()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支払方法 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支払日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.固定費BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.誰でも家計簿DataSet = New 誰でも家計簿.誰でも家計簿DataSet()
        Me.固定費TableAdapter = New 誰でも家計簿.誰でも家計簿DataSetTableAdapters.固定費TableAdapter()
        CType(Me.固定費DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.固定費BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '固定費DataGridView
        '
        Me.固定費DataGridView.AutoGenerateColumns = False
        Me.固定費DataGridView.BackgroundColor = System.Drawing.Color.DarkSeaGreen
        Me.固定費DataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.固定費DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn3, Me.支払方法, Me.支払日, Me.DataGridViewTextBoxColumn1})
        Me.固定費DataGridView.DataSource = Me.固定費BindingSource
        Me.固定費DataGridView.EnableHeadersVisualStyles = False
        Me.固定費DataGridView.Location = New System.Drawing.Point(8, 22)
        Me.固定費DataGridView.Name = "固定費DataGridView"
        Me.固定費DataGridView.RowTemplate.Height = 21
        Me.固定費DataGridView.Size = New System.Drawing.Size(435, 370)
        Me.固定費DataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "固定費"
        Me.DataGridViewTextBoxColumn2.HeaderText = "固定費"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "仕訳"
        Me.DataGridViewTextBoxColumn4.HeaderText = "仕訳"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "金額"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.HeaderText = "金額"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 55
        '
        '支払方法
        '
        Me.支払方法.DataPropertyName = "支払方法"
        Me.支払方法.HeaderText = "支払方法"
        Me.支払方法.Name = "支払方法"
        Me.支払方法.Width = 90
        '
        '支払日
        '
        Me.支払日.DataPropertyName = "支払日"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.支払日.DefaultCellStyle = DataGridViewCellStyle11
        Me.支払日.HeaderText = "支払日"
        Me.支払日.Name = "支払日"
        Me.支払日.Width = 50
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "固定費ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        '固定費BindingSource
        '
        Me.固定費BindingSource.DataMember = "固定費"
        Me.固定費BindingSource.DataSource = Me.誰でも家計簿DataSet
        '
        '誰でも家計簿DataSet
        '
        Me.誰でも家計簿DataSet.DataSetName = "誰でも家計簿DataSet"
        Me.誰でも家計簿DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        '固定費TableAdapter
        '
        Me.固定費TableAdapter.ClearBeforeFill = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(452, 404)
        Me.Controls.Add(Me.固定費DataGridView)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "固定費"
        CType(Me.固定費DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.固定費BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.誰でも家計簿DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 誰でも家計簿DataSet As 誰でも家計簿.誰でも家計簿DataSet
    Friend WithEvents 固定費BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 固定費TableAdapter As 誰でも家計簿.誰でも家計簿DataSetTableAdapters.固定費TableAdapter
    Friend WithEvents 固定費DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支払方法 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支払日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
