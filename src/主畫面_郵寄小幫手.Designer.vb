<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 主畫面_郵寄小幫手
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(主畫面_郵寄小幫手))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.工具列 = New System.Windows.Forms.ToolBar()
        Me.帳本選擇 = New System.Windows.Forms.ToolBarButton()
        Me.新增記錄 = New System.Windows.Forms.ToolBarButton()
        Me.修改記錄 = New System.Windows.Forms.ToolBarButton()
        Me.刪除記錄 = New System.Windows.Forms.ToolBarButton()
        Me.類別設定 = New System.Windows.Forms.ToolBarButton()
        Me.資料備份 = New System.Windows.Forms.ToolBarButton()
        Me.資料壓縮 = New System.Windows.Forms.ToolBarButton()
        Me.備份回存 = New System.Windows.Forms.ToolBarButton()
        Me.標籤列印 = New System.Windows.Forms.ToolBarButton()
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton()
        Me.資料匯入 = New System.Windows.Forms.ToolBarButton()
        Me.資料匯出 = New System.Windows.Forms.ToolBarButton()
        Me.關於 = New System.Windows.Forms.ToolBarButton()
        Me.結束離開 = New System.Windows.Forms.ToolBarButton()
        Me.上橫條 = New System.Windows.Forms.GroupBox()
        Me.資料顯示 = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.刪除選取的記錄 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.變更選取記錄的資料類別 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.回復預設的欄位寬度 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.分類查詢代號 = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.D記錄ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.新增記錄2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.修改記錄2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.刪除記錄2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.記錄類別設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.D資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.資料庫壓縮作業 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.記錄資料匯入 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.記錄資料匯出 = New System.Windows.Forms.ToolStripMenuItem()
        Me.P標簽ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.標籤列印位置設定 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.標簽列印 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.關於本軟體 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.連接至官方網站 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.結束離開2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.標題LOGO = New System.Windows.Forms.PictureBox()
        Me.功能框 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.分類查詢名稱 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.客戶名稱查詢 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.官方網站 = New System.Windows.Forms.LinkLabel()
        Me.檔案列表 = New System.Windows.Forms.ListBox()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.標題LOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "選擇帳本.gif")
        Me.ImageList1.Images.SetKeyName(1, "客戶管理1.gif")
        Me.ImageList1.Images.SetKeyName(2, "產品資料.gif")
        Me.ImageList1.Images.SetKeyName(3, "商品入庫.gif")
        Me.ImageList1.Images.SetKeyName(4, "商品出庫.gif")
        Me.ImageList1.Images.SetKeyName(5, "廠商管理.gif")
        Me.ImageList1.Images.SetKeyName(6, "儲存訂單.gif")
        Me.ImageList1.Images.SetKeyName(7, "資料壓縮.gif")
        Me.ImageList1.Images.SetKeyName(8, "資料備份.gif")
        Me.ImageList1.Images.SetKeyName(9, "備份回存.gif")
        Me.ImageList1.Images.SetKeyName(10, "結束離開.gif")
        Me.ImageList1.Images.SetKeyName(11, "出貨列印.gif")
        Me.ImageList1.Images.SetKeyName(12, "系統設定.gif")
        Me.ImageList1.Images.SetKeyName(13, "關於.gif")
        Me.ImageList1.Images.SetKeyName(14, "項目設定.gif")
        Me.ImageList1.Images.SetKeyName(15, "新增圖示.gif")
        Me.ImageList1.Images.SetKeyName(16, "修改圖示.gif")
        Me.ImageList1.Images.SetKeyName(17, "刪除圖示.gif")
        Me.ImageList1.Images.SetKeyName(18, "客戶管理.gif")
        Me.ImageList1.Images.SetKeyName(19, "客戶管理1.gif")
        Me.ImageList1.Images.SetKeyName(20, "股票管理.gif")
        Me.ImageList1.Images.SetKeyName(21, "基金管理.gif")
        Me.ImageList1.Images.SetKeyName(22, "外匯管理.gif")
        '
        '工具列
        '
        Me.工具列.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.帳本選擇, Me.新增記錄, Me.修改記錄, Me.刪除記錄, Me.類別設定, Me.資料備份, Me.資料壓縮, Me.備份回存, Me.標籤列印, Me.ToolBarButton1, Me.資料匯入, Me.資料匯出, Me.關於, Me.結束離開})
        Me.工具列.DropDownArrows = True
        Me.工具列.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.工具列.ImageList = Me.ImageList1
        Me.工具列.Location = New System.Drawing.Point(0, 28)
        Me.工具列.Name = "工具列"
        Me.工具列.ShowToolTips = True
        Me.工具列.Size = New System.Drawing.Size(1028, 61)
        Me.工具列.TabIndex = 4
        '
        '帳本選擇
        '
        Me.帳本選擇.ImageIndex = 0
        Me.帳本選擇.Name = "帳本選擇"
        Me.帳本選擇.Text = "帳本選擇"
        Me.帳本選擇.Visible = False
        '
        '新增記錄
        '
        Me.新增記錄.ImageIndex = 15
        Me.新增記錄.Name = "新增記錄"
        Me.新增記錄.Text = "新增記錄"
        '
        '修改記錄
        '
        Me.修改記錄.ImageIndex = 16
        Me.修改記錄.Name = "修改記錄"
        Me.修改記錄.Text = "修改記錄"
        '
        '刪除記錄
        '
        Me.刪除記錄.ImageIndex = 17
        Me.刪除記錄.Name = "刪除記錄"
        Me.刪除記錄.Text = "刪除記錄"
        '
        '類別設定
        '
        Me.類別設定.ImageIndex = 14
        Me.類別設定.Name = "類別設定"
        Me.類別設定.Text = "類別設定"
        '
        '資料備份
        '
        Me.資料備份.ImageIndex = 8
        Me.資料備份.Name = "資料備份"
        Me.資料備份.Text = "資料備份"
        Me.資料備份.Visible = False
        '
        '資料壓縮
        '
        Me.資料壓縮.ImageIndex = 7
        Me.資料壓縮.Name = "資料壓縮"
        Me.資料壓縮.Text = "資料壓縮"
        '
        '備份回存
        '
        Me.備份回存.ImageIndex = 9
        Me.備份回存.Name = "備份回存"
        Me.備份回存.Text = "備份回存"
        Me.備份回存.Visible = False
        '
        '標籤列印
        '
        Me.標籤列印.ImageIndex = 11
        Me.標籤列印.Name = "標籤列印"
        Me.標籤列印.Text = "標籤列印"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 12
        Me.ToolBarButton1.Name = "ToolBarButton1"
        Me.ToolBarButton1.Text = "標籤設定"
        '
        '資料匯入
        '
        Me.資料匯入.ImageIndex = 9
        Me.資料匯入.Name = "資料匯入"
        Me.資料匯入.Text = "資料匯入"
        '
        '資料匯出
        '
        Me.資料匯出.ImageIndex = 8
        Me.資料匯出.Name = "資料匯出"
        Me.資料匯出.Text = "資料匯出"
        '
        '關於
        '
        Me.關於.ImageKey = "關於.gif"
        Me.關於.Name = "關於"
        Me.關於.Text = "關於系統"
        '
        '結束離開
        '
        Me.結束離開.ImageIndex = 10
        Me.結束離開.Name = "結束離開"
        Me.結束離開.Text = "結束離開"
        '
        '上橫條
        '
        Me.上橫條.Location = New System.Drawing.Point(0, 83)
        Me.上橫條.Name = "上橫條"
        Me.上橫條.Size = New System.Drawing.Size(1000, 4)
        Me.上橫條.TabIndex = 7
        Me.上橫條.TabStop = False
        '
        '資料顯示
        '
        Me.資料顯示.AllowUserToAddRows = False
        Me.資料顯示.AllowUserToDeleteRows = False
        Me.資料顯示.AllowUserToResizeRows = False
        Me.資料顯示.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.資料顯示.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.資料顯示.ContextMenuStrip = Me.ContextMenuStrip1
        Me.資料顯示.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "FONT12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.資料顯示.Font = My.MySettings.Default.FONT12
        Me.資料顯示.Location = New System.Drawing.Point(3, 179)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.資料顯示.RowTemplate.Height = 25
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(680, 289)
        Me.資料顯示.TabIndex = 22
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.刪除選取的記錄, Me.ToolStripSeparator5, Me.變更選取記錄的資料類別, Me.ToolStripSeparator6, Me.回復預設的欄位寬度})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(255, 88)
        '
        '刪除選取的記錄
        '
        Me.刪除選取的記錄.Name = "刪除選取的記錄"
        Me.刪除選取的記錄.Size = New System.Drawing.Size(254, 24)
        Me.刪除選取的記錄.Text = "刪除選取的記錄"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(251, 6)
        '
        '變更選取記錄的資料類別
        '
        Me.變更選取記錄的資料類別.Name = "變更選取記錄的資料類別"
        Me.變更選取記錄的資料類別.Size = New System.Drawing.Size(254, 24)
        Me.變更選取記錄的資料類別.Text = "變更選取記錄的資料類別"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(251, 6)
        '
        '回復預設的欄位寬度
        '
        Me.回復預設的欄位寬度.Name = "回復預設的欄位寬度"
        Me.回復預設的欄位寬度.Size = New System.Drawing.Size(254, 24)
        Me.回復預設的欄位寬度.Text = "回復預設的欄位寬度"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(897, 238)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 46)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        '分類查詢代號
        '
        Me.分類查詢代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢代號.FormattingEnabled = True
        Me.分類查詢代號.Location = New System.Drawing.Point(112, 492)
        Me.分類查詢代號.Name = "分類查詢代號"
        Me.分類查詢代號.Size = New System.Drawing.Size(156, 24)
        Me.分類查詢代號.TabIndex = 171
        Me.分類查詢代號.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.D記錄ToolStripMenuItem, Me.D資料庫ToolStripMenuItem, Me.P標簽ToolStripMenuItem, Me.ToolStripMenuItem4})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 28)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'D記錄ToolStripMenuItem
        '
        Me.D記錄ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.新增記錄2, Me.ToolStripSeparator1, Me.修改記錄2, Me.ToolStripSeparator2, Me.刪除記錄2, Me.ToolStripSeparator3, Me.記錄類別設定})
        Me.D記錄ToolStripMenuItem.Name = "D記錄ToolStripMenuItem"
        Me.D記錄ToolStripMenuItem.Size = New System.Drawing.Size(74, 24)
        Me.D記錄ToolStripMenuItem.Text = "[&A]記錄"
        '
        '新增記錄2
        '
        Me.新增記錄2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.新增記錄2.Name = "新增記錄2"
        Me.新增記錄2.Size = New System.Drawing.Size(174, 24)
        Me.新增記錄2.Text = "新增記錄(F2)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(171, 6)
        '
        '修改記錄2
        '
        Me.修改記錄2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.修改記錄2.Name = "修改記錄2"
        Me.修改記錄2.Size = New System.Drawing.Size(174, 24)
        Me.修改記錄2.Text = "修改記錄(F3)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        '刪除記錄2
        '
        Me.刪除記錄2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.刪除記錄2.Name = "刪除記錄2"
        Me.刪除記錄2.Size = New System.Drawing.Size(174, 24)
        Me.刪除記錄2.Text = "刪除記錄(F4)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(171, 6)
        '
        '記錄類別設定
        '
        Me.記錄類別設定.Name = "記錄類別設定"
        Me.記錄類別設定.Size = New System.Drawing.Size(174, 24)
        Me.記錄類別設定.Text = "記錄類別設定"
        '
        'D資料庫ToolStripMenuItem
        '
        Me.D資料庫ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.資料庫壓縮作業, Me.ToolStripSeparator4, Me.記錄資料匯入, Me.ToolStripMenuItem1, Me.記錄資料匯出})
        Me.D資料庫ToolStripMenuItem.Name = "D資料庫ToolStripMenuItem"
        Me.D資料庫ToolStripMenuItem.Size = New System.Drawing.Size(91, 24)
        Me.D資料庫ToolStripMenuItem.Text = "[&D]資料庫"
        '
        '資料庫壓縮作業
        '
        Me.資料庫壓縮作業.Name = "資料庫壓縮作業"
        Me.資料庫壓縮作業.Size = New System.Drawing.Size(190, 24)
        Me.資料庫壓縮作業.Text = "資料庫壓縮作業"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(187, 6)
        '
        '記錄資料匯入
        '
        Me.記錄資料匯入.Name = "記錄資料匯入"
        Me.記錄資料匯入.Size = New System.Drawing.Size(190, 24)
        Me.記錄資料匯入.Text = "記錄資料匯入"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(187, 6)
        '
        '記錄資料匯出
        '
        Me.記錄資料匯出.Name = "記錄資料匯出"
        Me.記錄資料匯出.Size = New System.Drawing.Size(190, 24)
        Me.記錄資料匯出.Text = "記錄資料匯出"
        '
        'P標簽ToolStripMenuItem
        '
        Me.P標簽ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.標籤列印位置設定, Me.ToolStripMenuItem2, Me.標簽列印})
        Me.P標簽ToolStripMenuItem.Name = "P標簽ToolStripMenuItem"
        Me.P標簽ToolStripMenuItem.Size = New System.Drawing.Size(73, 24)
        Me.P標簽ToolStripMenuItem.Text = "[&P]標簽"
        '
        '標籤列印位置設定
        '
        Me.標籤列印位置設定.Name = "標籤列印位置設定"
        Me.標籤列印位置設定.Size = New System.Drawing.Size(206, 24)
        Me.標籤列印位置設定.Text = "標籤列印位置設定"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(203, 6)
        '
        '標簽列印
        '
        Me.標簽列印.Name = "標簽列印"
        Me.標簽列印.Size = New System.Drawing.Size(206, 24)
        Me.標簽列印.Text = "標簽列印"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.關於本軟體, Me.ToolStripMenuItem5, Me.連接至官方網站, Me.ToolStripMenuItem6, Me.結束離開2})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(72, 24)
        Me.ToolStripMenuItem4.Text = "[S]系統"
        '
        '關於本軟體
        '
        Me.關於本軟體.Name = "關於本軟體"
        Me.關於本軟體.Size = New System.Drawing.Size(190, 24)
        Me.關於本軟體.Text = "關於本軟體"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(187, 6)
        '
        '連接至官方網站
        '
        Me.連接至官方網站.Name = "連接至官方網站"
        Me.連接至官方網站.Size = New System.Drawing.Size(190, 24)
        Me.連接至官方網站.Text = "連接至官方網站"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(187, 6)
        '
        '結束離開2
        '
        Me.結束離開2.Name = "結束離開2"
        Me.結束離開2.Size = New System.Drawing.Size(190, 24)
        Me.結束離開2.Text = "結束離開"
        '
        '標題LOGO
        '
        Me.標題LOGO.Image = CType(resources.GetObject("標題LOGO.Image"), System.Drawing.Image)
        Me.標題LOGO.Location = New System.Drawing.Point(0, 88)
        Me.標題LOGO.Name = "標題LOGO"
        Me.標題LOGO.Size = New System.Drawing.Size(1016, 49)
        Me.標題LOGO.TabIndex = 174
        Me.標題LOGO.TabStop = False
        '
        '功能框
        '
        Me.功能框.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.功能框.Location = New System.Drawing.Point(0, 138)
        Me.功能框.Name = "功能框"
        Me.功能框.Size = New System.Drawing.Size(933, 40)
        Me.功能框.TabIndex = 179
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "資料分類顯示："
        '
        '分類查詢名稱
        '
        Me.分類查詢名稱.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.分類查詢名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢名稱.FormattingEnabled = True
        Me.分類查詢名稱.Location = New System.Drawing.Point(121, 146)
        Me.分類查詢名稱.Name = "分類查詢名稱"
        Me.分類查詢名稱.Size = New System.Drawing.Size(178, 24)
        Me.分類查詢名稱.TabIndex = 181
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(326, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 16)
        Me.Label2.TabIndex = 182
        Me.Label2.Text = "客戶名稱查詢："
        '
        '客戶名稱查詢
        '
        Me.客戶名稱查詢.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶名稱查詢.Location = New System.Drawing.Point(444, 144)
        Me.客戶名稱查詢.Name = "客戶名稱查詢"
        Me.客戶名稱查詢.Size = New System.Drawing.Size(178, 27)
        Me.客戶名稱查詢.TabIndex = 183
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(693, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(285, 22)
        Me.Label3.TabIndex = 185
        Me.Label3.Text = "官方網站："
        '
        '官方網站
        '
        Me.官方網站.AutoSize = True
        Me.官方網站.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.官方網站.Image = CType(resources.GetObject("官方網站.Image"), System.Drawing.Image)
        Me.官方網站.LinkColor = System.Drawing.Color.Blue
        Me.官方網站.Location = New System.Drawing.Point(771, 115)
        Me.官方網站.Name = "官方網站"
        Me.官方網站.Size = New System.Drawing.Size(176, 16)
        Me.官方網站.TabIndex = 186
        Me.官方網站.TabStop = True
        Me.官方網站.Text = "http://mailhelper.example/"
        '
        '檔案列表
        '
        Me.檔案列表.FormattingEnabled = True
        Me.檔案列表.ItemHeight = 12
        Me.檔案列表.Location = New System.Drawing.Point(897, 301)
        Me.檔案列表.Name = "檔案列表"
        Me.檔案列表.Size = New System.Drawing.Size(157, 112)
        Me.檔案列表.TabIndex = 187
        Me.檔案列表.Visible = False
        '
        '主畫面_郵寄小幫手
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 753)
        Me.Controls.Add(Me.官方網站)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.檔案列表)
        Me.Controls.Add(Me.客戶名稱查詢)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.分類查詢名稱)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.功能框)
        Me.Controls.Add(Me.資料顯示)
        Me.Controls.Add(Me.分類查詢代號)
        Me.Controls.Add(Me.標題LOGO)
        Me.Controls.Add(Me.上橫條)
        Me.Controls.Add(Me.工具列)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "主畫面_郵寄小幫手"
        Me.Text = "郵寄小幫手-郵寄標簽列印系統 1.8"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.標題LOGO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents 工具列 As System.Windows.Forms.ToolBar
    Friend WithEvents 帳本選擇 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 新增記錄 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 修改記錄 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 刪除記錄 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 資料備份 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 資料壓縮 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 備份回存 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 關於 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 結束離開 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 上橫條 As System.Windows.Forms.GroupBox
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents 類別設定 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 標籤列印 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 回復預設的欄位寬度 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 分類查詢代號 As System.Windows.Forms.ComboBox
    Friend WithEvents 標簽設定1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 資料匯入 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 資料匯出 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents D記錄ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新增記錄2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 修改記錄2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 刪除記錄2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 記錄類別設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents D資料庫ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 資料庫壓縮作業 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 記錄資料匯入 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 記錄資料匯出 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents P標簽ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 標籤列印位置設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 標簽列印 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 標籤設定 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 關於本軟體 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 連接至官方網站 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 結束離開2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 標籤設定1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 標籤設定2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents 刪除選取的記錄 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 變更選取記錄的資料類別 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 標題LOGO As System.Windows.Forms.PictureBox
    Friend WithEvents 功能框 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 分類查詢名稱 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 客戶名稱查詢 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 官方網站 As System.Windows.Forms.LinkLabel
    Friend WithEvents 檔案列表 As System.Windows.Forms.ListBox
End Class
