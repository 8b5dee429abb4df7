<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 標籤設定_標籤列印位置設定
    Inherits System.Windows.Forms.Form
#Region "Windows Form 設計工具產生的程式碼 "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub

	'為 Windows Form 設計工具的必要項
	Private components As System.ComponentModel.IContainer

	'注意: 以下為 Windows Form 設計工具所需的程序
	'可以使用 Windows Form 設計工具進行修改。
	'請不要使用程式碼編輯器進行修改。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(標籤設定_標籤列印位置設定))
        Me.焦點控制 = New System.Windows.Forms.Button()
        Me.小方塊 = New System.Windows.Forms.PictureBox()
        Me.背景 = New System.Windows.Forms.Label()
        Me.資料列印 = New System.Drawing.Printing.PrintDocument()
        Me.PaperType = New System.Windows.Forms.Label()
        Me.印表機 = New System.Windows.Forms.ComboBox()
        Me.畫布 = New System.Windows.Forms.PictureBox()
        Me.垂直捲動軸 = New System.Windows.Forms.VScrollBar()
        Me.橫向捲動軸 = New System.Windows.Forms.HScrollBar()
        Me.上背景框 = New System.Windows.Forms.TabControl()
        Me.內背景框 = New System.Windows.Forms.Panel()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.資料刪除 = New System.Windows.Forms.Button()
        Me.資料修改 = New System.Windows.Forms.Button()
        Me.資料新增 = New System.Windows.Forms.Button()
        Me.紙張格式格式框 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.公司名稱Y位置 = New System.Windows.Forms.TextBox()
        Me.公司名稱X位置 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.列印記錄編號記錄名稱後方 = New System.Windows.Forms.CheckBox()
        Me.列印記錄編號記錄名稱前方 = New System.Windows.Forms.CheckBox()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.客戶名稱框 = New System.Windows.Forms.Label()
        Me.資料顯示 = New System.Windows.Forms.DataGridView()
        Me.列印聯絡地址 = New System.Windows.Forms.CheckBox()
        Me.列印記錄名稱 = New System.Windows.Forms.CheckBox()
        Me.列印郵遞區號 = New System.Windows.Forms.CheckBox()
        Me.頁數記錄表 = New System.Windows.Forms.DataGridView()
        Me.指令記錄表 = New System.Windows.Forms.DataGridView()
        Me.指定字型大小 = New System.Windows.Forms.Label()
        Me.指定字型名稱 = New System.Windows.Forms.Label()
        Me.字體樣式 = New System.Windows.Forms.Label()
        Me.換算率 = New System.Windows.Forms.Label()
        Me.起始頁數 = New System.Windows.Forms.ComboBox()
        Me.終止頁數 = New System.Windows.Forms.ComboBox()
        Me.郵遞區號文字大小 = New System.Windows.Forms.Label()
        Me.記錄名稱文字大小 = New System.Windows.Forms.Label()
        Me.聯絡地址文字大小 = New System.Windows.Forms.Label()
        Me.公司名稱文字大小 = New System.Windows.Forms.Label()
        CType(Me.小方塊, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.畫布, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.內背景框.SuspendLayout()
        Me.紙張格式格式框.SuspendLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.頁數記錄表, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.指令記錄表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '焦點控制
        '
        Me.焦點控制.Location = New System.Drawing.Point(60, -13)
        Me.焦點控制.Name = "焦點控制"
        Me.焦點控制.Size = New System.Drawing.Size(72, 25)
        Me.焦點控制.TabIndex = 20
        Me.焦點控制.Text = "焦點控制"
        Me.焦點控制.UseVisualStyleBackColor = True
        '
        '小方塊
        '
        Me.小方塊.Location = New System.Drawing.Point(963, 654)
        Me.小方塊.Name = "小方塊"
        Me.小方塊.Size = New System.Drawing.Size(21, 21)
        Me.小方塊.TabIndex = 19
        Me.小方塊.TabStop = False
        '
        '背景
        '
        Me.背景.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.背景.Location = New System.Drawing.Point(117, 446)
        Me.背景.Name = "背景"
        Me.背景.Size = New System.Drawing.Size(572, 301)
        Me.背景.TabIndex = 15
        '
        'PaperType
        '
        Me.PaperType.AutoSize = True
        Me.PaperType.Location = New System.Drawing.Point(678, 574)
        Me.PaperType.Name = "PaperType"
        Me.PaperType.Size = New System.Drawing.Size(11, 12)
        Me.PaperType.TabIndex = 21
        Me.PaperType.Text = "1"
        Me.PaperType.Visible = False
        '
        '印表機
        '
        Me.印表機.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.印表機.FormattingEnabled = True
        Me.印表機.Location = New System.Drawing.Point(835, 681)
        Me.印表機.Name = "印表機"
        Me.印表機.Size = New System.Drawing.Size(173, 20)
        Me.印表機.TabIndex = 22
        Me.印表機.Visible = False
        '
        '畫布
        '
        Me.畫布.BackColor = System.Drawing.Color.White
        Me.畫布.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.畫布.Location = New System.Drawing.Point(389, 602)
        Me.畫布.Name = "畫布"
        Me.畫布.Size = New System.Drawing.Size(224, 136)
        Me.畫布.TabIndex = 17
        Me.畫布.TabStop = False
        '
        '垂直捲動軸
        '
        Me.垂直捲動軸.LargeChange = 60
        Me.垂直捲動軸.Location = New System.Drawing.Point(998, 367)
        Me.垂直捲動軸.Name = "垂直捲動軸"
        Me.垂直捲動軸.Size = New System.Drawing.Size(20, 613)
        Me.垂直捲動軸.TabIndex = 24
        '
        '橫向捲動軸
        '
        Me.橫向捲動軸.LargeChange = 60
        Me.橫向捲動軸.Location = New System.Drawing.Point(1, 628)
        Me.橫向捲動軸.Name = "橫向捲動軸"
        Me.橫向捲動軸.Size = New System.Drawing.Size(838, 20)
        Me.橫向捲動軸.TabIndex = 25
        '
        '上背景框
        '
        Me.上背景框.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.上背景框.Location = New System.Drawing.Point(0, -2)
        Me.上背景框.Name = "上背景框"
        Me.上背景框.SelectedIndex = 0
        Me.上背景框.Size = New System.Drawing.Size(1027, 369)
        Me.上背景框.TabIndex = 167
        '
        '內背景框
        '
        Me.內背景框.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.內背景框.Controls.Add(Me.關閉退出)
        Me.內背景框.Controls.Add(Me.資料刪除)
        Me.內背景框.Controls.Add(Me.資料修改)
        Me.內背景框.Controls.Add(Me.資料新增)
        Me.內背景框.Controls.Add(Me.紙張格式格式框)
        Me.內背景框.Location = New System.Drawing.Point(1, 2)
        Me.內背景框.Name = "內背景框"
        Me.內背景框.Size = New System.Drawing.Size(1026, 361)
        Me.內背景框.TabIndex = 168
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(901, 314)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 16
        Me.關閉退出.Text = "   關閉退出"
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '資料刪除
        '
        Me.資料刪除.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料刪除.Image = CType(resources.GetObject("資料刪除.Image"), System.Drawing.Image)
        Me.資料刪除.Location = New System.Drawing.Point(901, 100)
        Me.資料刪除.Name = "資料刪除"
        Me.資料刪除.Size = New System.Drawing.Size(118, 36)
        Me.資料刪除.TabIndex = 14
        Me.資料刪除.Text = "   刪除格式"
        Me.資料刪除.UseVisualStyleBackColor = True
        '
        '資料修改
        '
        Me.資料修改.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料修改.Image = CType(resources.GetObject("資料修改.Image"), System.Drawing.Image)
        Me.資料修改.Location = New System.Drawing.Point(901, 58)
        Me.資料修改.Name = "資料修改"
        Me.資料修改.Size = New System.Drawing.Size(118, 36)
        Me.資料修改.TabIndex = 13
        Me.資料修改.Text = "   修改格式"
        Me.資料修改.UseVisualStyleBackColor = True
        '
        '資料新增
        '
        Me.資料新增.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料新增.Image = CType(resources.GetObject("資料新增.Image"), System.Drawing.Image)
        Me.資料新增.Location = New System.Drawing.Point(901, 16)
        Me.資料新增.Name = "資料新增"
        Me.資料新增.Size = New System.Drawing.Size(118, 36)
        Me.資料新增.TabIndex = 12
        Me.資料新增.Text = "   新增格式"
        Me.資料新增.UseVisualStyleBackColor = True
        '
        '紙張格式格式框
        '
        Me.紙張格式格式框.Controls.Add(Me.Label23)
        Me.紙張格式格式框.Controls.Add(Me.Label24)
        Me.紙張格式格式框.Controls.Add(Me.公司名稱Y位置)
        Me.紙張格式格式框.Controls.Add(Me.公司名稱X位置)
        Me.紙張格式格式框.Controls.Add(Me.Label25)
        Me.紙張格式格式框.Controls.Add(Me.列印記錄編號記錄名稱後方)
        Me.紙張格式格式框.Controls.Add(Me.列印記錄編號記錄名稱前方)
        Me.紙張格式格式框.Controls.Add(Me.Label22)
        Me.紙張格式格式框.Controls.Add(Me.Label21)
        Me.紙張格式格式框.Controls.Add(Me.Label20)
        Me.紙張格式格式框.Controls.Add(Me.Label17)
        Me.紙張格式格式框.Controls.Add(Me.聯絡地址Y位置)
        Me.紙張格式格式框.Controls.Add(Me.聯絡地址X位置)
        Me.紙張格式格式框.Controls.Add(Me.Label18)
        Me.紙張格式格式框.Controls.Add(Me.Label15)
        Me.紙張格式格式框.Controls.Add(Me.記錄名稱Y位置)
        Me.紙張格式格式框.Controls.Add(Me.記錄名稱X位置)
        Me.紙張格式格式框.Controls.Add(Me.Label16)
        Me.紙張格式格式框.Controls.Add(Me.Label7)
        Me.紙張格式格式框.Controls.Add(Me.郵遞區號Y位置)
        Me.紙張格式格式框.Controls.Add(Me.郵遞區號X位置)
        Me.紙張格式格式框.Controls.Add(Me.Label14)
        Me.紙張格式格式框.Controls.Add(Me.Label13)
        Me.紙張格式格式框.Controls.Add(Me.Label12)
        Me.紙張格式格式框.Controls.Add(Me.Label11)
        Me.紙張格式格式框.Controls.Add(Me.Label10)
        Me.紙張格式格式框.Controls.Add(Me.Label9)
        Me.紙張格式格式框.Controls.Add(Me.紙張左邊界)
        Me.紙張格式格式框.Controls.Add(Me.Label8)
        Me.紙張格式格式框.Controls.Add(Me.紙張縱向間距)
        Me.紙張格式格式框.Controls.Add(Me.紙張橫向間距)
        Me.紙張格式格式框.Controls.Add(Me.橫向列印張數)
        Me.紙張格式格式框.Controls.Add(Me.縱向列印張數)
        Me.紙張格式格式框.Controls.Add(Me.紙張上邊界)
        Me.紙張格式格式框.Controls.Add(Me.Label6)
        Me.紙張格式格式框.Controls.Add(Me.Label5)
        Me.紙張格式格式框.Controls.Add(Me.Label4)
        Me.紙張格式格式框.Controls.Add(Me.Label3)
        Me.紙張格式格式框.Controls.Add(Me.Label2)
        Me.紙張格式格式框.Controls.Add(Me.Label1)
        Me.紙張格式格式框.Controls.Add(Me.客戶名稱框)
        Me.紙張格式格式框.Controls.Add(Me.資料顯示)
        Me.紙張格式格式框.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張格式格式框.Location = New System.Drawing.Point(11, 7)
        Me.紙張格式格式框.Name = "紙張格式格式框"
        Me.紙張格式格式框.Size = New System.Drawing.Size(884, 343)
        Me.紙張格式格式框.TabIndex = 2
        Me.紙張格式格式框.TabStop = False
        Me.紙張格式格式框.Text = "紙張格式格式"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label23.Location = New System.Drawing.Point(343, 268)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(224, 16)
        Me.Label23.TabIndex = 421
        Me.Label23.Text = "列印公司名稱於位置 X 作標的"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label24.Location = New System.Drawing.Point(773, 268)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 16)
        Me.Label24.TabIndex = 420
        Me.Label24.Text = "公釐處"
        '
        '公司名稱Y位置
        '
        Me.公司名稱Y位置.BackColor = System.Drawing.Color.White
        Me.公司名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱Y位置.Location = New System.Drawing.Point(714, 265)
        Me.公司名稱Y位置.Name = "公司名稱Y位置"
        Me.公司名稱Y位置.ReadOnly = True
        Me.公司名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.公司名稱Y位置.TabIndex = 418
        Me.公司名稱Y位置.Text = "1"
        Me.公司名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '公司名稱X位置
        '
        Me.公司名稱X位置.BackColor = System.Drawing.Color.White
        Me.公司名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.公司名稱X位置.Location = New System.Drawing.Point(572, 265)
        Me.公司名稱X位置.Name = "公司名稱X位置"
        Me.公司名稱X位置.ReadOnly = True
        Me.公司名稱X位置.Size = New System.Drawing.Size(55, 27)
        Me.公司名稱X位置.TabIndex = 417
        Me.公司名稱X位置.Text = "1"
        Me.公司名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label25.Location = New System.Drawing.Point(636, 268)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 16)
        Me.Label25.TabIndex = 419
        Me.Label25.Text = "Y 作標的"
        '
        '列印記錄編號記錄名稱後方
        '
        Me.列印記錄編號記錄名稱後方.AutoSize = True
        Me.列印記錄編號記錄名稱後方.Enabled = False
        Me.列印記錄編號記錄名稱後方.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印記錄編號記錄名稱後方.Location = New System.Drawing.Point(12, 312)
        Me.列印記錄編號記錄名稱後方.Name = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.Size = New System.Drawing.Size(219, 20)
        Me.列印記錄編號記錄名稱後方.TabIndex = 416
        Me.列印記錄編號記錄名稱後方.Text = "列印記錄編號記錄名稱後方"
        Me.列印記錄編號記錄名稱後方.UseVisualStyleBackColor = True
        '
        '列印記錄編號記錄名稱前方
        '
        Me.列印記錄編號記錄名稱前方.AutoSize = True
        Me.列印記錄編號記錄名稱前方.Enabled = False
        Me.列印記錄編號記錄名稱前方.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印記錄編號記錄名稱前方.Location = New System.Drawing.Point(12, 287)
        Me.列印記錄編號記錄名稱前方.Name = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.Size = New System.Drawing.Size(219, 20)
        Me.列印記錄編號記錄名稱前方.TabIndex = 415
        Me.列印記錄編號記錄名稱前方.Text = "列印記錄編號記錄名稱前方"
        Me.列印記錄編號記錄名稱前方.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label22.Location = New System.Drawing.Point(343, 301)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(224, 16)
        Me.Label22.TabIndex = 414
        Me.Label22.Text = "列印記錄名稱於位置 X 作標的"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label21.Location = New System.Drawing.Point(342, 235)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(224, 16)
        Me.Label21.TabIndex = 413
        Me.Label21.Text = "列印聯絡地址於位置 X 作標的"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label20.Location = New System.Drawing.Point(342, 202)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(224, 16)
        Me.Label20.TabIndex = 412
        Me.Label20.Text = "列印郵遞區號於位置 X 作標的"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label17.Location = New System.Drawing.Point(772, 238)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 16)
        Me.Label17.TabIndex = 370
        Me.Label17.Text = "公釐處"
        '
        '聯絡地址Y位置
        '
        Me.聯絡地址Y位置.BackColor = System.Drawing.Color.White
        Me.聯絡地址Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址Y位置.Location = New System.Drawing.Point(714, 232)
        Me.聯絡地址Y位置.Name = "聯絡地址Y位置"
        Me.聯絡地址Y位置.ReadOnly = True
        Me.聯絡地址Y位置.Size = New System.Drawing.Size(55, 27)
        Me.聯絡地址Y位置.TabIndex = 11
        Me.聯絡地址Y位置.Text = "1"
        Me.聯絡地址Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '聯絡地址X位置
        '
        Me.聯絡地址X位置.BackColor = System.Drawing.Color.White
        Me.聯絡地址X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.聯絡地址X位置.Location = New System.Drawing.Point(572, 232)
        Me.聯絡地址X位置.Name = "聯絡地址X位置"
        Me.聯絡地址X位置.ReadOnly = True
        Me.聯絡地址X位置.Size = New System.Drawing.Size(55, 27)
        Me.聯絡地址X位置.TabIndex = 10
        Me.聯絡地址X位置.Text = "1"
        Me.聯絡地址X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label18.Location = New System.Drawing.Point(635, 235)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 367
        Me.Label18.Text = "Y 作標的"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label15.Location = New System.Drawing.Point(773, 300)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 366
        Me.Label15.Text = "公釐處"
        '
        '記錄名稱Y位置
        '
        Me.記錄名稱Y位置.BackColor = System.Drawing.Color.White
        Me.記錄名稱Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱Y位置.Location = New System.Drawing.Point(714, 298)
        Me.記錄名稱Y位置.Name = "記錄名稱Y位置"
        Me.記錄名稱Y位置.ReadOnly = True
        Me.記錄名稱Y位置.Size = New System.Drawing.Size(56, 27)
        Me.記錄名稱Y位置.TabIndex = 9
        Me.記錄名稱Y位置.Text = "1"
        Me.記錄名稱Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '記錄名稱X位置
        '
        Me.記錄名稱X位置.BackColor = System.Drawing.Color.White
        Me.記錄名稱X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.記錄名稱X位置.Location = New System.Drawing.Point(572, 298)
        Me.記錄名稱X位置.Name = "記錄名稱X位置"
        Me.記錄名稱X位置.ReadOnly = True
        Me.記錄名稱X位置.Size = New System.Drawing.Size(55, 27)
        Me.記錄名稱X位置.TabIndex = 8
        Me.記錄名稱X位置.Text = "1"
        Me.記錄名稱X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label16.Location = New System.Drawing.Point(635, 301)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 16)
        Me.Label16.TabIndex = 363
        Me.Label16.Text = "Y 作標的"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label7.Location = New System.Drawing.Point(773, 205)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 362
        Me.Label7.Text = "公釐處"
        '
        '郵遞區號Y位置
        '
        Me.郵遞區號Y位置.BackColor = System.Drawing.Color.White
        Me.郵遞區號Y位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號Y位置.Location = New System.Drawing.Point(714, 199)
        Me.郵遞區號Y位置.Name = "郵遞區號Y位置"
        Me.郵遞區號Y位置.ReadOnly = True
        Me.郵遞區號Y位置.Size = New System.Drawing.Size(55, 27)
        Me.郵遞區號Y位置.TabIndex = 7
        Me.郵遞區號Y位置.Text = "1"
        Me.郵遞區號Y位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '郵遞區號X位置
        '
        Me.郵遞區號X位置.BackColor = System.Drawing.Color.White
        Me.郵遞區號X位置.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.郵遞區號X位置.Location = New System.Drawing.Point(572, 199)
        Me.郵遞區號X位置.Name = "郵遞區號X位置"
        Me.郵遞區號X位置.ReadOnly = True
        Me.郵遞區號X位置.Size = New System.Drawing.Size(55, 27)
        Me.郵遞區號X位置.TabIndex = 6
        Me.郵遞區號X位置.Text = "1"
        Me.郵遞區號X位置.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label14.Location = New System.Drawing.Point(636, 202)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 359
        Me.Label14.Text = "Y 作標的"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label13.Location = New System.Drawing.Point(702, 169)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 358
        Me.Label13.Text = "公釐"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label12.Location = New System.Drawing.Point(702, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 16)
        Me.Label12.TabIndex = 357
        Me.Label12.Text = "公釐"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label11.Location = New System.Drawing.Point(621, 103)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 356
        Me.Label11.Text = "張"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label10.Location = New System.Drawing.Point(621, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 355
        Me.Label10.Text = "張"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label9.Location = New System.Drawing.Point(827, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 16)
        Me.Label9.TabIndex = 354
        Me.Label9.Text = "公釐"
        '
        '紙張左邊界
        '
        Me.紙張左邊界.BackColor = System.Drawing.Color.White
        Me.紙張左邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張左邊界.Location = New System.Drawing.Point(753, 34)
        Me.紙張左邊界.Name = "紙張左邊界"
        Me.紙張左邊界.ReadOnly = True
        Me.紙張左邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張左邊界.TabIndex = 1
        Me.紙張左邊界.Text = "1"
        Me.紙張左邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label8.Location = New System.Drawing.Point(536, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 352
        Me.Label8.Text = "公釐"
        '
        '紙張縱向間距
        '
        Me.紙張縱向間距.BackColor = System.Drawing.Color.White
        Me.紙張縱向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張縱向間距.Location = New System.Drawing.Point(622, 166)
        Me.紙張縱向間距.Name = "紙張縱向間距"
        Me.紙張縱向間距.ReadOnly = True
        Me.紙張縱向間距.Size = New System.Drawing.Size(75, 27)
        Me.紙張縱向間距.TabIndex = 5
        Me.紙張縱向間距.Text = "1"
        Me.紙張縱向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '紙張橫向間距
        '
        Me.紙張橫向間距.BackColor = System.Drawing.Color.White
        Me.紙張橫向間距.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張橫向間距.Location = New System.Drawing.Point(622, 133)
        Me.紙張橫向間距.Name = "紙張橫向間距"
        Me.紙張橫向間距.ReadOnly = True
        Me.紙張橫向間距.Size = New System.Drawing.Size(74, 27)
        Me.紙張橫向間距.TabIndex = 4
        Me.紙張橫向間距.Text = "1"
        Me.紙張橫向間距.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '橫向列印張數
        '
        Me.橫向列印張數.BackColor = System.Drawing.Color.White
        Me.橫向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.橫向列印張數.Location = New System.Drawing.Point(556, 67)
        Me.橫向列印張數.Name = "橫向列印張數"
        Me.橫向列印張數.ReadOnly = True
        Me.橫向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.橫向列印張數.TabIndex = 2
        Me.橫向列印張數.Text = "1"
        Me.橫向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '縱向列印張數
        '
        Me.縱向列印張數.BackColor = System.Drawing.Color.White
        Me.縱向列印張數.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.縱向列印張數.Location = New System.Drawing.Point(556, 100)
        Me.縱向列印張數.Name = "縱向列印張數"
        Me.縱向列印張數.ReadOnly = True
        Me.縱向列印張數.Size = New System.Drawing.Size(60, 27)
        Me.縱向列印張數.TabIndex = 3
        Me.縱向列印張數.Text = "1"
        Me.縱向列印張數.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '紙張上邊界
        '
        Me.紙張上邊界.BackColor = System.Drawing.Color.White
        Me.紙張上邊界.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.紙張上邊界.Location = New System.Drawing.Point(462, 34)
        Me.紙張上邊界.Name = "紙張上邊界"
        Me.紙張上邊界.ReadOnly = True
        Me.紙張上邊界.Size = New System.Drawing.Size(68, 27)
        Me.紙張上邊界.TabIndex = 0
        Me.紙張上邊界.Text = "1"
        Me.紙張上邊界.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label6.Location = New System.Drawing.Point(343, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(272, 16)
        Me.Label6.TabIndex = 338
        Me.Label6.Text = "縱向第一張標籤與第二張標籤的間距)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label5.Location = New System.Drawing.Point(343, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(280, 16)
        Me.Label5.TabIndex = 337
        Me.Label5.Text = "橫向第一張標籤與第二張標籤的間距："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label4.Location = New System.Drawing.Point(343, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 16)
        Me.Label4.TabIndex = 336
        Me.Label4.Text = "每張紙的縱向列印標籤張數："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.Location = New System.Drawing.Point(343, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 16)
        Me.Label3.TabIndex = 335
        Me.Label3.Text = "每張紙的橫向列印標籤張數："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(634, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 334
        Me.Label2.Text = "紙張的左邊界："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(343, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 333
        Me.Label1.Text = "紙張的上邊界："
        '
        '客戶名稱框
        '
        Me.客戶名稱框.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.客戶名稱框.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶名稱框.Location = New System.Drawing.Point(331, 24)
        Me.客戶名稱框.Name = "客戶名稱框"
        Me.客戶名稱框.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.客戶名稱框.Size = New System.Drawing.Size(540, 310)
        Me.客戶名稱框.TabIndex = 332
        Me.客戶名稱框.Visible = False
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
        Me.資料顯示.Location = New System.Drawing.Point(12, 24)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowTemplate.Height = 24
        Me.資料顯示.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(313, 252)
        Me.資料顯示.TabIndex = 1
        '
        '列印聯絡地址
        '
        Me.列印聯絡地址.AutoSize = True
        Me.列印聯絡地址.Enabled = False
        Me.列印聯絡地址.Location = New System.Drawing.Point(442, 373)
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
        Me.列印記錄名稱.Location = New System.Drawing.Point(475, 373)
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
        Me.列印郵遞區號.Location = New System.Drawing.Point(410, 373)
        Me.列印郵遞區號.Name = "列印郵遞區號"
        Me.列印郵遞區號.Size = New System.Drawing.Size(15, 14)
        Me.列印郵遞區號.TabIndex = 340
        Me.列印郵遞區號.UseVisualStyleBackColor = True
        Me.列印郵遞區號.Visible = False
        '
        '頁數記錄表
        '
        Me.頁數記錄表.AllowUserToAddRows = False
        Me.頁數記錄表.AllowUserToDeleteRows = False
        Me.頁數記錄表.AllowUserToResizeColumns = False
        Me.頁數記錄表.AllowUserToResizeRows = False
        Me.頁數記錄表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.頁數記錄表.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.頁數記錄表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.頁數記錄表.Location = New System.Drawing.Point(880, 446)
        Me.頁數記錄表.MultiSelect = False
        Me.頁數記錄表.Name = "頁數記錄表"
        Me.頁數記錄表.ReadOnly = True
        Me.頁數記錄表.RowHeadersWidth = 30
        Me.頁數記錄表.RowTemplate.Height = 24
        Me.頁數記錄表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.頁數記錄表.Size = New System.Drawing.Size(104, 197)
        Me.頁數記錄表.TabIndex = 170
        Me.頁數記錄表.Visible = False
        '
        '指令記錄表
        '
        Me.指令記錄表.AllowUserToAddRows = False
        Me.指令記錄表.AllowUserToDeleteRows = False
        Me.指令記錄表.AllowUserToResizeColumns = False
        Me.指令記錄表.AllowUserToResizeRows = False
        Me.指令記錄表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.指令記錄表.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.指令記錄表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.指令記錄表.Location = New System.Drawing.Point(780, 446)
        Me.指令記錄表.MultiSelect = False
        Me.指令記錄表.Name = "指令記錄表"
        Me.指令記錄表.ReadOnly = True
        Me.指令記錄表.RowHeadersWidth = 30
        Me.指令記錄表.RowTemplate.Height = 24
        Me.指令記錄表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.指令記錄表.Size = New System.Drawing.Size(94, 176)
        Me.指令記錄表.TabIndex = 169
        Me.指令記錄表.Visible = False
        '
        '指定字型大小
        '
        Me.指定字型大小.AutoSize = True
        Me.指定字型大小.Location = New System.Drawing.Point(13, 589)
        Me.指定字型大小.Name = "指定字型大小"
        Me.指定字型大小.Size = New System.Drawing.Size(17, 12)
        Me.指定字型大小.TabIndex = 172
        Me.指定字型大小.Text = "12"
        Me.指定字型大小.Visible = False
        '
        '指定字型名稱
        '
        Me.指定字型名稱.AutoSize = True
        Me.指定字型名稱.Location = New System.Drawing.Point(12, 565)
        Me.指定字型名稱.Name = "指定字型名稱"
        Me.指定字型名稱.Size = New System.Drawing.Size(41, 12)
        Me.指定字型名稱.TabIndex = 171
        Me.指定字型名稱.Text = "標楷體"
        Me.指定字型名稱.Visible = False
        '
        '字體樣式
        '
        Me.字體樣式.Location = New System.Drawing.Point(22, 491)
        Me.字體樣式.Name = "字體樣式"
        Me.字體樣式.Size = New System.Drawing.Size(34, 21)
        Me.字體樣式.TabIndex = 175
        Me.字體樣式.Visible = False
        '
        '換算率
        '
        Me.換算率.AutoSize = True
        Me.換算率.Location = New System.Drawing.Point(12, 614)
        Me.換算率.Name = "換算率"
        Me.換算率.Size = New System.Drawing.Size(11, 12)
        Me.換算率.TabIndex = 176
        Me.換算率.Text = "1"
        Me.換算率.Visible = False
        '
        '起始頁數
        '
        Me.起始頁數.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.起始頁數.FormattingEnabled = True
        Me.起始頁數.Location = New System.Drawing.Point(317, 413)
        Me.起始頁數.Name = "起始頁數"
        Me.起始頁數.Size = New System.Drawing.Size(173, 20)
        Me.起始頁數.TabIndex = 177
        Me.起始頁數.Visible = False
        '
        '終止頁數
        '
        Me.終止頁數.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.終止頁數.FormattingEnabled = True
        Me.終止頁數.Location = New System.Drawing.Point(535, 413)
        Me.終止頁數.Name = "終止頁數"
        Me.終止頁數.Size = New System.Drawing.Size(173, 20)
        Me.終止頁數.TabIndex = 178
        Me.終止頁數.Visible = False
        '
        '郵遞區號文字大小
        '
        Me.郵遞區號文字大小.AutoSize = True
        Me.郵遞區號文字大小.Location = New System.Drawing.Point(20, 387)
        Me.郵遞區號文字大小.Name = "郵遞區號文字大小"
        Me.郵遞區號文字大小.Size = New System.Drawing.Size(101, 12)
        Me.郵遞區號文字大小.TabIndex = 343
        Me.郵遞區號文字大小.Text = "郵遞區號文字大小"
        Me.郵遞區號文字大小.Visible = False
        '
        '記錄名稱文字大小
        '
        Me.記錄名稱文字大小.AutoSize = True
        Me.記錄名稱文字大小.Location = New System.Drawing.Point(20, 413)
        Me.記錄名稱文字大小.Name = "記錄名稱文字大小"
        Me.記錄名稱文字大小.Size = New System.Drawing.Size(101, 12)
        Me.記錄名稱文字大小.TabIndex = 344
        Me.記錄名稱文字大小.Text = "記錄名稱文字大小"
        Me.記錄名稱文字大小.Visible = False
        '
        '聯絡地址文字大小
        '
        Me.聯絡地址文字大小.AutoSize = True
        Me.聯絡地址文字大小.Location = New System.Drawing.Point(172, 387)
        Me.聯絡地址文字大小.Name = "聯絡地址文字大小"
        Me.聯絡地址文字大小.Size = New System.Drawing.Size(101, 12)
        Me.聯絡地址文字大小.TabIndex = 345
        Me.聯絡地址文字大小.Text = "聯絡地址文字大小"
        Me.聯絡地址文字大小.Visible = False
        '
        '公司名稱文字大小
        '
        Me.公司名稱文字大小.AutoSize = True
        Me.公司名稱文字大小.Location = New System.Drawing.Point(172, 413)
        Me.公司名稱文字大小.Name = "公司名稱文字大小"
        Me.公司名稱文字大小.Size = New System.Drawing.Size(101, 12)
        Me.公司名稱文字大小.TabIndex = 346
        Me.公司名稱文字大小.Text = "公司名稱文字大小"
        Me.公司名稱文字大小.Visible = False
        '
        '標籤設定_標籤列印位置設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 700)
        Me.Controls.Add(Me.公司名稱文字大小)
        Me.Controls.Add(Me.聯絡地址文字大小)
        Me.Controls.Add(Me.記錄名稱文字大小)
        Me.Controls.Add(Me.郵遞區號文字大小)
        Me.Controls.Add(Me.終止頁數)
        Me.Controls.Add(Me.起始頁數)
        Me.Controls.Add(Me.換算率)
        Me.Controls.Add(Me.字體樣式)
        Me.Controls.Add(Me.指定字型大小)
        Me.Controls.Add(Me.指定字型名稱)
        Me.Controls.Add(Me.頁數記錄表)
        Me.Controls.Add(Me.指令記錄表)
        Me.Controls.Add(Me.內背景框)
        Me.Controls.Add(Me.橫向捲動軸)
        Me.Controls.Add(Me.上背景框)
        Me.Controls.Add(Me.垂直捲動軸)
        Me.Controls.Add(Me.畫布)
        Me.Controls.Add(Me.背景)
        Me.Controls.Add(Me.印表機)
        Me.Controls.Add(Me.PaperType)
        Me.Controls.Add(Me.焦點控制)
        Me.Controls.Add(Me.小方塊)
        Me.Controls.Add(Me.列印記錄名稱)
        Me.Controls.Add(Me.列印聯絡地址)
        Me.Controls.Add(Me.列印郵遞區號)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "標籤設定_標籤列印位置設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "標籤列印位置設定"
        CType(Me.小方塊, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.畫布, System.ComponentModel.ISupportInitialize).EndInit()
        Me.內背景框.ResumeLayout(False)
        Me.紙張格式格式框.ResumeLayout(False)
        Me.紙張格式格式框.PerformLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.頁數記錄表, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.指令記錄表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 焦點控制 As System.Windows.Forms.Button
    Friend WithEvents 小方塊 As System.Windows.Forms.PictureBox
    Friend WithEvents 背景 As System.Windows.Forms.Label
    Friend WithEvents 資料列印 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PaperType As System.Windows.Forms.Label
    Friend WithEvents 印表機 As System.Windows.Forms.ComboBox
    Friend WithEvents 畫布 As System.Windows.Forms.PictureBox
    Friend WithEvents 垂直捲動軸 As System.Windows.Forms.VScrollBar
    Friend WithEvents 橫向捲動軸 As System.Windows.Forms.HScrollBar
    Friend WithEvents 上背景框 As System.Windows.Forms.TabControl
    Friend WithEvents 內背景框 As System.Windows.Forms.Panel
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents 紙張格式格式框 As System.Windows.Forms.GroupBox
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents 資料刪除 As System.Windows.Forms.Button
    Friend WithEvents 資料修改 As System.Windows.Forms.Button
    Friend WithEvents 資料新增 As System.Windows.Forms.Button
    Friend WithEvents 客戶名稱框 As System.Windows.Forms.Label
    Friend WithEvents 頁數記錄表 As System.Windows.Forms.DataGridView
    Friend WithEvents 指令記錄表 As System.Windows.Forms.DataGridView
    Friend WithEvents 指定字型大小 As System.Windows.Forms.Label
    Friend WithEvents 指定字型名稱 As System.Windows.Forms.Label
    Friend WithEvents 字體樣式 As System.Windows.Forms.Label
    Friend WithEvents 換算率 As System.Windows.Forms.Label
    Friend WithEvents 起始頁數 As System.Windows.Forms.ComboBox
    Friend WithEvents 終止頁數 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 列印郵遞區號 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄名稱 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印聯絡地址 As System.Windows.Forms.CheckBox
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
    Friend WithEvents 列印記錄編號記錄名稱後方 As System.Windows.Forms.CheckBox
    Friend WithEvents 列印記錄編號記錄名稱前方 As System.Windows.Forms.CheckBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱Y位置 As System.Windows.Forms.TextBox
    Friend WithEvents 公司名稱X位置 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents 郵遞區號文字大小 As System.Windows.Forms.Label
    Friend WithEvents 記錄名稱文字大小 As System.Windows.Forms.Label
    Friend WithEvents 聯絡地址文字大小 As System.Windows.Forms.Label
    Friend WithEvents 公司名稱文字大小 As System.Windows.Forms.Label
#End Region
End Class
