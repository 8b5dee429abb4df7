<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintShow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintShow))
        Me.背景 = New System.Windows.Forms.Label
        Me.畫布 = New System.Windows.Forms.PictureBox
        Me.功能框 = New System.Windows.Forms.ToolStrip
        Me.頁數顯示 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.最前頁 = New System.Windows.Forms.ToolStripButton
        Me.上一頁 = New System.Windows.Forms.ToolStripButton
        Me.下一頁 = New System.Windows.Forms.ToolStripButton
        Me.最後頁 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.印表機 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.起始頁數 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.終止頁數 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.列印 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.關閉 = New System.Windows.Forms.ToolStripButton
        Me.PaperType = New System.Windows.Forms.Label
        Me.橫向捲動軸 = New System.Windows.Forms.HScrollBar
        Me.垂直捲動軸 = New System.Windows.Forms.VScrollBar
        Me.小方塊 = New System.Windows.Forms.PictureBox
        Me.資料列印 = New System.Drawing.Printing.PrintDocument
        Me.焦點控制 = New System.Windows.Forms.Button
        Me.指令記錄表 = New System.Windows.Forms.DataGridView
        Me.指定字型名稱 = New System.Windows.Forms.Label
        Me.指定字型大小 = New System.Windows.Forms.Label
        Me.頁數記錄表 = New System.Windows.Forms.DataGridView
        Me.換算率 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.字體樣式 = New System.Windows.Forms.Label
        Me.列印圖像 = New System.Windows.Forms.PictureBox
        CType(Me.畫布, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.功能框.SuspendLayout()
        CType(Me.小方塊, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.指令記錄表, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.頁數記錄表, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.列印圖像, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '背景
        '
        Me.背景.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.背景.Location = New System.Drawing.Point(59, 123)
        Me.背景.Name = "背景"
        Me.背景.Size = New System.Drawing.Size(825, 400)
        Me.背景.TabIndex = 5
        '
        '畫布
        '
        Me.畫布.BackColor = System.Drawing.Color.White
        Me.畫布.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.畫布.Location = New System.Drawing.Point(17, 28)
        Me.畫布.Name = "畫布"
        Me.畫布.Size = New System.Drawing.Size(100, 100)
        Me.畫布.TabIndex = 6
        Me.畫布.TabStop = False
        '
        '功能框
        '
        Me.功能框.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.頁數顯示, Me.ToolStripSeparator1, Me.最前頁, Me.上一頁, Me.下一頁, Me.最後頁, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.印表機, Me.ToolStripSeparator4, Me.ToolStripLabel2, Me.起始頁數, Me.ToolStripLabel3, Me.終止頁數, Me.ToolStripLabel4, Me.ToolStripLabel5, Me.列印, Me.ToolStripSeparator3, Me.關閉})
        Me.功能框.Location = New System.Drawing.Point(0, 0)
        Me.功能框.Name = "功能框"
        Me.功能框.Size = New System.Drawing.Size(1028, 25)
        Me.功能框.TabIndex = 7
        Me.功能框.Text = "ToolStrip1"
        '
        '頁數顯示
        '
        Me.頁數顯示.Name = "頁數顯示"
        Me.頁數顯示.Size = New System.Drawing.Size(128, 22)
        Me.頁數顯示.Text = "共 1 頁 之 第 1 頁"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '最前頁
        '
        Me.最前頁.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.最前頁.Image = CType(resources.GetObject("最前頁.Image"), System.Drawing.Image)
        Me.最前頁.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.最前頁.Name = "最前頁"
        Me.最前頁.Size = New System.Drawing.Size(23, 22)
        Me.最前頁.Text = "最前頁"
        '
        '上一頁
        '
        Me.上一頁.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.上一頁.Image = CType(resources.GetObject("上一頁.Image"), System.Drawing.Image)
        Me.上一頁.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.上一頁.Name = "上一頁"
        Me.上一頁.Size = New System.Drawing.Size(23, 22)
        Me.上一頁.Text = "上一頁"
        '
        '下一頁
        '
        Me.下一頁.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.下一頁.Image = CType(resources.GetObject("下一頁.Image"), System.Drawing.Image)
        Me.下一頁.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.下一頁.Name = "下一頁"
        Me.下一頁.Size = New System.Drawing.Size(23, 22)
        Me.下一頁.Text = "下一頁"
        '
        '最後頁
        '
        Me.最後頁.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.最後頁.Image = CType(resources.GetObject("最後頁.Image"), System.Drawing.Image)
        Me.最後頁.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.最後頁.Name = "最後頁"
        Me.最後頁.Size = New System.Drawing.Size(23, 22)
        Me.最後頁.Text = "最後頁"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(72, 22)
        Me.ToolStripLabel1.Text = "印表機："
        '
        '印表機
        '
        Me.印表機.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.印表機.Name = "印表機"
        Me.印表機.Size = New System.Drawing.Size(260, 25)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabel2.Text = "列印從"
        '
        '起始頁數
        '
        Me.起始頁數.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.起始頁數.Name = "起始頁數"
        Me.起始頁數.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripLabel3.Text = "到"
        '
        '終止頁數
        '
        Me.終止頁數.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.終止頁數.Name = "終止頁數"
        Me.終止頁數.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(28, 22)
        Me.ToolStripLabel4.Text = "頁 "
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(0, 22)
        '
        '列印
        '
        Me.列印.Image = CType(resources.GetObject("列印.Image"), System.Drawing.Image)
        Me.列印.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.列印.Name = "列印"
        Me.列印.Size = New System.Drawing.Size(60, 22)
        Me.列印.Text = "列印"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        '關閉
        '
        Me.關閉.Image = CType(resources.GetObject("關閉.Image"), System.Drawing.Image)
        Me.關閉.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.關閉.Name = "關閉"
        Me.關閉.Size = New System.Drawing.Size(60, 22)
        Me.關閉.Text = "關閉"
        '
        'PaperType
        '
        Me.PaperType.AutoSize = True
        Me.PaperType.Location = New System.Drawing.Point(12, 34)
        Me.PaperType.Name = "PaperType"
        Me.PaperType.Size = New System.Drawing.Size(11, 12)
        Me.PaperType.TabIndex = 8
        Me.PaperType.Text = "1"
        Me.PaperType.Visible = False
        '
        '橫向捲動軸
        '
        Me.橫向捲動軸.LargeChange = 60
        Me.橫向捲動軸.Location = New System.Drawing.Point(4, 91)
        Me.橫向捲動軸.Name = "橫向捲動軸"
        Me.橫向捲動軸.Size = New System.Drawing.Size(838, 20)
        Me.橫向捲動軸.TabIndex = 9
        '
        '垂直捲動軸
        '
        Me.垂直捲動軸.LargeChange = 60
        Me.垂直捲動軸.Location = New System.Drawing.Point(1008, 25)
        Me.垂直捲動軸.Name = "垂直捲動軸"
        Me.垂直捲動軸.Size = New System.Drawing.Size(20, 700)
        Me.垂直捲動軸.TabIndex = 10
        '
        '小方塊
        '
        Me.小方塊.Location = New System.Drawing.Point(1006, 719)
        Me.小方塊.Name = "小方塊"
        Me.小方塊.Size = New System.Drawing.Size(21, 21)
        Me.小方塊.TabIndex = 11
        Me.小方塊.TabStop = False
        '
        '資料列印
        '
        '
        '焦點控制
        '
        Me.焦點控制.Location = New System.Drawing.Point(79, 58)
        Me.焦點控制.Name = "焦點控制"
        Me.焦點控制.Size = New System.Drawing.Size(72, 25)
        Me.焦點控制.TabIndex = 14
        Me.焦點控制.Text = "焦點控制"
        Me.焦點控制.UseVisualStyleBackColor = True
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
        Me.指令記錄表.Location = New System.Drawing.Point(186, 526)
        Me.指令記錄表.MultiSelect = False
        Me.指令記錄表.Name = "指令記錄表"
        Me.指令記錄表.ReadOnly = True
        Me.指令記錄表.RowHeadersWidth = 30
        Me.指令記錄表.RowTemplate.Height = 24
        Me.指令記錄表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.指令記錄表.Size = New System.Drawing.Size(109, 176)
        Me.指令記錄表.TabIndex = 44
        Me.指令記錄表.Visible = False
        '
        '指定字型名稱
        '
        Me.指定字型名稱.AutoSize = True
        Me.指定字型名稱.Location = New System.Drawing.Point(12, 58)
        Me.指定字型名稱.Name = "指定字型名稱"
        Me.指定字型名稱.Size = New System.Drawing.Size(41, 12)
        Me.指定字型名稱.TabIndex = 45
        Me.指定字型名稱.Text = "標楷體"
        Me.指定字型名稱.Visible = False
        '
        '指定字型大小
        '
        Me.指定字型大小.AutoSize = True
        Me.指定字型大小.Location = New System.Drawing.Point(13, 82)
        Me.指定字型大小.Name = "指定字型大小"
        Me.指定字型大小.Size = New System.Drawing.Size(17, 12)
        Me.指定字型大小.TabIndex = 46
        Me.指定字型大小.Text = "12"
        Me.指定字型大小.Visible = False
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
        Me.頁數記錄表.Location = New System.Drawing.Point(301, 526)
        Me.頁數記錄表.MultiSelect = False
        Me.頁數記錄表.Name = "頁數記錄表"
        Me.頁數記錄表.ReadOnly = True
        Me.頁數記錄表.RowHeadersWidth = 30
        Me.頁數記錄表.RowTemplate.Height = 24
        Me.頁數記錄表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.頁數記錄表.Size = New System.Drawing.Size(104, 197)
        Me.頁數記錄表.TabIndex = 48
        Me.頁數記錄表.Visible = False
        '
        '換算率
        '
        Me.換算率.AutoSize = True
        Me.換算率.Location = New System.Drawing.Point(13, 117)
        Me.換算率.Name = "換算率"
        Me.換算率.Size = New System.Drawing.Size(11, 12)
        Me.換算率.TabIndex = 49
        Me.換算率.Text = "1"
        Me.換算率.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(488, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "字型大小"
        Me.Label1.Visible = False
        '
        '字體樣式
        '
        Me.字體樣式.Location = New System.Drawing.Point(157, 62)
        Me.字體樣式.Name = "字體樣式"
        Me.字體樣式.Size = New System.Drawing.Size(34, 21)
        Me.字體樣式.TabIndex = 51
        Me.字體樣式.Visible = False
        '
        '列印圖像
        '
        Me.列印圖像.Location = New System.Drawing.Point(435, 619)
        Me.列印圖像.Name = "列印圖像"
        Me.列印圖像.Size = New System.Drawing.Size(223, 89)
        Me.列印圖像.TabIndex = 52
        Me.列印圖像.TabStop = False
        Me.列印圖像.Visible = False
        '
        'PrintShow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1028, 753)
        Me.Controls.Add(Me.列印圖像)
        Me.Controls.Add(Me.字體樣式)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.換算率)
        Me.Controls.Add(Me.頁數記錄表)
        Me.Controls.Add(Me.指定字型大小)
        Me.Controls.Add(Me.指定字型名稱)
        Me.Controls.Add(Me.指令記錄表)
        Me.Controls.Add(Me.焦點控制)
        Me.Controls.Add(Me.小方塊)
        Me.Controls.Add(Me.垂直捲動軸)
        Me.Controls.Add(Me.橫向捲動軸)
        Me.Controls.Add(Me.PaperType)
        Me.Controls.Add(Me.功能框)
        Me.Controls.Add(Me.畫布)
        Me.Controls.Add(Me.背景)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintShow"
        Me.Text = "預覽列印"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.畫布, System.ComponentModel.ISupportInitialize).EndInit()
        Me.功能框.ResumeLayout(False)
        Me.功能框.PerformLayout()
        CType(Me.小方塊, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.指令記錄表, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.頁數記錄表, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.列印圖像, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 背景 As System.Windows.Forms.Label
    Friend WithEvents 畫布 As System.Windows.Forms.PictureBox
    Friend WithEvents 功能框 As System.Windows.Forms.ToolStrip
    Friend WithEvents 頁數顯示 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 最前頁 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 上一頁 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 下一頁 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 最後頁 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 列印 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PaperType As System.Windows.Forms.Label
    Friend WithEvents 橫向捲動軸 As System.Windows.Forms.HScrollBar
    Friend WithEvents 垂直捲動軸 As System.Windows.Forms.VScrollBar
    Friend WithEvents 小方塊 As System.Windows.Forms.PictureBox
    Friend WithEvents 資料列印 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 焦點控制 As System.Windows.Forms.Button
    Friend WithEvents 指令記錄表 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 起始頁數 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 終止頁數 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Private WithEvents 印表機 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents 指定字型名稱 As System.Windows.Forms.Label
    Friend WithEvents 指定字型大小 As System.Windows.Forms.Label
    Friend WithEvents 頁數記錄表 As System.Windows.Forms.DataGridView
    Friend WithEvents 換算率 As System.Windows.Forms.Label
    Friend WithEvents 關閉 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 字體樣式 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 列印圖像 As System.Windows.Forms.PictureBox
End Class
