' Next shows Form2's default instance, then closes and disposes this form; Cancel only closes and
' disposes it.
Imports Microsoft.VisualBasic.FileIO

Public Class Form1
    Private Sub キャンセルボタン_Click(sender As Object, e As EventArgs) Handles キャンセルボタン.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 次へボタン_Click(sender As Object, e As EventArgs) Handles 次へボタン.Click
        Form2.Show()
        Me.Close()
        Me.Dispose()
    End Sub

End Class
