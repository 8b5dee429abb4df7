''' <summary>
''' An about window whose only action is closing itself.
''' </summary>
Public Class 支援_關於郵寄小幫手

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

End Class
