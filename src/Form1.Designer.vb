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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.キャンセルボタン = New System.Windows.Forms.Button()
        Me.戻るボタン = New System.Windows.Forms.Button()
        Me.次へボタン = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 71)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(403, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "デジタル文字シート セットアップウィザードへようこそ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(470, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "インストーラはデジタル文字シートをインストールするために必要な手順を示します"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 212)
        Me.Label3.MaximumSize = New System.Drawing.Size(500, 0)
        Me.Label3.MinimumSize = New System.Drawing.Size(300, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(496, 50)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "警告： このコンピュータプログラムは、日本国著作権法および国際条約により保護さ" & _
    "れています。このプログラムの全部または一部を無断で複製したり、無断で複製物を頒布すると" & _
    "著作権の侵害となりますのでご注意ください。"
        '
        'キャンセルボタン
        '
        Me.キャンセルボタン.Location = New System.Drawing.Point(218, 310)
        Me.キャンセルボタン.Name = "キャンセルボタン"
        Me.キャンセルボタン.Size = New System.Drawing.Size(91, 27)
        Me.キャンセルボタン.TabIndex = 3
        Me.キャンセルボタン.Text = "キャンセル"
        Me.キャンセルボタン.UseVisualStyleBackColor = True
        '
        '戻るボタン
        '
        Me.戻るボタン.Enabled = False
        Me.戻るボタン.Location = New System.Drawing.Point(325, 310)
        Me.戻るボタン.Name = "戻るボタン"
        Me.戻るボタン.Size = New System.Drawing.Size(91, 27)
        Me.戻るボタン.TabIndex = 4
        Me.戻るボタン.Text = "< 戻る"
        Me.戻るボタン.UseVisualStyleBackColor = True
        '
        '次へボタン
        '
        Me.次へボタン.Location = New System.Drawing.Point(433, 310)
        Me.次へボタン.Name = "次へボタン"
        Me.次へボタン.Size = New System.Drawing.Size(91, 27)
        Me.次へボタン.TabIndex = 5
        Me.次へボタン.Text = "次へ >"
        Me.次へボタン.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 352)
        Me.Controls.Add(Me.次へボタン)
        Me.Controls.Add(Me.戻るボタン)
        Me.Controls.Add(Me.キャンセルボタン)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "デジタル文字シート"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents キャンセルボタン As Button
    Friend WithEvents 戻るボタン As Button
    Friend WithEvents 次へボタン As Button
End Class
