<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 基本資料_客戶類別新增視窗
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(基本資料_客戶類別新增視窗))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.關閉退出 = New System.Windows.Forms.Button()
        Me.新增加入 = New System.Windows.Forms.Button()
        Me.類別名稱 = New System.Windows.Forms.TextBox()
        Me.類別代號 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.關閉退出)
        Me.GroupBox1.Controls.Add(Me.新增加入)
        Me.GroupBox1.Controls.Add(Me.類別名稱)
        Me.GroupBox1.Controls.Add(Me.類別代號)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(415, 102)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        '關閉退出
        '
        Me.關閉退出.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.關閉退出.Image = CType(resources.GetObject("關閉退出.Image"), System.Drawing.Image)
        Me.關閉退出.Location = New System.Drawing.Point(279, 61)
        Me.關閉退出.Name = "關閉退出"
        Me.關閉退出.Size = New System.Drawing.Size(118, 36)
        Me.關閉退出.TabIndex = 6
        Me.關閉退出.UseVisualStyleBackColor = True
        '
        '新增加入
        '
        Me.新增加入.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.新增加入.Image = CType(resources.GetObject("新增加入.Image"), System.Drawing.Image)
        Me.新增加入.Location = New System.Drawing.Point(279, 17)
        Me.新增加入.Name = "新增加入"
        Me.新增加入.Size = New System.Drawing.Size(118, 36)
        Me.新增加入.TabIndex = 2
        Me.新增加入.UseVisualStyleBackColor = True
        '
        '類別名稱
        '
        Me.類別名稱.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.類別名稱.Location = New System.Drawing.Point(108, 61)
        Me.類別名稱.Name = "類別名稱"
        Me.類別名稱.Size = New System.Drawing.Size(143, 27)
        Me.類別名稱.TabIndex = 1
        '
        '類別代號
        '
        Me.類別代號.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.類別代號.Location = New System.Drawing.Point(108, 26)
        Me.類別代號.Name = "類別代號"
        Me.類別代號.Size = New System.Drawing.Size(143, 27)
        Me.類別代號.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "類別名稱："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("新細明體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "類別代號："
        '
        '基本資料_客戶類別新增視窗
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 118)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "基本資料_客戶類別新增視窗"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "記錄類別新增視窗"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents 關閉退出 As System.Windows.Forms.Button
    Friend WithEvents 新增加入 As System.Windows.Forms.Button
    Friend WithEvents 類別名稱 As System.Windows.Forms.TextBox
    Friend WithEvents 類別代號 As System.Windows.Forms.TextBox
End Class
