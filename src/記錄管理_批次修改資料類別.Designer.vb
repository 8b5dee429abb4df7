<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 記錄管理_批次修改資料類別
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(記錄管理_批次修改資料類別))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.資料顯示 = New System.Windows.Forms.DataGridView
        Me.分類查詢名稱 = New System.Windows.Forms.ComboBox
        Me.分類查詢代號 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.關閉退出 = New System.Windows.Forms.Button
        Me.資料匯入 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.資料顯示)
        Me.GroupBox1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(584, 355)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "已選擇的資料記錄"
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
        Me.資料顯示.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.資料顯示.DataBindings.Add(New System.Windows.Forms.Binding("Font", Global.郵寄小幫手_郵寄標簽列印系統.My.MySettings.Default, "FONT12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.資料顯示.Font = Global.郵寄小幫手_郵寄標簽列印系統.My.MySettings.Default.FONT12
        Me.資料顯示.Location = New System.Drawing.Point(15, 26)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowTemplate.Height = 25
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(554, 314)
        Me.資料顯示.TabIndex = 23
        '
        '分類查詢名稱
        '
        Me.分類查詢名稱.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.分類查詢名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢名稱.FormattingEnabled = True
        Me.分類查詢名稱.Location = New System.Drawing.Point(160, 381)
        Me.分類查詢名稱.Name = "分類查詢名稱"
        Me.分類查詢名稱.Size = New System.Drawing.Size(178, 24)
        Me.分類查詢名稱.TabIndex = 175
        '
        '分類查詢代號
        '
        Me.分類查詢代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢代號.FormattingEnabled = True
        Me.分類查詢代號.Location = New System.Drawing.Point(160, 446)
        Me.分類查詢代號.Name = "分類查詢代號"
        Me.分類查詢代號.Size = New System.Drawing.Size(156, 24)
        Me.分類查詢代號.TabIndex = 174
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 384)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 173
        Me.Label1.Text = "欲修改的資料分類："
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(478, 374)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 177
        Me.關閉退出.Text = "   關閉退出"
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '資料匯入
        '
        Me.資料匯入.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料匯入.Image = CType(resources.GetObject("資料匯入.Image"), System.Drawing.Image)
        Me.資料匯入.Location = New System.Drawing.Point(354, 374)
        Me.資料匯入.Name = "資料匯入"
        Me.資料匯入.Size = New System.Drawing.Size(118, 36)
        Me.資料匯入.TabIndex = 176
        Me.資料匯入.Text = "   修改存入"
        Me.資料匯入.UseVisualStyleBackColor = True
        '
        '記錄管理_批次修改資料類別
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 421)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.資料匯入)
        Me.Controls.Add(Me.分類查詢名稱)
        Me.Controls.Add(Me.分類查詢代號)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "記錄管理_批次修改資料類別"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改資料類別"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents 分類查詢名稱 As System.Windows.Forms.ComboBox
    Friend WithEvents 分類查詢代號 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents 資料匯入 As System.Windows.Forms.Button
End Class
