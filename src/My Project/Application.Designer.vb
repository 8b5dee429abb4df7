Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.郵寄小幫手_郵寄標簽列印系統.主畫面_郵寄小幫手
        End Sub

    End Class

End Namespace
