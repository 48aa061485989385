<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class バックアップForm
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.バックアップButton = New System.Windows.Forms.Button()
        Me.復元Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "バックアップファイル"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(12, 33)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(400, 19)
        Me.TextBox1.TabIndex = 0
        '
        'バックアップButton
        '
        Me.バックアップButton.Location = New System.Drawing.Point(12, 62)
        Me.バックアップButton.Name = "バックアップButton"
        Me.バックアップButton.Size = New System.Drawing.Size(90, 23)
        Me.バックアップButton.TabIndex = 1
        Me.バックアップButton.Text = "バックアップ"
        Me.バックアップButton.UseVisualStyleBackColor = True
        '
        '復元Button
        '
        Me.復元Button.Location = New System.Drawing.Point(108, 62)
        Me.復元Button.Name = "復元Button"
        Me.復元Button.Size = New System.Drawing.Size(90, 23)
        Me.復元Button.TabIndex = 2
        Me.復元Button.Text = "復元"
        Me.復元Button.UseVisualStyleBackColor = True
        '
        'バックアップForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 97)
        Me.Controls.Add(Me.復元Button)
        Me.Controls.Add(Me.バックアップButton)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "バックアップForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バックアップと復元"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents バックアップButton As System.Windows.Forms.Button
    Friend WithEvents 復元Button As System.Windows.Forms.Button
End Class
