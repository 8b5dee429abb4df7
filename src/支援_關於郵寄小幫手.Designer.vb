<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 支援_關於郵寄小幫手
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.程式名稱 = New System.Windows.Forms.Label()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        '程式名稱
        '
        Me.程式名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.程式名稱.Location = New System.Drawing.Point(20, 20)
        Me.程式名稱.Name = "程式名稱"
        Me.程式名稱.Size = New System.Drawing.Size(300, 24)
        Me.程式名稱.TabIndex = 1
        Me.程式名稱.Text = "郵寄小幫手 郵寄標簽列印系統"
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Location = New System.Drawing.Point(202, 60)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 0
        Me.關閉退出.Text = "關閉退出"
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '支援_關於郵寄小幫手
        '
        Me.AcceptButton = Me.關閉退出
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.關閉退出
        Me.ClientSize = New System.Drawing.Size(340, 110)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.程式名稱)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "支援_關於郵寄小幫手"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "關於郵寄小幫手"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 程式名稱 As System.Windows.Forms.Label
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
End Class
