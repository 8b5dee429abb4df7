<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 記錄管理_記錄資料匯出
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(記錄管理_記錄資料匯出))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.客戶止倒三角 = New System.Windows.Forms.Button
        Me.客戶起倒三角 = New System.Windows.Forms.Button
        Me.記錄編號止 = New System.Windows.Forms.TextBox
        Me.記錄編號起 = New System.Windows.Forms.TextBox
        Me.進度條 = New System.Windows.Forms.ProgressBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.檔案倒三角 = New System.Windows.Forms.Button
        Me.匯出檔案名稱 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.檔案對話盒 = New System.Windows.Forms.SaveFileDialog
        Me.資料匯出 = New System.Windows.Forms.Button
        Me.關閉退出 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.客戶止倒三角)
        Me.GroupBox1.Controls.Add(Me.客戶起倒三角)
        Me.GroupBox1.Controls.Add(Me.記錄編號止)
        Me.GroupBox1.Controls.Add(Me.記錄編號起)
        Me.GroupBox1.Controls.Add(Me.進度條)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.檔案倒三角)
        Me.GroupBox1.Controls.Add(Me.匯出檔案名稱)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 160)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        '客戶止倒三角
        '
        Me.客戶止倒三角.BackColor = System.Drawing.Color.White
        Me.客戶止倒三角.FlatAppearance.BorderSize = 0
        Me.客戶止倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.客戶止倒三角.Image = CType(resources.GetObject("客戶止倒三角.Image"), System.Drawing.Image)
        Me.客戶止倒三角.Location = New System.Drawing.Point(557, 71)
        Me.客戶止倒三角.Name = "客戶止倒三角"
        Me.客戶止倒三角.Size = New System.Drawing.Size(18, 25)
        Me.客戶止倒三角.TabIndex = 124
        Me.客戶止倒三角.TabStop = False
        Me.客戶止倒三角.UseVisualStyleBackColor = False
        '
        '客戶起倒三角
        '
        Me.客戶起倒三角.BackColor = System.Drawing.Color.White
        Me.客戶起倒三角.FlatAppearance.BorderSize = 0
        Me.客戶起倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.客戶起倒三角.Image = CType(resources.GetObject("客戶起倒三角.Image"), System.Drawing.Image)
        Me.客戶起倒三角.Location = New System.Drawing.Point(354, 71)
        Me.客戶起倒三角.Name = "客戶起倒三角"
        Me.客戶起倒三角.Size = New System.Drawing.Size(18, 25)
        Me.客戶起倒三角.TabIndex = 123
        Me.客戶起倒三角.TabStop = False
        Me.客戶起倒三角.UseVisualStyleBackColor = False
        '
        '記錄編號止
        '
        Me.記錄編號止.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄編號止.Location = New System.Drawing.Point(407, 70)
        Me.記錄編號止.Name = "記錄編號止"
        Me.記錄編號止.Size = New System.Drawing.Size(169, 27)
        Me.記錄編號止.TabIndex = 2
        '
        '記錄編號起
        '
        Me.記錄編號起.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄編號起.Location = New System.Drawing.Point(204, 70)
        Me.記錄編號起.Name = "記錄編號起"
        Me.記錄編號起.Size = New System.Drawing.Size(169, 27)
        Me.記錄編號起.TabIndex = 1
        '
        '進度條
        '
        Me.進度條.Location = New System.Drawing.Point(109, 114)
        Me.進度條.Name = "進度條"
        Me.進度條.Size = New System.Drawing.Size(467, 23)
        Me.進度條.TabIndex = 119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "匯出進度："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(379, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 119
        Me.Label3.Text = "～"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(23, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(184, 16)
        Me.Label2.TabIndex = 117
        Me.Label2.Text = "欲匯出的記錄編號範圍："
        '
        '檔案倒三角
        '
        Me.檔案倒三角.BackColor = System.Drawing.Color.White
        Me.檔案倒三角.FlatAppearance.BorderSize = 0
        Me.檔案倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.檔案倒三角.Image = CType(resources.GetObject("檔案倒三角.Image"), System.Drawing.Image)
        Me.檔案倒三角.Location = New System.Drawing.Point(558, 29)
        Me.檔案倒三角.Name = "檔案倒三角"
        Me.檔案倒三角.Size = New System.Drawing.Size(18, 25)
        Me.檔案倒三角.TabIndex = 116
        Me.檔案倒三角.TabStop = False
        Me.檔案倒三角.UseVisualStyleBackColor = False
        '
        '匯出檔案名稱
        '
        Me.匯出檔案名稱.BackColor = System.Drawing.Color.White
        Me.匯出檔案名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.匯出檔案名稱.Location = New System.Drawing.Point(204, 28)
        Me.匯出檔案名稱.Name = "匯出檔案名稱"
        Me.匯出檔案名稱.ReadOnly = True
        Me.匯出檔案名稱.Size = New System.Drawing.Size(373, 27)
        Me.匯出檔案名稱.TabIndex = 0
        Me.匯出檔案名稱.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "欲匯出的資料檔案名稱："
        '
        '資料匯出
        '
        Me.資料匯出.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料匯出.Image = CType(resources.GetObject("資料匯出.Image"), System.Drawing.Image)
        Me.資料匯出.Location = New System.Drawing.Point(378, 176)
        Me.資料匯出.Name = "資料匯出"
        Me.資料匯出.Size = New System.Drawing.Size(118, 36)
        Me.資料匯出.TabIndex = 3
        Me.資料匯出.Text = "   資料匯出"
        Me.資料匯出.UseVisualStyleBackColor = True
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(502, 176)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 4
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '記錄管理_記錄資料匯出
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 222)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.資料匯出)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "記錄管理_記錄資料匯出"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "記錄資料匯出"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 匯出檔案名稱 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 檔案倒三角 As System.Windows.Forms.Button
    Friend WithEvents 檔案對話盒 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 資料匯出 As System.Windows.Forms.Button
    Friend WithEvents 進度條 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents 客戶止倒三角 As System.Windows.Forms.Button
    Friend WithEvents 客戶起倒三角 As System.Windows.Forms.Button
    Friend WithEvents 記錄編號止 As System.Windows.Forms.TextBox
    Friend WithEvents 記錄編號起 As System.Windows.Forms.TextBox
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
End Class
