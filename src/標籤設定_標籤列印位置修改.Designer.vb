<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 標籤設定_標籤列印位置修改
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(標籤設定_標籤列印位置修改))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.字體大小 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.公司名稱Y位置 = New System.Windows.Forms.TextBox()
        Me.公司名稱X位置 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.紙張格式名稱 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.聯絡地址Y位置 = New System.Windows.Forms.TextBox()
        Me.聯絡地址X位置 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.記錄名稱Y位置 = New System.Windows.Forms.TextBox()
        Me.記錄名稱X位置 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.郵遞區號Y位置 = New System.Windows.Forms.TextBox()
        Me.郵遞區號X位置 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.紙張左邊界 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.紙張縱向間距 = New System.Windows.Forms.TextBox()
        Me.紙張橫向間距 = New System.Windows.Forms.TextBox()
        Me.橫向列印張數 = New System.Windows.Forms.TextBox()
        Me.縱向列印張數 = New System.Windows.Forms.TextBox()
        Me.紙張上邊界 = New System.Windows.Forms.TextBox()
        Me.列印記錄編號記錄名稱前方 = New System.Windows.Forms.CheckBox()
        Me.列印記錄編號記錄名稱後方 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.列印聯絡地址 = New System.Windows.Forms.CheckBox()
        Me.列印記錄名稱 = New System.Windows.Forms.CheckBox()
        Me.列印郵遞區號 = New System.Windows.Forms.CheckBox()
        Me.存入離開 = New System.Windows.Forms.Button()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.MAKE_NO = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.字體大小)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.公司名稱Y位置)
        Me.GroupBox1.Controls.Add(Me.公司名稱X位置)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.紙張格式名稱)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.聯絡地址Y位置)
        Me.GroupBox1.Controls.Add(Me.聯絡地址X位置)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.記錄名稱Y位置)
        Me.GroupBox1.Controls.Add(Me.記錄名稱X位置)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.郵遞區號Y位置)
        Me.GroupBox1.Controls.Add(Me.郵遞區號X位置)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.紙張左邊界)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.紙張縱向間距)
        Me.GroupBox1.Controls.Add(Me.紙張橫向間距)
        Me.GroupBox1.Controls.Add(Me.橫向列印張數)
        Me.GroupBox1.Controls.Add(Me.縱向列印張數)
        Me.GroupBox1.Controls.Add(Me.紙張上邊界)
        Me.GroupBox1.Controls.Add(Me.列印記錄編號記錄名稱前方)
        Me.GroupBox1.Controls.Add(Me.列印記錄編號記錄名稱後方)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(575, 466)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        '字體大小
        '
        Me.字體大小.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.字體大小.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.字體大小.FormattingEnabled = True
        Me.字體大小.Location = New System.Drawing.Point(174, 387)
        Me.字體大小.Name = "字體大小"
        Me.字體大小.Size = New System.Drawing.Size(72, 24)
        Me.字體大小.TabIndex = 423
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label26.Location = New System.Drawing.Point(22, 390)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(152, 16)
        Me.Label26.TabIndex = 422
        Me.Label26.Text = "欲列印的字體大小："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label24.Location = New System.Drawing.Point(455, 322)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 421
        Me.Label24.Text = "公釐處"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label23.Location = New System.Drawing.Point(20, 322)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 16)
        Me.Label23.TabIndex = 420
        Me.Label23.Text = "列印公司名稱於位置 X 作標的"
        '
        '公司名稱Y位置
        '
        Me.公司名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱Y位置.Location = New System.Drawing.Point(393, 319)
        Me.公司名稱Y位置.Name = "公司名稱Y位置"
        Me.公司名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.公司名稱Y位置.TabIndex = 13
        Me.公司名稱Y位置.Text = "1"
        Me.公司名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公司名稱X位置
        '
        Me.公司名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱X位置.Location = New System.Drawing.Point(251, 319)
        Me.公司名稱X位置.Name = "公司名稱X位置"
        Me.公司名稱X位置.Size = New System.Drawing.Size(56, 27)
        Me.公司名稱X位置.TabIndex = 12
        Me.公司名稱X位置.Text = "1"
        Me.公司名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label25.Location = New System.Drawing.Point(315, 322)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 419
        Me.Label25.Text = "Y 作標的"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.Location = New System.Drawing.Point(21, 355)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 16)
        Me.Label22.TabIndex = 411
        Me.Label22.Text = "列印記錄名稱於位置 X 作標的"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 289)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(224, 16)
        Me.Label21.TabIndex = 410
        Me.Label21.Text = "列印聯絡地址於位置 X 作標的"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 256)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(224, 16)
        Me.Label20.TabIndex = 409
        Me.Label20.Text = "列印郵遞區號於位置 X 作標的"
        '
        '紙張格式名稱
        '
        Me.紙張格式名稱.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.紙張格式名稱.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張格式名稱.Location = New System.Drawing.Point(138, 19)
        Me.紙張格式名稱.Name = "紙張格式名稱"
        Me.紙張格式名稱.Size = New System.Drawing.Size(359, 27)
        Me.紙張格式名稱.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.TabIndex = 408
        Me.Label19.Text = "紙張格式名稱："
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label17.Location = New System.Drawing.Point(455, 289)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 406
        Me.Label17.Text = "公釐處"
        '
        '聯絡地址Y位置
        '
        Me.聯絡地址Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址Y位置.Location = New System.Drawing.Point(393, 286)
        Me.聯絡地址Y位置.Name = "聯絡地址Y位置"
        Me.聯絡地址Y位置.Size = New System.Drawing.Size(56, 27)
        Me.聯絡地址Y位置.TabIndex = 11
        Me.聯絡地址Y位置.Text = "1"
        Me.聯絡地址Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '聯絡地址X位置
        '
        Me.聯絡地址X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址X位置.Location = New System.Drawing.Point(251, 286)
        Me.聯絡地址X位置.Name = "聯絡地址X位置"
        Me.聯絡地址X位置.Size = New System.Drawing.Size(56, 27)
        Me.聯絡地址X位置.TabIndex = 10
        Me.聯絡地址X位置.Text = "1"
        Me.聯絡地址X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.Location = New System.Drawing.Point(315, 289)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 405
        Me.Label18.Text = "Y 作標的"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(454, 355)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 404
        Me.Label15.Text = "公釐處"
        '
        '記錄名稱Y位置
        '
        Me.記錄名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱Y位置.Location = New System.Drawing.Point(393, 352)
        Me.記錄名稱Y位置.Name = "記錄名稱Y位置"
        Me.記錄名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.記錄名稱Y位置.TabIndex = 15
        Me.記錄名稱Y位置.Text = "1"
        Me.記錄名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '記錄名稱X位置
        '
        Me.記錄名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱X位置.Location = New System.Drawing.Point(251, 352)
        Me.記錄名稱X位置.Name = "記錄名稱X位置"
        Me.記錄名稱X位置.Size = New System.Drawing.Size(56, 27)
        Me.記錄名稱X位置.TabIndex = 14
        Me.記錄名稱X位置.Text = "1"
        Me.記錄名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.Location = New System.Drawing.Point(315, 355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 403
        Me.Label16.Text = "Y 作標的"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(455, 255)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 402
        Me.Label7.Text = "公釐處"
        '
        '郵遞區號Y位置
        '
        Me.郵遞區號Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號Y位置.Location = New System.Drawing.Point(393, 253)
        Me.郵遞區號Y位置.Name = "郵遞區號Y位置"
        Me.郵遞區號Y位置.Size = New System.Drawing.Size(56, 27)
        Me.郵遞區號Y位置.TabIndex = 9
        Me.郵遞區號Y位置.Text = "1"
        Me.郵遞區號Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '郵遞區號X位置
        '
        Me.郵遞區號X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號X位置.Location = New System.Drawing.Point(251, 253)
        Me.郵遞區號X位置.Name = "郵遞區號X位置"
        Me.郵遞區號X位置.Size = New System.Drawing.Size(56, 27)
        Me.郵遞區號X位置.TabIndex = 8
        Me.郵遞區號X位置.Text = "1"
        Me.郵遞區號X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.Location = New System.Drawing.Point(315, 256)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 401
        Me.Label14.Text = "Y 作標的"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(380, 223)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 400
        Me.Label13.Text = "公釐"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(380, 190)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 399
        Me.Label12.Text = "公釐"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(299, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 398
        Me.Label11.Text = "張"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(299, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 397
        Me.Label10.Text = "張"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(212, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 396
        Me.Label9.Text = "公釐"
        '
        '紙張左邊界
        '
        Me.紙張左邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張左邊界.Location = New System.Drawing.Point(138, 85)
        Me.紙張左邊界.Name = "紙張左邊界"
        Me.紙張左邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張左邊界.TabIndex = 3
        Me.紙張左邊界.Text = "1"
        Me.紙張左邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(212, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 395
        Me.Label8.Text = "公釐"
        '
        '紙張縱向間距
        '
        Me.紙張縱向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張縱向間距.Location = New System.Drawing.Point(300, 220)
        Me.紙張縱向間距.Name = "紙張縱向間距"
        Me.紙張縱向間距.Size = New System.Drawing.Size(75, 27)
        Me.紙張縱向間距.TabIndex = 7
        Me.紙張縱向間距.Text = "1"
        Me.紙張縱向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '紙張橫向間距
        '
        Me.紙張橫向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張橫向間距.Location = New System.Drawing.Point(300, 187)
        Me.紙張橫向間距.Name = "紙張橫向間距"
        Me.紙張橫向間距.Size = New System.Drawing.Size(74, 27)
        Me.紙張橫向間距.TabIndex = 6
        Me.紙張橫向間距.Text = "1"
        Me.紙張橫向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '橫向列印張數
        '
        Me.橫向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.橫向列印張數.Location = New System.Drawing.Point(234, 121)
        Me.橫向列印張數.Name = "橫向列印張數"
        Me.橫向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.橫向列印張數.TabIndex = 4
        Me.橫向列印張數.Text = "1"
        Me.橫向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '縱向列印張數
        '
        Me.縱向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.縱向列印張數.Location = New System.Drawing.Point(234, 154)
        Me.縱向列印張數.Name = "縱向列印張數"
        Me.縱向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.縱向列印張數.TabIndex = 5
        Me.縱向列印張數.Text = "1"
        Me.縱向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '紙張上邊界
        '
        Me.紙張上邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張上邊界.Location = New System.Drawing.Point(138, 52)
        Me.紙張上邊界.Name = "紙張上邊界"
        Me.紙張上邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張上邊界.TabIndex = 2
        Me.紙張上邊界.Text = "1"
        Me.紙張上邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '列印記錄編號記錄名稱前方
        '
        Me.列印記錄編號記錄名稱前方.AutoSize = True
        Me.列印記錄編號記錄名稱前方.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印記錄編號記錄名稱前方.Location = New System.Drawing.Point(23, 425)
        Me.列印記錄編號記錄名稱前方.Name = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.Size = New System.Drawing.Size(219, 20)
        Me.列印記錄編號記錄名稱前方.TabIndex = 17
        Me.列印記錄編號記錄名稱前方.Text = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.UseVisualStyleBackColor = True
        '
        '列印記錄編號記錄名稱後方
        '
        Me.列印記錄編號記錄名稱後方.AutoSize = True
        Me.列印記錄編號記錄名稱後方.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印記錄編號記錄名稱後方.Location = New System.Drawing.Point(291, 425)
        Me.列印記錄編號記錄名稱後方.Name = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.Size = New System.Drawing.Size(219, 20)
        Me.列印記錄編號記錄名稱後方.TabIndex = 18
        Me.列印記錄編號記錄名稱後方.Text = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(272, 16)
        Me.Label6.TabIndex = 389
        Me.Label6.Text = "縱向第一張標籤與第二張標籤的間距)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 16)
        Me.Label5.TabIndex = 388
        Me.Label5.Text = "橫向第一張標籤與第二張標籤的間距："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 16)
        Me.Label4.TabIndex = 387
        Me.Label4.Text = "每張紙的縱向列印標籤張數："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 386
        Me.Label3.Text = "每張紙的橫向列印標籤張數："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 385
        Me.Label2.Text = "紙張的左邊界："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 384
        Me.Label1.Text = "紙張的上邊界："
        '
        '列印聯絡地址
        '
        Me.列印聯絡地址.AutoSize = True
        Me.列印聯絡地址.Checked = True
        Me.列印聯絡地址.CheckState = System.Windows.Forms.CheckState.Checked
        Me.列印聯絡地址.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印聯絡地址.Location = New System.Drawing.Point(57, 485)
        Me.列印聯絡地址.Name = "列印聯絡地址"
        Me.列印聯絡地址.Size = New System.Drawing.Size(15, 14)
        Me.列印聯絡地址.TabIndex = 14
        Me.列印聯絡地址.UseVisualStyleBackColor = True
        Me.列印聯絡地址.Visible = False
        '
        '列印記錄名稱
        '
        Me.列印記錄名稱.AutoSize = True
        Me.列印記錄名稱.Checked = True
        Me.列印記錄名稱.CheckState = System.Windows.Forms.CheckState.Checked
        Me.列印記錄名稱.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印記錄名稱.Location = New System.Drawing.Point(93, 485)
        Me.列印記錄名稱.Name = "列印記錄名稱"
        Me.列印記錄名稱.Size = New System.Drawing.Size(15, 14)
        Me.列印記錄名稱.TabIndex = 11
        Me.列印記錄名稱.UseVisualStyleBackColor = True
        Me.列印記錄名稱.Visible = False
        '
        '列印郵遞區號
        '
        Me.列印郵遞區號.AutoSize = True
        Me.列印郵遞區號.Checked = True
        Me.列印郵遞區號.CheckState = System.Windows.Forms.CheckState.Checked
        Me.列印郵遞區號.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印郵遞區號.Location = New System.Drawing.Point(16, 485)
        Me.列印郵遞區號.Name = "列印郵遞區號"
        Me.列印郵遞區號.Size = New System.Drawing.Size(15, 14)
        Me.列印郵遞區號.TabIndex = 8
        Me.列印郵遞區號.UseVisualStyleBackColor = True
        Me.列印郵遞區號.Visible = False
        '
        '存入離開
        '
        Me.存入離開.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.存入離開.Image = CType(resources.GetObject("存入離開.Image"), System.Drawing.Image)
        Me.存入離開.Location = New System.Drawing.Point(345, 482)
        Me.存入離開.Name = "存入離開"
        Me.存入離開.Size = New System.Drawing.Size(118, 36)
        Me.存入離開.TabIndex = 21
        Me.存入離開.UseVisualStyleBackColor = True
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(469, 482)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 22
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        'MAKE_NO
        '
        Me.MAKE_NO.AutoSize = True
        Me.MAKE_NO.Location = New System.Drawing.Point(158, 492)
        Me.MAKE_NO.Name = "MAKE_NO"
        Me.MAKE_NO.Size = New System.Drawing.Size(60, 12)
        Me.MAKE_NO.TabIndex = 23
        Me.MAKE_NO.Text = "MAKE_NO"
        Me.MAKE_NO.Visible = False
        '
        '標籤設定_標籤列印位置修改
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 529)
        Me.Controls.Add(Me.MAKE_NO)
        Me.Controls.Add(Me.存入離開)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.列印郵遞區號)
        Me.Controls.Add(Me.列印聯絡地址)
        Me.Controls.Add(Me.列印記錄名稱)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "標籤設定_標籤列印位置修改"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "標籤列印位置修改"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents 聯絡地址Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 聯絡地址X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents 記錄名稱Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 記錄名稱X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents 郵遞區號Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 郵遞區號X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 紙張左邊界 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents 紙張縱向間距 As System.Windows.Forms.TextBox
    Friend WithEvents 紙張橫向間距 As System.Windows.Forms.TextBox
    Friend WithEvents 橫向列印張數 As System.Windows.Forms.TextBox
    Friend WithEvents 縱向列印張數 As System.Windows.Forms.TextBox
    Friend WithEvents 紙張上邊界 As System.Windows.Forms.TextBox
    Friend WithEvents 列印記錄編號記錄名稱前方 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄編號記錄名稱後方 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印聯絡地址 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄名稱 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印郵遞區號 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 存入離開 As System.Windows.Forms.Button
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 紙張格式名稱 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents MAKE_NO As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 公司名稱X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents 字體大小 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
