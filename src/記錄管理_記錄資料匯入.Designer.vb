<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 記錄管理_記錄資料匯入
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(記錄管理_記錄資料匯入))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.檔案倒三角 = New System.Windows.Forms.Button()
        Me.匯入檔案名稱 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.資料匯入 = New System.Windows.Forms.Button()
        Me.檔案對話盒 = New System.Windows.Forms.OpenFileDialog()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.檔案倒三角)
        Me.GroupBox1.Controls.Add(Me.匯入檔案名稱)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(534, 84)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        '檔案倒三角
        '
        Me.檔案倒三角.BackColor = System.Drawing.Color.White
        Me.檔案倒三角.FlatAppearance.BorderSize = 0
        Me.檔案倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.檔案倒三角.Image = CType(resources.GetObject("檔案倒三角.Image"), System.Drawing.Image)
        Me.檔案倒三角.Location = New System.Drawing.Point(485, 29)
        Me.檔案倒三角.Name = "檔案倒三角"
        Me.檔案倒三角.Size = New System.Drawing.Size(18, 25)
        Me.檔案倒三角.TabIndex = 116
        Me.檔案倒三角.TabStop = False
        Me.檔案倒三角.UseVisualStyleBackColor = False
        '
        '匯入檔案名稱
        '
        Me.匯入檔案名稱.BackColor = System.Drawing.Color.White
        Me.匯入檔案名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯入檔案名稱.Location = New System.Drawing.Point(204, 28)
        Me.匯入檔案名稱.Name = "匯入檔案名稱"
        Me.匯入檔案名稱.ReadOnly = True
        Me.匯入檔案名稱.Size = New System.Drawing.Size(300, 27)
        Me.匯入檔案名稱.TabIndex = 99
        Me.匯入檔案名稱.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "欲匯入的資料檔案名稱："
        '
        '資料匯入
        '
        Me.資料匯入.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料匯入.Image = CType(resources.GetObject("資料匯入.Image"), System.Drawing.Image)
        Me.資料匯入.Location = New System.Drawing.Point(304, 100)
        Me.資料匯入.Name = "資料匯入"
        Me.資料匯入.Size = New System.Drawing.Size(118, 36)
        Me.資料匯入.TabIndex = 4
        Me.資料匯入.Text = "   資料匯入"
        Me.資料匯入.UseVisualStyleBackColor = True

        '
        '檔案對話盒
        '
        Me.檔案對話盒.FileName = "OpenFileDialog1"
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(428, 100)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 5
        Me.關閉退出.Text = "   關閉退出"
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '記錄管理_記錄資料匯入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 146)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.資料匯入)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "記錄管理_記錄資料匯入"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "記錄資料匯入"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 檔案倒三角 As System.Windows.Forms.Button
    Friend WithEvents 匯入檔案名稱 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 資料匯入 As System.Windows.Forms.Button
    Friend WithEvents 檔案對話盒 As System.Windows.Forms.OpenFileDialog

    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
End Class
