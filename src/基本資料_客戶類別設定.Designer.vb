<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 基本資料_客戶類別設定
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

    'Windows Form 設計工具所需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(基本資料_客戶類別設定))
        Me.資料顯示 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.資料主框 = New System.Windows.Forms.TabControl()
        Me.資料新增 = New System.Windows.Forms.Button()
        Me.資料修改 = New System.Windows.Forms.Button()
        Me.資料刪除 = New System.Windows.Forms.Button()
        Me.關閉退出 = New System.Windows.Forms.Button()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.資料顯示.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "FONT12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.資料顯示.Font = My.MySettings.Default.FONT12
        Me.資料顯示.Location = New System.Drawing.Point(0, 0)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowTemplate.Height = 24
        Me.資料顯示.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(321, 270)
        Me.資料顯示.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Panel1.Controls.Add(Me.資料顯示)
        Me.Panel1.Location = New System.Drawing.Point(17, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 271)
        Me.Panel1.TabIndex = 166
        '
        '資料主框
        '
        Me.資料主框.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料主框.Location = New System.Drawing.Point(9, 7)
        Me.資料主框.Name = "資料主框"
        Me.資料主框.SelectedIndex = 0
        Me.資料主框.Size = New System.Drawing.Size(339, 290)
        Me.資料主框.TabIndex = 165
        '
        '資料新增
        '
        Me.資料新增.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料新增.Image = CType(resources.GetObject("資料新增.Image"), System.Drawing.Image)
        Me.資料新增.Location = New System.Drawing.Point(353, 7)
        Me.資料新增.Name = "資料新增"
        Me.資料新增.Size = New System.Drawing.Size(118, 36)
        Me.資料新增.TabIndex = 1
        Me.資料新增.UseVisualStyleBackColor = True
        '
        '資料修改
        '
        Me.資料修改.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料修改.Image = CType(resources.GetObject("資料修改.Image"), System.Drawing.Image)
        Me.資料修改.Location = New System.Drawing.Point(353, 49)
        Me.資料修改.Name = "資料修改"
        Me.資料修改.Size = New System.Drawing.Size(118, 36)
        Me.資料修改.TabIndex = 2
        Me.資料修改.UseVisualStyleBackColor = True
        '
        '資料刪除
        '
        Me.資料刪除.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料刪除.Image = CType(resources.GetObject("資料刪除.Image"), System.Drawing.Image)
        Me.資料刪除.Location = New System.Drawing.Point(353, 91)
        Me.資料刪除.Name = "資料刪除"
        Me.資料刪除.Size = New System.Drawing.Size(118, 36)
        Me.資料刪除.TabIndex = 3
        Me.資料刪除.UseVisualStyleBackColor = True
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(353, 261)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 4
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '基本資料_客戶類別設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 305)
        Me.Controls.Add(Me.關閉退出)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.資料刪除)
        Me.Controls.Add(Me.資料主框)
        Me.Controls.Add(Me.資料修改)
        Me.Controls.Add(Me.資料新增)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "基本資料_客戶類別設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "記錄類別設定"
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents 資料主框 As System.Windows.Forms.TabControl
    Friend WithEvents 資料新增 As System.Windows.Forms.Button
    Friend WithEvents 資料修改 As System.Windows.Forms.Button
    Friend WithEvents 資料刪除 As System.Windows.Forms.Button
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
End Class
