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
        Me.次へボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.キャンセルボタン = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.インストールパス = New System.Windows.Forms.TextBox()
        Me.参照ボタン = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '次へボタン
        '
        Me.次へボタン.Location = New System.Drawing.Point(432, 312)
        Me.次へボタン.Name = "次へボタン"
        Me.次へボタン.Size = New System.Drawing.Size(91, 27)
        Me.次へボタン.TabIndex = 11
        Me.次へボタン.Text = "実行"
        Me.次へボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Location = New System.Drawing.Point(324, 312)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(91, 27)
        Me.戻るボタン.TabIndex = 10
        Me.戻るボタン.Text = "< 戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        'キャンセルボタン
        '
        Me.キャンセルボタン.Location = New System.Drawing.Point(217, 312)
        Me.キャンセルボタン.Name = "キャンセルボタン"
        Me.キャンセルボタン.Size = New System.Drawing.Size(91, 27)
        Me.キャンセルボタン.TabIndex = 9
        Me.キャンセルボタン.Text = "キャンセル"
        Me.キャンセルボタン.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(390, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "インストーラ次のフォルダへデジタル文字シートをインストールします。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "インストールフォルダの選択"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(-1, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 71)
        Me.Panel1.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 118)
        Me.Label4.MaximumSize = New System.Drawing.Size(500, 0)
        Me.Label4.MinimumSize = New System.Drawing.Size(0, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(500, 30)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "このフォルダにインストールするには[次へ]をクリックしてください。別のフォルダにイ" & _
    "ンストールするには、アドレスを入力するか[参照]ボタンをクリックしてください。"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(25, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "フォルダ："
        '
        'インストールパス
        '
        Me.インストールパス.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.インストールパス.Location = New System.Drawing.Point(29, 183)
        Me.インストールパス.Name = "インストールパス"
        Me.インストールパス.Size = New System.Drawing.Size(386, 22)
        Me.インストールパス.TabIndex = 14
        '
        '参照ボタン
        '
        Me.参照ボタン.Location = New System.Drawing.Point(421, 178)
        Me.参照ボタン.Name = "参照ボタン"
        Me.参照ボタン.Size = New System.Drawing.Size(91, 27)
        Me.参照ボタン.TabIndex = 15
        Me.参照ボタン.Text = "参照"
        Me.参照ボタン.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 352)
        Me.Controls.Add(Me.参照ボタン)
        Me.Controls.Add(Me.インストールパス)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.次へボタン)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.キャンセルボタン)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "デジタル文字シート"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 次へボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents キャンセルボタン As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents インストールパス As TextBox
    Friend WithEvents 参照ボタン As Button
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
End Class
