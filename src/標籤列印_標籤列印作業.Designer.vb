<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 標籤列印_標籤列印作業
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(標籤列印_標籤列印作業))
        Me.資料列印 = New System.Drawing.Printing.PrintDocument()
        Me.印表機 = New System.Windows.Forms.ComboBox()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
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
        Me.列印記錄編號記錄名稱後方 = New System.Windows.Forms.CheckBox()
        Me.列印記錄編號記錄名稱前方 = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.列印聯絡地址 = New System.Windows.Forms.CheckBox()
        Me.列印記錄名稱 = New System.Windows.Forms.CheckBox()
        Me.列印郵遞區號 = New System.Windows.Forms.CheckBox()
        Me.字體樣式 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.記錄編號止倒三角 = New System.Windows.Forms.Button()
        Me.記錄編號起倒三角 = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.記錄編號止 = New System.Windows.Forms.TextBox()
        Me.記錄編號起 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.開始張數 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.列印時加印方框 = New System.Windows.Forms.CheckBox()
        Me.標籤名稱 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.標籤代號 = New System.Windows.Forms.ComboBox()
        Me.預覽列印 = New System.Windows.Forms.Button()
        Me.資料顯示 = New System.Windows.Forms.DataGridView()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.公司名稱Y位置 = New System.Windows.Forms.TextBox()
        Me.公司名稱X位置 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.公司名稱文字大小 = New System.Windows.Forms.Label()
        Me.聯絡地址文字大小 = New System.Windows.Forms.Label()
        Me.記錄名稱文字大小 = New System.Windows.Forms.Label()
        Me.郵遞區號文字大小 = New System.Windows.Forms.Label()
        Me.依郵遞區後排序 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '印表機
        '
        Me.印表機.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.印表機.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.印表機.FormattingEnabled = True
        Me.印表機.Location = New System.Drawing.Point(24, 384)
        Me.印表機.Name = "印表機"
        Me.印表機.Size = New System.Drawing.Size(173, 24)
        Me.印表機.TabIndex = 22
        Me.印表機.Visible = False
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(237, 263)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 16
        Me.關閉退出.Text = "   關閉退出"
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.Location = New System.Drawing.Point(21, 692)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 16)
        Me.Label22.TabIndex = 414
        Me.Label22.Text = "列印記錄名稱於位置 X 作標的"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.Location = New System.Drawing.Point(20, 659)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(224, 16)
        Me.Label21.TabIndex = 413
        Me.Label21.Text = "列印聯絡地址於位置 X 作標的"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.Location = New System.Drawing.Point(20, 626)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(224, 16)
        Me.Label20.TabIndex = 412
        Me.Label20.Text = "列印郵遞區號於位置 X 作標的"
        Me.Label20.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label17.Location = New System.Drawing.Point(450, 662)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 370
        Me.Label17.Text = "公釐處"
        Me.Label17.Visible = False
        '
        '聯絡地址Y位置
        '
        Me.聯絡地址Y位置.BackColor = System.Drawing.Color.White
        Me.聯絡地址Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址Y位置.Location = New System.Drawing.Point(391, 656)
        Me.聯絡地址Y位置.Name = "聯絡地址Y位置"
        Me.聯絡地址Y位置.ReadOnly = True
        Me.聯絡地址Y位置.Size = New System.Drawing.Size(56, 27)
        Me.聯絡地址Y位置.TabIndex = 11
        Me.聯絡地址Y位置.Text = "1"
        Me.聯絡地址Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.聯絡地址Y位置.Visible = False
        '
        '聯絡地址X位置
        '
        Me.聯絡地址X位置.BackColor = System.Drawing.Color.White
        Me.聯絡地址X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址X位置.Location = New System.Drawing.Point(249, 656)
        Me.聯絡地址X位置.Name = "聯絡地址X位置"
        Me.聯絡地址X位置.ReadOnly = True
        Me.聯絡地址X位置.Size = New System.Drawing.Size(56, 27)
        Me.聯絡地址X位置.TabIndex = 10
        Me.聯絡地址X位置.Text = "1"
        Me.聯絡地址X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.聯絡地址X位置.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.Location = New System.Drawing.Point(313, 659)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 367
        Me.Label18.Text = "Y 作標的"
        Me.Label18.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(450, 695)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 366
        Me.Label15.Text = "公釐處"
        Me.Label15.Visible = False
        '
        '記錄名稱Y位置
        '
        Me.記錄名稱Y位置.BackColor = System.Drawing.Color.White
        Me.記錄名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱Y位置.Location = New System.Drawing.Point(391, 689)
        Me.記錄名稱Y位置.Name = "記錄名稱Y位置"
        Me.記錄名稱Y位置.ReadOnly = True
        Me.記錄名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.記錄名稱Y位置.TabIndex = 9
        Me.記錄名稱Y位置.Text = "1"
        Me.記錄名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.記錄名稱Y位置.Visible = False
        '
        '記錄名稱X位置
        '
        Me.記錄名稱X位置.BackColor = System.Drawing.Color.White
        Me.記錄名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱X位置.Location = New System.Drawing.Point(249, 689)
        Me.記錄名稱X位置.Name = "記錄名稱X位置"
        Me.記錄名稱X位置.ReadOnly = True
        Me.記錄名稱X位置.Size = New System.Drawing.Size(56, 27)
        Me.記錄名稱X位置.TabIndex = 8
        Me.記錄名稱X位置.Text = "1"
        Me.記錄名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.記錄名稱X位置.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.Location = New System.Drawing.Point(313, 692)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 363
        Me.Label16.Text = "Y 作標的"
        Me.Label16.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(451, 629)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 362
        Me.Label7.Text = "公釐處"
        Me.Label7.Visible = False
        '
        '郵遞區號Y位置
        '
        Me.郵遞區號Y位置.BackColor = System.Drawing.Color.White
        Me.郵遞區號Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號Y位置.Location = New System.Drawing.Point(392, 623)
        Me.郵遞區號Y位置.Name = "郵遞區號Y位置"
        Me.郵遞區號Y位置.ReadOnly = True
        Me.郵遞區號Y位置.Size = New System.Drawing.Size(56, 27)
        Me.郵遞區號Y位置.TabIndex = 7
        Me.郵遞區號Y位置.Text = "1"
        Me.郵遞區號Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.郵遞區號Y位置.Visible = False
        '
        '郵遞區號X位置
        '
        Me.郵遞區號X位置.BackColor = System.Drawing.Color.White
        Me.郵遞區號X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號X位置.Location = New System.Drawing.Point(250, 623)
        Me.郵遞區號X位置.Name = "郵遞區號X位置"
        Me.郵遞區號X位置.ReadOnly = True
        Me.郵遞區號X位置.Size = New System.Drawing.Size(56, 27)
        Me.郵遞區號X位置.TabIndex = 6
        Me.郵遞區號X位置.Text = "1"
        Me.郵遞區號X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.郵遞區號X位置.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.Location = New System.Drawing.Point(314, 626)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 359
        Me.Label14.Text = "Y 作標的"
        Me.Label14.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(380, 593)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 358
        Me.Label13.Text = "公釐"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(380, 560)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 357
        Me.Label12.Text = "公釐"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(299, 527)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 356
        Me.Label11.Text = "張"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(299, 494)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "張"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(505, 461)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 354
        Me.Label9.Text = "公釐"
        Me.Label9.Visible = False
        '
        '紙張左邊界
        '
        Me.紙張左邊界.BackColor = System.Drawing.Color.White
        Me.紙張左邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張左邊界.Location = New System.Drawing.Point(431, 458)
        Me.紙張左邊界.Name = "紙張左邊界"
        Me.紙張左邊界.ReadOnly = True
        Me.紙張左邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張左邊界.TabIndex = 1
        Me.紙張左邊界.Text = "1"
        Me.紙張左邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.紙張左邊界.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(214, 461)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 352
        Me.Label8.Text = "公釐"
        Me.Label8.Visible = False
        '
        '紙張縱向間距
        '
        Me.紙張縱向間距.BackColor = System.Drawing.Color.White
        Me.紙張縱向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張縱向間距.Location = New System.Drawing.Point(300, 590)
        Me.紙張縱向間距.Name = "紙張縱向間距"
        Me.紙張縱向間距.ReadOnly = True
        Me.紙張縱向間距.Size = New System.Drawing.Size(75, 27)
        Me.紙張縱向間距.TabIndex = 5
        Me.紙張縱向間距.Text = "1"
        Me.紙張縱向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.紙張縱向間距.Visible = False
        '
        '紙張橫向間距
        '
        Me.紙張橫向間距.BackColor = System.Drawing.Color.White
        Me.紙張橫向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張橫向間距.Location = New System.Drawing.Point(300, 557)
        Me.紙張橫向間距.Name = "紙張橫向間距"
        Me.紙張橫向間距.ReadOnly = True
        Me.紙張橫向間距.Size = New System.Drawing.Size(74, 27)
        Me.紙張橫向間距.TabIndex = 4
        Me.紙張橫向間距.Text = "1"
        Me.紙張橫向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.紙張橫向間距.Visible = False
        '
        '橫向列印張數
        '
        Me.橫向列印張數.BackColor = System.Drawing.Color.White
        Me.橫向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.橫向列印張數.Location = New System.Drawing.Point(234, 491)
        Me.橫向列印張數.Name = "橫向列印張數"
        Me.橫向列印張數.ReadOnly = True
        Me.橫向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.橫向列印張數.TabIndex = 2
        Me.橫向列印張數.Text = "1"
        Me.橫向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.橫向列印張數.Visible = False
        '
        '縱向列印張數
        '
        Me.縱向列印張數.BackColor = System.Drawing.Color.White
        Me.縱向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.縱向列印張數.Location = New System.Drawing.Point(234, 524)
        Me.縱向列印張數.Name = "縱向列印張數"
        Me.縱向列印張數.ReadOnly = True
        Me.縱向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.縱向列印張數.TabIndex = 3
        Me.縱向列印張數.Text = "1"
        Me.縱向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.縱向列印張數.Visible = False
        '
        '紙張上邊界
        '
        Me.紙張上邊界.BackColor = System.Drawing.Color.White
        Me.紙張上邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張上邊界.Location = New System.Drawing.Point(140, 458)
        Me.紙張上邊界.Name = "紙張上邊界"
        Me.紙張上邊界.ReadOnly = True
        Me.紙張上邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張上邊界.TabIndex = 0
        Me.紙張上邊界.Text = "1"
        Me.紙張上邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.紙張上邊界.Visible = False
        '
        '列印記錄編號記錄名稱後方
        '
        Me.列印記錄編號記錄名稱後方.AutoSize = True
        Me.列印記錄編號記錄名稱後方.Enabled = False
        Me.列印記錄編號記錄名稱後方.Location = New System.Drawing.Point(314, 753)
        Me.列印記錄編號記錄名稱後方.Name = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.Size = New System.Drawing.Size(168, 16)
        Me.列印記錄編號記錄名稱後方.TabIndex = 344
        Me.列印記錄編號記錄名稱後方.Text = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.UseVisualStyleBackColor = True
        Me.列印記錄編號記錄名稱後方.Visible = False
        '
        '列印記錄編號記錄名稱前方
        '
        Me.列印記錄編號記錄名稱前方.AutoSize = True
        Me.列印記錄編號記錄名稱前方.Enabled = False
        Me.列印記錄編號記錄名稱前方.Location = New System.Drawing.Point(23, 753)
        Me.列印記錄編號記錄名稱前方.Name = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.Size = New System.Drawing.Size(168, 16)
        Me.列印記錄編號記錄名稱前方.TabIndex = 343
        Me.列印記錄編號記錄名稱前方.Text = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.UseVisualStyleBackColor = True
        Me.列印記錄編號記錄名稱前方.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 593)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(272, 16)
        Me.Label6.TabIndex = 338
        Me.Label6.Text = "縱向第一張標籤與第二張標籤的間距)"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(21, 560)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 16)
        Me.Label5.TabIndex = 337
        Me.Label5.Text = "橫向第一張標籤與第二張標籤的間距："
        Me.Label5.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 527)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 16)
        Me.Label4.TabIndex = 336
        Me.Label4.Text = "每張紙的縱向列印標籤張數："
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 494)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 335
        Me.Label3.Text = "每張紙的橫向列印標籤張數："
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(312, 461)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "紙張的左邊界："
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 461)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 333
        Me.Label1.Text = "紙張的上邊界："
        Me.Label1.Visible = False
        '
        '列印聯絡地址
        '
        Me.列印聯絡地址.AutoSize = True
        Me.列印聯絡地址.Enabled = False
        Me.列印聯絡地址.Location = New System.Drawing.Point(614, 491)
        Me.列印聯絡地址.Name = "列印聯絡地址"
        Me.列印聯絡地址.Size = New System.Drawing.Size(15, 14)
        Me.列印聯絡地址.TabIndex = 342
        Me.列印聯絡地址.UseVisualStyleBackColor = True
        Me.列印聯絡地址.Visible = False
        '
        '列印記錄名稱
        '
        Me.列印記錄名稱.AutoSize = True
        Me.列印記錄名稱.Enabled = False
        Me.列印記錄名稱.Location = New System.Drawing.Point(635, 491)
        Me.列印記錄名稱.Name = "列印記錄名稱"
        Me.列印記錄名稱.Size = New System.Drawing.Size(15, 14)
        Me.列印記錄名稱.TabIndex = 341
        Me.列印記錄名稱.UseVisualStyleBackColor = True
        Me.列印記錄名稱.Visible = False
        '
        '列印郵遞區號
        '
        Me.列印郵遞區號.AutoSize = True
        Me.列印郵遞區號.Enabled = False
        Me.列印郵遞區號.Location = New System.Drawing.Point(591, 491)
        Me.列印郵遞區號.Name = "列印郵遞區號"
        Me.列印郵遞區號.Size = New System.Drawing.Size(15, 14)
        Me.列印郵遞區號.TabIndex = 340
        Me.列印郵遞區號.UseVisualStyleBackColor = True
        Me.列印郵遞區號.Visible = False
        '
        '字體樣式
        '
        Me.字體樣式.Location = New System.Drawing.Point(22, 491)
        Me.字體樣式.Name = "字體樣式"
        Me.字體樣式.Size = New System.Drawing.Size(34, 21)
        Me.字體樣式.TabIndex = 175
        Me.字體樣式.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.依郵遞區後排序)
        Me.GroupBox1.Controls.Add(Me.記錄編號止倒三角)
        Me.GroupBox1.Controls.Add(Me.記錄編號起倒三角)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.記錄編號止)
        Me.GroupBox1.Controls.Add(Me.記錄編號起)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.開始張數)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.列印時加印方框)
        Me.GroupBox1.Controls.Add(Me.標籤名稱)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(343, 248)
        Me.GroupBox1.TabIndex = 415
        Me.GroupBox1.TabStop = False
        '
        '記錄編號止倒三角
        '
        Me.記錄編號止倒三角.BackColor = System.Drawing.Color.White
        Me.記錄編號止倒三角.FlatAppearance.BorderSize = 0
        Me.記錄編號止倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.記錄編號止倒三角.Image = CType(resources.GetObject("記錄編號止倒三角.Image"), System.Drawing.Image)
        Me.記錄編號止倒三角.Location = New System.Drawing.Point(304, 169)
        Me.記錄編號止倒三角.Name = "記錄編號止倒三角"
        Me.記錄編號止倒三角.Size = New System.Drawing.Size(18, 25)
        Me.記錄編號止倒三角.TabIndex = 336
        Me.記錄編號止倒三角.TabStop = False
        Me.記錄編號止倒三角.UseVisualStyleBackColor = False
        '
        '記錄編號起倒三角
        '
        Me.記錄編號起倒三角.BackColor = System.Drawing.Color.White
        Me.記錄編號起倒三角.FlatAppearance.BorderSize = 0
        Me.記錄編號起倒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.記錄編號起倒三角.Image = CType(resources.GetObject("記錄編號起倒三角.Image"), System.Drawing.Image)
        Me.記錄編號起倒三角.Location = New System.Drawing.Point(136, 169)
        Me.記錄編號起倒三角.Name = "記錄編號起倒三角"
        Me.記錄編號起倒三角.Size = New System.Drawing.Size(18, 25)
        Me.記錄編號起倒三角.TabIndex = 335
        Me.記錄編號起倒三角.TabStop = False
        Me.記錄編號起倒三角.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label29.Location = New System.Drawing.Point(161, 171)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 16)
        Me.Label29.TabIndex = 140
        Me.Label29.Text = "～"
        '
        '記錄編號止
        '
        Me.記錄編號止.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄編號止.Location = New System.Drawing.Point(191, 168)
        Me.記錄編號止.Name = "記錄編號止"
        Me.記錄編號止.Size = New System.Drawing.Size(132, 27)
        Me.記錄編號止.TabIndex = 139
        '
        '記錄編號起
        '
        Me.記錄編號起.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄編號起.Location = New System.Drawing.Point(23, 168)
        Me.記錄編號起.Name = "記錄編號起"
        Me.記錄編號起.Size = New System.Drawing.Size(132, 27)
        Me.記錄編號起.TabIndex = 138
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label28.Location = New System.Drawing.Point(20, 139)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(152, 16)
        Me.Label28.TabIndex = 137
        Me.Label28.Text = "記錄編號列印範圍："
        '
        '開始張數
        '
        Me.開始張數.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.開始張數.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.開始張數.FormattingEnabled = True
        Me.開始張數.Location = New System.Drawing.Point(139, 88)
        Me.開始張數.Name = "開始張數"
        Me.開始張數.Size = New System.Drawing.Size(88, 24)
        Me.開始張數.TabIndex = 136
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label26.Location = New System.Drawing.Point(234, 91)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 16)
        Me.Label26.TabIndex = 135
        Me.Label26.Text = "張開始印起"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label27.Location = New System.Drawing.Point(20, 91)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 134
        Me.Label27.Text = "列印標籤從第："
        '
        '列印時加印方框
        '
        Me.列印時加印方框.AutoSize = True
        Me.列印時加印方框.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印時加印方框.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.列印時加印方框.Location = New System.Drawing.Point(23, 214)
        Me.列印時加印方框.Name = "列印時加印方框"
        Me.列印時加印方框.Size = New System.Drawing.Size(139, 20)
        Me.列印時加印方框.TabIndex = 130
        Me.列印時加印方框.Text = "列印時加印方框"
        Me.列印時加印方框.UseVisualStyleBackColor = True
        '
        '標籤名稱
        '
        Me.標籤名稱.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.標籤名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.標籤名稱.FormattingEnabled = True
        Me.標籤名稱.Location = New System.Drawing.Point(23, 51)
        Me.標籤名稱.Name = "標籤名稱"
        Me.標籤名稱.Size = New System.Drawing.Size(299, 24)
        Me.標籤名稱.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label19.Location = New System.Drawing.Point(20, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(248, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "請選擇您要列印的標籤格式名稱："
        '
        '標籤代號
        '
        Me.標籤代號.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.標籤代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.標籤代號.FormattingEnabled = True
        Me.標籤代號.Location = New System.Drawing.Point(12, 408)
        Me.標籤代號.Name = "標籤代號"
        Me.標籤代號.Size = New System.Drawing.Size(325, 24)
        Me.標籤代號.TabIndex = 2
        Me.標籤代號.Visible = False
        '
        '預覽列印
        '
        Me.預覽列印.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.預覽列印.Image = CType(resources.GetObject("預覽列印.Image"), System.Drawing.Image)
        Me.預覽列印.Location = New System.Drawing.Point(113, 263)
        Me.預覽列印.Name = "預覽列印"
        Me.預覽列印.Size = New System.Drawing.Size(118, 36)
        Me.預覽列印.TabIndex = 416
        Me.預覽列印.Text = "   資料列印"
        Me.預覽列印.UseVisualStyleBackColor = True
        '
        '資料顯示
        '
        Me.資料顯示.AllowUserToAddRows = False
        Me.資料顯示.AllowUserToDeleteRows = False
        Me.資料顯示.AllowUserToResizeColumns = False
        Me.資料顯示.AllowUserToResizeRows = False
        Me.資料顯示.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.資料顯示.ColumnHeadersHeight = 28
        Me.資料顯示.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.資料顯示.Location = New System.Drawing.Point(10, 337)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowTemplate.Height = 24
        Me.資料顯示.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(420, 95)
        Me.資料顯示.TabIndex = 417
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label23.Location = New System.Drawing.Point(12, 439)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 16)
        Me.Label23.TabIndex = 426
        Me.Label23.Text = "列印公司名稱於位置 X 作標的"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label24.Location = New System.Drawing.Point(450, 730)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 425
        Me.Label24.Text = "公釐處"
        '
        '公司名稱Y位置
        '
        Me.公司名稱Y位置.BackColor = System.Drawing.Color.White
        Me.公司名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱Y位置.Location = New System.Drawing.Point(383, 436)
        Me.公司名稱Y位置.Name = "公司名稱Y位置"
        Me.公司名稱Y位置.ReadOnly = True
        Me.公司名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.公司名稱Y位置.TabIndex = 423
        Me.公司名稱Y位置.Text = "1"
        Me.公司名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.公司名稱Y位置.Visible = False
        '
        '公司名稱X位置
        '
        Me.公司名稱X位置.BackColor = System.Drawing.Color.White
        Me.公司名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱X位置.Location = New System.Drawing.Point(241, 436)
        Me.公司名稱X位置.Name = "公司名稱X位置"
        Me.公司名稱X位置.ReadOnly = True
        Me.公司名稱X位置.Size = New System.Drawing.Size(55, 27)
        Me.公司名稱X位置.TabIndex = 422
        Me.公司名稱X位置.Text = "1"
        Me.公司名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.公司名稱X位置.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label25.Location = New System.Drawing.Point(305, 439)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 424
        Me.Label25.Text = "Y 作標的"
        '
        '公司名稱文字大小
        '
        Me.公司名稱文字大小.AutoSize = True
        Me.公司名稱文字大小.Location = New System.Drawing.Point(701, 583)
        Me.公司名稱文字大小.Name = "公司名稱文字大小"
        Me.公司名稱文字大小.Size = New System.Drawing.Size(101, 12)
        Me.公司名稱文字大小.TabIndex = 430
        Me.公司名稱文字大小.Text = "公司名稱文字大小"
        Me.公司名稱文字大小.Visible = False
        '
        '聯絡地址文字大小
        '
        Me.聯絡地址文字大小.AutoSize = True
        Me.聯絡地址文字大小.Location = New System.Drawing.Point(701, 557)
        Me.聯絡地址文字大小.Name = "聯絡地址文字大小"
        Me.聯絡地址文字大小.Size = New System.Drawing.Size(101, 12)
        Me.聯絡地址文字大小.TabIndex = 429
        Me.聯絡地址文字大小.Text = "聯絡地址文字大小"
        Me.聯絡地址文字大小.Visible = False
        '
        '記錄名稱文字大小
        '
        Me.記錄名稱文字大小.AutoSize = True
        Me.記錄名稱文字大小.Location = New System.Drawing.Point(549, 583)
        Me.記錄名稱文字大小.Name = "記錄名稱文字大小"
        Me.記錄名稱文字大小.Size = New System.Drawing.Size(101, 12)
        Me.記錄名稱文字大小.TabIndex = 428
        Me.記錄名稱文字大小.Text = "記錄名稱文字大小"
        Me.記錄名稱文字大小.Visible = False
        '
        '郵遞區號文字大小
        '
        Me.郵遞區號文字大小.AutoSize = True
        Me.郵遞區號文字大小.Location = New System.Drawing.Point(549, 557)
        Me.郵遞區號文字大小.Name = "郵遞區號文字大小"
        Me.郵遞區號文字大小.Size = New System.Drawing.Size(101, 12)
        Me.郵遞區號文字大小.TabIndex = 427
        Me.郵遞區號文字大小.Text = "郵遞區號文字大小"
        Me.郵遞區號文字大小.Visible = False
        '
        '依郵遞區後排序
        '
        Me.依郵遞區後排序.AutoSize = True
        Me.依郵遞區後排序.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.依郵遞區後排序.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.依郵遞區後排序.Location = New System.Drawing.Point(169, 214)
        Me.依郵遞區後排序.Name = "依郵遞區後排序"
        Me.依郵遞區後排序.Size = New System.Drawing.Size(171, 20)
        Me.依郵遞區後排序.TabIndex = 337
        Me.依郵遞區後排序.Text = "依郵遞區後排序列印"
        Me.依郵遞區後排序.UseVisualStyleBackColor = True
        '
        '標籤列印_標籤列印作業
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 308)
        Me.Controls.Add(Me.公司名稱文字大小)
        Me.Controls.Add(Me.聯絡地址文字大小)
        Me.Controls.Add(Me.記錄名稱文字大小)
        Me.Controls.Add(Me.郵遞區號文字大小)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.公司名稱Y位置)
        Me.Controls.Add(Me.公司名稱X位置)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.資料顯示)
        Me.Controls.Add(Me.預覽列印)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.印表機)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.字體樣式)
        Me.Controls.Add(Me.標籤代號)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.聯絡地址Y位置)
        Me.Controls.Add(Me.聯絡地址X位置)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.列印記錄名稱)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.列印聯絡地址)
        Me.Controls.Add(Me.記錄名稱Y位置)
        Me.Controls.Add(Me.列印郵遞區號)
        Me.Controls.Add(Me.記錄名稱X位置)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.郵遞區號Y位置)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.郵遞區號X位置)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.列印記錄編號記錄名稱前方)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.列印記錄編號記錄名稱後方)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.紙張上邊界)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.縱向列印張數)
        Me.Controls.Add(Me.紙張左邊界)
        Me.Controls.Add(Me.橫向列印張數)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.紙張橫向間距)
        Me.Controls.Add(Me.紙張縱向間距)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "標籤列印_標籤列印作業"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "標籤列印作業"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 資料列印 As System.Drawing.Printing.PrintDocument
    Friend WithEvents 印表機 As System.Windows.Forms.ComboBox
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents 字體樣式 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 列印郵遞區號 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄名稱 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印聯絡地址 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄編號記錄名稱前方 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄編號記錄名稱後方 As System.Windows.Forms.CheckBox
    Friend WithEvents 紙張縱向間距 As System.Windows.Forms.TextBox
    Friend WithEvents 紙張橫向間距 As System.Windows.Forms.TextBox
    Friend WithEvents 橫向列印張數 As System.Windows.Forms.TextBox
    Friend WithEvents 縱向列印張數 As System.Windows.Forms.TextBox
    Friend WithEvents 紙張上邊界 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents 紙張左邊界 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents 郵遞區號X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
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
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 標籤代號 As System.Windows.Forms.ComboBox
    Friend WithEvents 標籤名稱 As System.Windows.Forms.ComboBox
    Friend WithEvents 預覽列印 As System.Windows.Forms.Button
    Friend WithEvents 列印時加印方框 As System.Windows.Forms.CheckBox
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 公司名稱X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents 開始張數 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱文字大小 As System.Windows.Forms.Label
    Friend WithEvents 聯絡地址文字大小 As System.Windows.Forms.Label
    Friend WithEvents 記錄名稱文字大小 As System.Windows.Forms.Label
    Friend WithEvents 郵遞區號文字大小 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents 記錄編號止 As System.Windows.Forms.TextBox
    Friend WithEvents 記錄編號起 As System.Windows.Forms.TextBox
    Friend WithEvents 記錄編號止倒三角 As System.Windows.Forms.Button
    Friend WithEvents 記錄編號起倒三角 As System.Windows.Forms.Button
    Friend WithEvents 依郵遞區後排序 As System.Windows.Forms.CheckBox

End Class
