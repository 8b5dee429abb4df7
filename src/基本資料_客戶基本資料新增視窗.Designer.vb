<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 基本資料_客戶基本資料新增視窗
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(基本資料_客戶基本資料新增視窗))
        Me.存入離開 = New System.Windows.Forms.Button()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.新增加入 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.公司名稱 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.備註說明 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.客戶分類 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.電子信箱 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.聯絡地址 = New System.Windows.Forms.TextBox()
        Me.郵遞區號 = New System.Windows.Forms.TextBox()
        Me.客戶名稱 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.客戶編號 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.背景框 = New System.Windows.Forms.TabControl()
        Me.客戶分類代號 = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        '存入離開
        '
        Me.存入離開.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.存入離開.Image = CType(resources.GetObject("存入離開.Image"), System.Drawing.Image)
        Me.存入離開.Location = New System.Drawing.Point(301, 310)
        Me.存入離開.Name = "存入離開"
        Me.存入離開.Size = New System.Drawing.Size(118, 36)
        Me.存入離開.TabIndex = 8
        Me.存入離開.UseVisualStyleBackColor = True
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(425, 310)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 9
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '新增加入
        '
        Me.新增加入.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.新增加入.Image = CType(resources.GetObject("新增加入.Image"), System.Drawing.Image)
        Me.新增加入.Location = New System.Drawing.Point(177, 310)
        Me.新增加入.Name = "新增加入"
        Me.新增加入.Size = New System.Drawing.Size(118, 36)
        Me.新增加入.TabIndex = 7
        Me.新增加入.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Panel1.Controls.Add(Me.公司名稱)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.備註說明)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.客戶分類)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.電子信箱)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.聯絡地址)
        Me.Panel1.Controls.Add(Me.郵遞區號)
        Me.Panel1.Controls.Add(Me.客戶名稱)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.客戶編號)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(526, 287)
        Me.Panel1.TabIndex = 42
        '
        '公司名稱
        '
        Me.公司名稱.BackColor = System.Drawing.Color.White
        Me.公司名稱.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱.Location = New System.Drawing.Point(106, 95)
        Me.公司名稱.Name = "公司名稱"
        Me.公司名稱.Size = New System.Drawing.Size(244, 27)
        Me.公司名稱.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 185
        Me.Label4.Text = "公司名稱："
        '
        '備註說明
        '
        Me.備註說明.BackColor = System.Drawing.Color.White
        Me.備註說明.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.備註說明.Location = New System.Drawing.Point(106, 248)
        Me.備註說明.Name = "備註說明"
        Me.備註說明.Size = New System.Drawing.Size(404, 27)
        Me.備註說明.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 251)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.TabIndex = 183
        Me.Label3.Text = "備註說明："
        '
        '客戶分類
        '
        Me.客戶分類.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.客戶分類.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶分類.FormattingEnabled = True
        Me.客戶分類.Location = New System.Drawing.Point(106, 134)
        Me.客戶分類.Name = "客戶分類"
        Me.客戶分類.Size = New System.Drawing.Size(244, 24)
        Me.客戶分類.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 181
        Me.Label7.Text = "記錄分類："
        '
        '電子信箱
        '
        Me.電子信箱.BackColor = System.Drawing.Color.White
        Me.電子信箱.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.電子信箱.Location = New System.Drawing.Point(106, 281)
        Me.電子信箱.Name = "電子信箱"
        Me.電子信箱.Size = New System.Drawing.Size(339, 27)
        Me.電子信箱.TabIndex = 10
        Me.電子信箱.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 284)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "電子信箱："
        Me.Label9.Visible = False
        '
        '聯絡地址
        '
        Me.聯絡地址.BackColor = System.Drawing.Color.White
        Me.聯絡地址.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址.Location = New System.Drawing.Point(106, 209)
        Me.聯絡地址.Name = "聯絡地址"
        Me.聯絡地址.Size = New System.Drawing.Size(404, 27)
        Me.聯絡地址.TabIndex = 5
        '
        '郵遞區號
        '
        Me.郵遞區號.BackColor = System.Drawing.Color.White
        Me.郵遞區號.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號.Location = New System.Drawing.Point(106, 170)
        Me.郵遞區號.Name = "郵遞區號"
        Me.郵遞區號.Size = New System.Drawing.Size(140, 27)
        Me.郵遞區號.TabIndex = 4
        '
        '客戶名稱
        '
        Me.客戶名稱.BackColor = System.Drawing.Color.White
        Me.客戶名稱.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶名稱.Location = New System.Drawing.Point(106, 56)
        Me.客戶名稱.Name = "客戶名稱"
        Me.客戶名稱.Size = New System.Drawing.Size(244, 27)
        Me.客戶名稱.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(21, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 92
        Me.Label11.Text = "郵遞區號："
        '
        '客戶編號
        '
        Me.客戶編號.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.客戶編號.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶編號.Location = New System.Drawing.Point(106, 17)
        Me.客戶編號.Name = "客戶編號"
        Me.客戶編號.Size = New System.Drawing.Size(140, 27)
        Me.客戶編號.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 212)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "聯絡地址："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "記錄名稱："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "記錄編號："
        '
        '背景框
        '
        Me.背景框.Location = New System.Drawing.Point(11, 8)
        Me.背景框.Name = "背景框"
        Me.背景框.SelectedIndex = 0
        Me.背景框.Size = New System.Drawing.Size(532, 296)
        Me.背景框.TabIndex = 41
        '
        '客戶分類代號
        '
        Me.客戶分類代號.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.客戶分類代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶分類代號.FormattingEnabled = True
        Me.客戶分類代號.Location = New System.Drawing.Point(12, 347)
        Me.客戶分類代號.Name = "客戶分類代號"
        Me.客戶分類代號.Size = New System.Drawing.Size(116, 24)
        Me.客戶分類代號.TabIndex = 43
        Me.客戶分類代號.Visible = False
        '
        '基本資料_客戶基本資料新增視窗
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 355)
        Me.Controls.Add(Me.客戶分類代號)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.背景框)
        Me.Controls.Add(Me.新增加入)
        Me.Controls.Add(Me.存入離開)
        Me.Controls.Add(Me.關閉退出)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "基本資料_客戶基本資料新增視窗"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "記錄基本資料新增視窗"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 存入離開 As System.Windows.Forms.Button
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents 新增加入 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 電子信箱 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 聯絡地址 As System.Windows.Forms.TextBox
    Friend WithEvents 郵遞區號 As System.Windows.Forms.TextBox
    Friend WithEvents 客戶名稱 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents 客戶編號 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 背景框 As System.Windows.Forms.TabControl
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 客戶分類 As System.Windows.Forms.ComboBox
    Friend WithEvents 客戶分類代號 As System.Windows.Forms.ComboBox
    Friend WithEvents 備註說明 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
