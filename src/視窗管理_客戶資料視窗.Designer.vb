<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 視窗管理_客戶資料視窗
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.分類查詢名稱 = New System.Windows.Forms.ComboBox()
        Me.分類查詢代號 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.取消 = New System.Windows.Forms.Button()
        Me.確定 = New System.Windows.Forms.Button()
        Me.資料顯示 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.客戶編號 = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.分類查詢名稱)
        Me.GroupBox1.Controls.Add(Me.分類查詢代號)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.取消)
        Me.GroupBox1.Controls.Add(Me.確定)
        Me.GroupBox1.Controls.Add(Me.資料顯示)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(437, 389)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        '分類查詢名稱
        '
        Me.分類查詢名稱.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.分類查詢名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢名稱.FormattingEnabled = True
        Me.分類查詢名稱.Location = New System.Drawing.Point(89, 19)
        Me.分類查詢名稱.Name = "分類查詢名稱"
        Me.分類查詢名稱.Size = New System.Drawing.Size(141, 24)
        Me.分類查詢名稱.TabIndex = 177
        '
        '分類查詢代號
        '
        Me.分類查詢代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.分類查詢代號.FormattingEnabled = True
        Me.分類查詢代號.Location = New System.Drawing.Point(129, 215)
        Me.分類查詢代號.Name = "分類查詢代號"
        Me.分類查詢代號.Size = New System.Drawing.Size(156, 24)
        Me.分類查詢代號.TabIndex = 176
        Me.分類查詢代號.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(9, 51)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(415, 3)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        '取消
        '
        Me.取消.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.取消.Location = New System.Drawing.Point(333, 15)
        Me.取消.Name = "取消"
        Me.取消.Size = New System.Drawing.Size(91, 30)
        Me.取消.TabIndex = 2
        Me.取消.Text = "取消"
        Me.取消.UseVisualStyleBackColor = True
        '
        '確定
        '
        Me.確定.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.確定.Location = New System.Drawing.Point(236, 15)
        Me.確定.Name = "確定"
        Me.確定.Size = New System.Drawing.Size(91, 30)
        Me.確定.TabIndex = 1
        Me.確定.Text = "確定"
        Me.確定.UseVisualStyleBackColor = True
        '
        '資料顯示
        '
        Me.資料顯示.AllowUserToAddRows = False
        Me.資料顯示.AllowUserToDeleteRows = False
        Me.資料顯示.AllowUserToResizeColumns = False
        Me.資料顯示.AllowUserToResizeRows = False
        Me.資料顯示.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.資料顯示.ColumnHeadersHeight = 28
        Me.資料顯示.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.資料顯示.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "FONT_12", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.資料顯示.Font = My.MySettings.Default.FONT_12
        Me.資料顯示.Location = New System.Drawing.Point(9, 60)
        Me.資料顯示.MultiSelect = False
        Me.資料顯示.Name = "資料顯示"
        Me.資料顯示.ReadOnly = True
        Me.資料顯示.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.資料顯示.RowHeadersWidth = 30
        Me.資料顯示.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料顯示.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.資料顯示.RowTemplate.Height = 24
        Me.資料顯示.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.資料顯示.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料顯示.Size = New System.Drawing.Size(415, 318)
        Me.資料顯示.TabIndex = 1
        Me.資料顯示.VirtualMode = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "記錄分類："
        '
        '客戶編號
        '
        Me.客戶編號.Font = New System.Drawing.Font("細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.客戶編號.Location = New System.Drawing.Point(12, 416)
        Me.客戶編號.Name = "客戶編號"
        Me.客戶編號.Size = New System.Drawing.Size(135, 27)
        Me.客戶編號.TabIndex = 0
        Me.客戶編號.Visible = False
        '
        '視窗管理_客戶資料視窗
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 401)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.客戶編號)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "視窗管理_客戶資料視窗"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "客戶基本資料"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.資料顯示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents 客戶編號 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 資料顯示 As System.Windows.Forms.DataGridView
    Friend WithEvents 確定 As System.Windows.Forms.Button
    Friend WithEvents 取消 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents 分類查詢名稱 As System.Windows.Forms.ComboBox
    Friend WithEvents 分類查詢代號 As System.Windows.Forms.ComboBox
End Class
