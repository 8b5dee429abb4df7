' Queues drawing commands as rows of the 指令記錄表 grid and replays them either as an on-screen page
' preview or through the 資料列印 PrintDocument. InitPage must run first: it builds the grid columns,
' picks a printer and makes page 1 current. The public queue methods each append one row tagged
' with the current PageCount, and NewPageP advances the page and records in 頁數記錄表 where the new
' page's rows begin. RefDocument draws one page's rows onto a bitmap shown in 畫布, while
' 資料列印_PrintPage draws the same rows on paper for the range chosen in 起始頁數 and 終止頁數. The text
' boxes 指定字型名稱, 指定字型大小 and 字體樣式 carry the current font and style between queue calls, and replay
' rewrites them.
Imports System.Drawing.Printing
Public Class PrintShow

    ''' <summary>
    ''' Stays False while InitPage fills the printer list, so the printer-change handler fired there
    ''' leaves the canvas size alone; once True, ScreenResize and that handler size 畫布 from the
    ''' printer's default paper.
    ''' </summary>
    Private 印表機初始化 As Boolean
    '列印用變數
    Dim PageCount As Integer  '專案總頁數
    ''' <summary>
    ''' Index of the row just appended to whichever grid the last queue call touched; every call
    ''' rewrites it, so it holds nothing between calls.
    ''' </summary>
    Dim RowIndex As Double '指令記錄表索引值
    ''' <summary>
    ''' Page shown in the preview; InitPage sets it to 1 and the four paging buttons keep it within
    ''' 1 to PageCount.
    ''' </summary>
    Dim 目前頁數 As Integer '目前所在的頁數
    '列印用變數
    Public 起始列印頁數 As Integer '起始列印頁數
    ''' <summary>
    ''' Print range parsed from the two page lists in 列印_Click; a page above PageCount has no rows
    ''' and prints blank.
    ''' </summary>
    Public 終止列印頁數 As Integer '終止列印頁數
    ''' <summary>
    ''' Page the next PrintPage event draws; 列印_Click starts it at 起始列印頁數 and each event advances it
    ''' by one.
    ''' </summary>
    Public 目前列印頁數 As Integer '目前列印頁數

    '***************************************************************************************************
    Private Sub PrintShow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' InitPage only appends installed printers, so emptying the list here keeps the next InitPage
    ''' from listing them twice.
    ''' </summary>
    Private Sub PrintShow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        '釋放內存
        Me.印表機.Items.Clear()
    End Sub

    ''' <summary>
    ''' Drops every queued command and page record and resets the label, so nothing queued in this
    ''' run survives into the next use of the form.
    ''' </summary>
    Private Sub PrintShow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.指令記錄表.Rows.Clear()
        Me.頁數記錄表.Rows.Clear()
        Me.頁數顯示.Text = "共 " & Format(1, "#,##0") & " 頁 之 第 " & Format(1, "#,##0") & " 頁"
    End Sub

    ''' <summary>
    ''' ScreenResize centres the canvas first; 畫布重置 then overrides that position on any axis whose
    ''' scroll bar is enabled.
    ''' </summary>
    Private Sub PrintShow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ScreenResize()
        Me.畫布重置()
    End Sub
    '畫布介面注意事項:1.無捲軸時,需要將畫布置中;2.旋轉時需要轉換高寬的設定;3.變更寬度/印表機時需要執行ScreenResize 
    '***************************************************************************************************
    Private Sub 畫布_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    '***************************************************************************************************
    '視窗大小調整
    Public Sub ScreenResize()

        ' Any failing statement below, such as reading the paper size, is skipped and the next one
        ' runs, so a failed read leaves 畫布 at its previous size.
        On Error Resume Next
        ' Until InitPage has chosen a printer the canvas keeps its designer size.
        If 印表機初始化 = True Then
            Me.畫布.Height = Me.資料列印.DefaultPageSettings.PaperSize.Height
            Me.畫布.Width = Me.資料列印.DefaultPageSettings.PaperSize.Width
        End If
        ' PaperType "2" swaps width and height, matching 列印_Click setting Landscape for the same
        ' value; e.g. paper 827 by 1169 becomes a canvas 1169 wide and 827 high.
        If RepString(Me.PaperType.Text) = "2" Then
            Dim 暫存寬度 As Integer = Me.畫布.Width
            Me.畫布.Width = Me.畫布.Height
            Me.畫布.Height = 暫存寬度
        End If


        ' The bars are pinned to the right and bottom edges by fixed pixel offsets from the form's
        ' outer size.
        Me.垂直捲動軸.Height = Me.Height - 70 '70
        Me.垂直捲動軸.Left = Me.Width - Me.垂直捲動軸.Width - 7 '7
        Me.橫向捲動軸.Top = Me.Height - Me.橫向捲動軸.Height - 25  '25
        Me.橫向捲動軸.Width = Me.Width - Me.垂直捲動軸.Width - 10  '10

        Me.垂直捲動軸.Minimum = 0
        ' The range is the overflow plus 200 pixels of slack; e.g. a canvas 1169 high in an
        ' 800-high form gives Maximum 569. A negative result only occurs when the canvas is more
        ' than 200 pixels shorter than the form, and the bar is disabled below in that case.
        Me.垂直捲動軸.Maximum = Me.畫布.Height - Me.Height + 200 '200
        Me.橫向捲動軸.Minimum = 0
        Me.橫向捲動軸.Maximum = Me.畫布.Width - Me.Width + 200

        ' A bar is enabled once the canvas is within 100 pixels of the form's size or larger; 畫布重置
        ' moves the canvas only along enabled axes.
        If Me.畫布.Height + 100 < Me.Height Then
            Me.垂直捲動軸.Enabled = False
        Else
            Me.垂直捲動軸.Enabled = True
        End If

        If Me.畫布.Width + 100 < Me.Width Then
            Me.橫向捲動軸.Enabled = False
        Else
            Me.橫向捲動軸.Enabled = True
        End If

        ' Centring goes negative when the canvas is larger than the form, e.g. form 800 and canvas
        ' 1169 give Top -184; 畫布重置 replaces that on enabled axes.
        Me.畫布.Left = (Me.Width - Me.畫布.Width) / 2
        Me.畫布.Top = (Me.Height - Me.畫布.Height) / 2
        Me.背景.Width = Me.畫布.Width
        Me.背景.Top = Me.畫布.Top + 7 '背景會背畫布擋掉一小部分，所以要+7
        Me.背景.Left = Me.畫布.Left + 7
        Me.背景.Height = Me.畫布.Height
        ' 小方塊 fills the corner where the two scroll bars meet.
        Me.小方塊.Top = Me.垂直捲動軸.Top + Me.垂直捲動軸.Height
        Me.小方塊.Left = Me.橫向捲動軸.Left + Me.橫向捲動軸.Width
    End Sub
    '***************************************************************************************************
    '捲軸開始
    Private Sub 橫向捲動軸_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles 橫向捲動軸.Scroll
        Call Me.畫布重置()
    End Sub
    '橫捲動時,畫布重置
    Public Sub 畫布重置()
        ' With a bar enabled the canvas edge sits at 50 minus the bar's Value, so Value 0 puts it
        ' 50 pixels in and Value 200 puts it at -150; a disabled axis keeps the centred position
        ' from ScreenResize.
        If Me.橫向捲動軸.Enabled = True Then
            Me.畫布.Left = 33 - Me.橫向捲動軸.Value + 17
            ' 背景 follows 7 pixels further on, the same offset ScreenResize gives it.
            Me.背景.Left = 33 - Me.橫向捲動軸.Value + 17 + 7
        End If
        If Me.垂直捲動軸.Enabled = True Then
            Me.畫布.Top = 33 - Me.垂直捲動軸.Value + 17
            Me.背景.Top = 33 - Me.垂直捲動軸.Value + 17 + 7
        End If
    End Sub
    '***************************************************************************************************
    '縱向捲動
    Private Sub 垂直捲動軸_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles 垂直捲動軸.Scroll
        Call Me.畫布重置()
    End Sub
    '***************************************************************************************************
    '轉換印表機為輸入字串
    Private Sub 印表機_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 印表機.SelectedIndexChanged

        ' The printer is switched before the On Error line, so only the sizing steps below have
        ' their errors skipped.
        Me.資料列印.PrinterSettings.PrinterName = RepString(Me.印表機.Text)
        On Error Resume Next
        ' Repeats ScreenResize's sizing, range, centring and 背景 steps but not the scroll-bar
        ' placement, so edits to one need matching edits to the other.
        If 印表機初始化 = True Then
            Me.畫布.Height = Me.資料列印.DefaultPageSettings.PaperSize.Height
            Me.畫布.Width = Me.資料列印.DefaultPageSettings.PaperSize.Width
        End If
        If RepString(Me.PaperType.Text) = "2" Then
            Dim 暫存寬度 As Integer = Me.畫布.Width
            Me.畫布.Width = Me.畫布.Height
            Me.畫布.Height = 暫存寬度
        End If

        Me.垂直捲動軸.Minimum = 0
        Me.垂直捲動軸.Maximum = Me.畫布.Height - Me.Height + 200
        Me.橫向捲動軸.Minimum = 0
        Me.橫向捲動軸.Maximum = Me.畫布.Width - Me.Width + 200


        If Me.畫布.Height + 100 < Me.Height Then
            Me.垂直捲動軸.Enabled = False
        Else
            Me.垂直捲動軸.Enabled = True
        End If

        If Me.畫布.Width + 100 < Me.Width Then
            Me.橫向捲動軸.Enabled = False
        Else
            Me.橫向捲動軸.Enabled = True
        End If

        Me.畫布.Left = (Me.Width - Me.畫布.Width) / 2
        Me.畫布.Top = (Me.Height - Me.畫布.Height) / 2

        Me.背景.Width = Me.畫布.Width
        Me.背景.Top = Me.畫布.Top + 7
        Me.背景.Left = Me.畫布.Left + 7
        Me.背景.Height = Me.畫布.Height
        Me.小方塊.Top = Me.垂直捲動軸.Top + Me.垂直捲動軸.Height
        Me.小方塊.Left = Me.橫向捲動軸.Left + Me.橫向捲動軸.Width

        ' Reapplies the scroll offsets after the centring above, then moves focus to the
        ' off-screen 焦點控制 control.
        Me.畫布重置()
        Me.焦點控制.Focus()

    End Sub
    '***************************************************************************************************
    '開始列印
    Private Sub 資料列印_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles 資料列印.PrintPage
        '設定目前這頁的指令起點
        Dim 起點 As Integer
        '----------------------------------
        Dim PointX As Integer
        Dim PointY As Integer
        Dim 長度X As Integer
        Dim 長度Y As Integer
        Dim 字型名稱 As String
        Dim 字型大小 As Integer
        Dim 指令名稱 As String
        Dim 內容 As String
        Dim 參數1 As String
        Dim 參數2 As String

        Dim 指令列印頁 As Integer
        Dim 顏色 As String
        Dim 指定指令 = 0
        ' Page 1 has no 頁數記錄表 row, because InitPage makes it current without adding one, so it
        ' scans from row 0; a later page takes the start NewPageP stored, and a page with no
        ' record also falls back to 0.
        If Me.目前列印頁數 > 1 Then
            For 指定指令 = 0 To Me.頁數記錄表.Rows.Count - 1
                指令列印頁 = Me.頁數記錄表.Rows(指定指令).Cells("頁數").Value
                If 指令列印頁 = Me.目前列印頁數 Then
                    起點 = Me.頁數記錄表.Rows(指定指令).Cells("起始位置").Value
                    Exit For
                End If
            Next
        End If

        ' Rows are appended in page order, so the scan can stop at the first row of a later page.
        ' Example: page 1 in rows 0 to 4 and page 2 in rows 5 to 9 give page 2 a stored start of
        ' 4; row 4 fails the page test, rows 5 to 9 are drawn, and row 10 ends the loop.
        For 指定指令 = 起點 To Me.指令記錄表.Rows.Count - 1
            指令列印頁 = RepString(Me.指令記錄表.Rows(指定指令).Cells("頁數").Value)
            If 指令列印頁 > Me.目前列印頁數 Then
                Exit For
            End If
            '一次處理一頁面!!!!!!!!!!!!!!!!!!!目前篩選頁數 
            If 指令列印頁 = Me.目前列印頁數 Then
                指令名稱 = RepString(Me.指令記錄表.Rows(指定指令).Cells("指令名稱").Value)
                字型名稱 = RepString(Me.指令記錄表.Rows(指定指令).Cells("字型名稱").Value)
                字型大小 = Val(Me.指令記錄表.Rows(指定指令).Cells("字型大小").Value)
                ' Stored coordinates are divided by the number in 換算率 and rounded to Integer; e.g.
                ' X1 300 at rate 3 gives 100, and 250 gives 83.
                PointX = Val(Me.指令記錄表.Rows(指定指令).Cells("X1").Value) / Val(Me.換算率.Text)
                PointY = Val(Me.指令記錄表.Rows(指定指令).Cells("Y1").Value) / Val(Me.換算率.Text)
                長度X = Val(Me.指令記錄表.Rows(指定指令).Cells("X2").Value) / Val(Me.換算率.Text)
                長度Y = Val(Me.指令記錄表.Rows(指定指令).Cells("Y2").Value) / Val(Me.換算率.Text)
                內容 = Me.指令記錄表.Rows(指定指令).Cells("內容").Value
                顏色 = RepString(Me.指令記錄表.Rows(指定指令).Cells("顏色").Value)
                參數1 = RepString(Me.指令記錄表.Rows(指定指令).Cells("參數1").Value)
                參數2 = RepString(Me.指令記錄表.Rows(指定指令).Cells("參數2").Value)

                ' Replaying a SetFont row only rewrites the shared text boxes; text rows already
                ' carry the font that was current when they were queued.
                If UCase(指令名稱) = "SETFONT" Then
                    Me.指定字型名稱.Text = RepString(字型名稱)
                    Me.指定字型大小.Text = Str(字型大小)
                End If
                ' The style comes from 參數1 and is written back to 字體樣式, so afterwards that box
                ' holds the last drawn string's style and a later PrintP call records it. The
                ' letter is upper-cased before each test, and any value other than empty, B, I, R,
                ' S or U draws nothing.
                If UCase(指令名稱) = "PRINTSTRING" Then
                    Me.字體樣式.Text = RepString(參數1)
                    ' A new Font is built for every string from the row's own font name and size.
                    If RepString(UCase(Me.字體樣式.Text)) = "" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小), Brushes.Black, PointX, PointY) '一般樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "B" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Bold), Brushes.Black, PointX, PointY) '粗體樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "I" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Italic), Brushes.Black, PointX, PointY) '斜體樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "R" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Regular), Brushes.Black, PointX, PointY) '一般樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "S" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Strikeout), Brushes.Black, PointX, PointY) '刪除線樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "U" Then e.Graphics.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Underline), Brushes.Black, PointX, PointY) '底線樣式
                End If
                ' Every image row draws whatever picture 列印圖像 holds at print time, stretched to
                ' the stored width and height.
                If UCase(指令名稱) = "PRINTIMAGE" Then
                    e.Graphics.DrawImage(Me.列印圖像.Image, PointX, PointY, 長度X, 長度Y)
                End If
                ' Unlike the text style, these codes are not passed through UCase here. With no
                ' code, X2 and Y2 are the line's end point; with B, BF or BFB they are the
                ' opposite corner, so the size is the difference, e.g. X1 30 and X2 120 at rate 3
                ' give x 10 and width 30.
                If UCase(指令名稱) = "LINE" Then

                    If RepString(參數1) = "" Then
                        '一般畫線(無外框+無填滿)
                        e.Graphics.DrawLine(Pens.Lavender, PointX, PointY, 長度X, 長度Y)
                    End If
                    If RepString(參數1) = "B" Then
                        '畫外框+無填滿
                        e.Graphics.DrawRectangle(Pens.Lavender, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If
                    If RepString(參數1) = "BF" Then
                        '畫外框+填滿外框色彩
                        e.Graphics.FillRectangle(Brushes.Lavender, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If
                    If RepString(參數1) = "BFB" Then
                        '畫外框+填滿白色
                        e.Graphics.FillRectangle(Brushes.White, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If

                End If
                ' The circle's bounding square has its top-left corner at X1, Y1 and a side equal
                ' to the stored X2, which CircleP fills from its third argument.
                If UCase(指令名稱) = "CIRCLE" Then
                    e.Graphics.DrawEllipse(Pens.Black, PointX, PointY, 長度X, 長度X)
                End If

            End If
        Next
        ' Advancing here makes the next PrintPage event draw the following page; HasMorePages
        ' stays True until the count passes 終止列印頁數.
        Me.目前列印頁數 = Me.目前列印頁數 + 1
        If Me.目前列印頁數 <= Me.終止列印頁數 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    '***************************************************************************************************
    '用於附加指令至指令集當中
    '頁數 指令名稱 字型名稱 字型大小 規格1 規格2 參數1 參數2
    '**************************************
    Public Sub SetFont(ByVal FontName As String, ByVal FontSize As Integer)
        ' Updates the font boxes at once, so PrintP, LineP and CircleP calls made after it capture
        ' this font into their own rows.
        Dim 指令名稱 As String = "SetFont"
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1

        Me.指定字型名稱.Text = RepString(FontName)
        Me.指定字型大小.Text = Str(FontSize)
        ' Each row is tagged with the page current at queue time, formatted as plain digits so the
        ' renderers can compare it with a page number.
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(Me.指定字型名稱.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(Me.指定字型大小.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    'X,Y指定文字位置
    '*************************************************        
    Public Sub PrintP(ByVal X As Integer, ByVal Y As Integer, ByVal PrintString As String)
        ' Captures the current font boxes and the style letter in 字體樣式 at call time, so those must
        ' be set before calling; the string goes to 內容 unchanged.
        Dim 指令名稱 As String = "PrintString"
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(Me.指定字型名稱.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(Me.指定字型大小.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = PrintString
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = "" '顏色(目前缺)
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = RepString(Me.字體樣式.Text)
        '參數設定為字型樣式 B = 粗體 I = 斜體 R = 一般 S = 刪除線 U = 底線
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' Stores only position and size; the picture itself is read from 列印圖像 when the page is drawn.
    ''' </summary>
    Public Sub PrintImage(ByVal X As Integer, ByVal Y As Integer, ByVal ImageWidth As Integer, ByVal ImageHeight As Integer)
        Dim 指令名稱 As String = "PrintImage"
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = ImageWidth
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = ImageHeight
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    '列印多張影像
    Public Sub PrintImage2(ByVal 人員姓名 As String, ByVal X As Integer, ByVal Y As Integer, ByVal ImageWidth As Integer, ByVal ImageHeight As Integer)
        ' Same row layout as PrintImage, except that the command name is "PrintImage" followed by
        ' the given name.
        Dim 指令名稱 As String = "PrintImage" & RepString(人員姓名)
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = ImageWidth
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = ImageHeight
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    '畫線--直線,空心框,實心
    Public Sub LineP(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal LineColor As Double, ByVal BoxStyle As String)
        ' BoxStyle picks a plain line, an outline or a fill at replay time; LineColor is stored in
        ' 顏色 as given.
        Dim 指令名稱 As String = "Line"
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(Me.指定字型名稱.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(Me.指定字型大小.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = X1
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y1
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = X2
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = Y2
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = LineColor
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = RepString(BoxStyle)
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' Z1 goes into the X2 column as the circle's side length; Y2 is set to 0.
    ''' </summary>
    Public Sub CircleP(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal Z1 As Integer)
        Dim 指令名稱 As String = "Circle"
        Me.指令記錄表.Rows.Add()
        RowIndex = Me.指令記錄表.Rows.Count - 1
        Me.指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        Me.指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(指令名稱)
        Me.指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(Me.指定字型名稱.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(Me.指定字型大小.Text)
        Me.指令記錄表.Rows(RowIndex).Cells("X1").Value = X1
        Me.指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y1
        Me.指令記錄表.Rows(RowIndex).Cells("X2").Value = Z1
        Me.指令記錄表.Rows(RowIndex).Cells("Y2").Value = 0
        Me.指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        Me.指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    '新增頁面 
    Public Sub NewPageP()
        ' Must be called before queuing the next page's commands, since every later row is tagged
        ' with the new PageCount. Both page lists gain the new number, and selecting it in 終止頁數
        ' makes the default print range end at the last page.
        PageCount = PageCount + 1
        起始頁數.Items.Add(PageCount)
        終止頁數.Items.Add(PageCount)
        終止頁數.SelectedIndex = PageCount - 1
        ' The label keeps showing the previewed page, which this method does not change.
        Me.頁數顯示.Text = "共 " & Format(PageCount, "#,##0") & " 頁 之 第 " & Format(目前頁數, "#,##0") & " 頁"
        Me.頁數記錄表.Rows.Add()
        RowIndex = Me.頁數記錄表.Rows.Count - 1
        Me.頁數記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        ' This stores the index of the last row queued before the page began, not the page's first
        ' row, or 0 when nothing is queued yet. Scanning from it reads one row of the previous
        ' page, which the page-number test then skips.
        Me.頁數記錄表.Rows(RowIndex).Cells("起始位置").Value = Math.Max(Me.指令記錄表.Rows.Count - 1, 0)
    End Sub

    '顯示預覽列印 
    '傳入參數為頁數,畫出該頁內容 
    '逐一檢查指令內容,並執行

    Public Sub RefDocument(ByVal ShowPage As Integer)
        ' Draws one page of queued commands into a new bitmap and puts it on 畫布; the paging
        ' buttons call it after changing 目前頁數.
        Dim bmp As System.Drawing.Bitmap
        Dim g As System.Drawing.Graphics
        Dim PointX As Integer
        Dim PointY As Integer
        Dim 長度X As Integer
        Dim 長度Y As Integer
        Dim 字型名稱 As String
        Dim 字型大小 As Integer
        Dim 指令名稱 As String
        Dim 內容 As String
        Dim 參數1 As String
        Dim 參數2 As String

        Dim PrintPageWidth As Integer
        Dim PrintPageHeight As Integer
        ' Paper sizes are in hundredths of an inch and are used directly as the bitmap's pixel
        ' size.
        If RepString(Me.PaperType.Text) = "2" Then
            PrintPageWidth = Me.資料列印.DefaultPageSettings.PaperSize.Height
            PrintPageHeight = Me.資料列印.DefaultPageSettings.PaperSize.Width
        Else
            PrintPageWidth = Me.資料列印.DefaultPageSettings.PaperSize.Width
            PrintPageHeight = Me.資料列印.DefaultPageSettings.PaperSize.Height
        End If

        bmp = New System.Drawing.Bitmap(PrintPageWidth, PrintPageHeight)
        g = System.Drawing.Graphics.FromImage(bmp)
        Dim 指令列印頁 As Integer
        Dim 起點 As Integer = 0
        Dim 顏色 As String
        ' Looks up the page's start row in 頁數記錄表 the same way PrintPage does.
        If ShowPage > 1 Then
            For 指定指令 = 0 To Me.頁數記錄表.Rows.Count - 1
                指令列印頁 = Me.頁數記錄表.Rows(指定指令).Cells("頁數").Value
                If 指令列印頁 = ShowPage Then
                    起點 = Me.頁數記錄表.Rows(指定指令).Cells("起始位置").Value
                    Exit For
                End If
            Next
        End If

        ' Every queued row is examined, and only rows tagged with ShowPage are drawn.
        For 指定指令 = 0 To Me.指令記錄表.Rows.Count - 1
            指令列印頁 = RepString(Me.指令記錄表.Rows(指定指令).Cells("頁數").Value)
            If 指令列印頁 = ShowPage Then
                指令名稱 = RepString(Me.指令記錄表.Rows(指定指令).Cells("指令名稱").Value)
                字型名稱 = RepString(Me.指令記錄表.Rows(指定指令).Cells("字型名稱").Value)
                字型大小 = Val(Me.指令記錄表.Rows(指定指令).Cells("字型大小").Value)
                PointX = Val(Me.指令記錄表.Rows(指定指令).Cells("X1").Value) / Val(Me.換算率.Text)
                PointY = Val(Me.指令記錄表.Rows(指定指令).Cells("Y1").Value) / Val(Me.換算率.Text)
                長度X = Val(Me.指令記錄表.Rows(指定指令).Cells("X2").Value) / Val(Me.換算率.Text)
                長度Y = Val(Me.指令記錄表.Rows(指定指令).Cells("Y2").Value) / Val(Me.換算率.Text)
                內容 = Me.指令記錄表.Rows(指定指令).Cells("內容").Value
                顏色 = RepString(Me.指令記錄表.Rows(指定指令).Cells("顏色").Value)
                參數1 = RepString(Me.指令記錄表.Rows(指定指令).Cells("參數1").Value)
                參數2 = RepString(Me.指令記錄表.Rows(指定指令).Cells("參數2").Value)

                ' Same dispatch as PrintPage but drawing onto the bitmap; it also rewrites the
                ' shared font and style boxes.
                If UCase(指令名稱) = "SETFONT" Then
                    Me.指定字型名稱.Text = RepString(字型名稱)
                    Me.指定字型大小.Text = Str(字型大小)
                End If
                If UCase(指令名稱) = "PRINTSTRING" Then
                    Me.字體樣式.Text = RepString(參數1)
                    If RepString(UCase(Me.字體樣式.Text)) = "" Then g.DrawString(內容, New Font(字型名稱, 字型大小), Brushes.Black, PointX, PointY) '一般樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "B" Then g.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Bold), Brushes.Black, PointX, PointY) '粗體樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "I" Then g.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Italic), Brushes.Black, PointX, PointY) '斜體樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "R" Then g.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Regular), Brushes.Black, PointX, PointY) '一般樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "S" Then g.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Strikeout), Brushes.Black, PointX, PointY) '刪除線樣式
                    If RepString(UCase(Me.字體樣式.Text)) = "U" Then g.DrawString(內容, New Font(字型名稱, 字型大小, FontStyle.Underline), Brushes.Black, PointX, PointY) '底線樣式
                End If
                If UCase(指令名稱) = "PRINTIMAGE" Then
                    g.DrawImage(Me.列印圖像.Image, PointX, PointY, 長度X, 長度Y)
                End If
                If UCase(指令名稱) = "LINE" Then
                    If RepString(參數1) = "" Then
                        '一般畫線(無外框+無填滿)
                        g.DrawLine(Pens.Lavender, PointX, PointY, 長度X, 長度Y)
                    End If
                    If RepString(參數1) = "B" Then
                        '畫外框+無填滿
                        g.DrawRectangle(Pens.Lavender, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If
                    If RepString(參數1) = "BF" Then
                        '畫外框+填滿外框色彩
                        g.FillRectangle(Brushes.Lavender, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If
                    If RepString(參數1) = "BFB" Then
                        '畫外框+填滿白色
                        g.FillRectangle(Brushes.White, PointX, PointY, 長度X - PointX, 長度Y - PointY)
                    End If
                End If
                If UCase(指令名稱) = "CIRCLE" Then
                    ' The preview draws circles in YellowGreen, while printing uses Black.
                    g.DrawEllipse(Pens.YellowGreen, PointX, PointY, 長度X, 長度X)
                End If
            End If
        Next
        ' Each call replaces the canvas image with a new bitmap the size of the paper, swapped for
        ' landscape; the previous one is released.
        g.Dispose()
        If Me.畫布.Image IsNot Nothing Then Me.畫布.Image.Dispose()
        Me.畫布.Image = bmp
        Me.畫布.Refresh()
    End Sub
    '*************************************************       
    '列印系統用函數  
    Private Sub 下一頁_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 下一頁.Click
        ' Moves forward one page only while pages remain, updating the label and redrawing; on the
        ' last page the click does nothing.
        If Me.目前頁數 < PageCount Then
            Me.目前頁數 = Me.目前頁數 + 1
            Me.頁數顯示.Text = "共 " & Format(PageCount, "#,##0") & " 頁 之 第 " & Format(目前頁數, "#,##0") & " 頁"
            Call Me.RefDocument(Me.目前頁數)
        End If
    End Sub
    '*************************************************       
    '列印系統用函數  
    Private Sub 上一頁_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 上一頁.Click
        ' Moves back one page only above page 1; on page 1 the click does nothing.
        If Me.目前頁數 > 1 Then
            Me.目前頁數 = Me.目前頁數 - 1
            Me.頁數顯示.Text = "共 " & Format(PageCount, "#,##0") & " 頁 之 第 " & Format(目前頁數, "#,##0") & " 頁"
            Call Me.RefDocument(Me.目前頁數)
        End If
    End Sub
    '*************************************************       
    '列印系統用函數  
    Private Sub 最後頁_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最後頁.Click
        ' Jumps to PageCount, redrawing only when not already there.
        If Me.目前頁數 < PageCount Then
            Me.目前頁數 = PageCount
            Me.頁數顯示.Text = "共 " & Format(PageCount, "#,##0") & " 頁 之 第 " & Format(目前頁數, "#,##0") & " 頁"
            Call Me.RefDocument(Me.目前頁數)
        End If
    End Sub
    '*************************************************       
    '列印系統用函數  
    Private Sub 最前頁_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 最前頁.Click
        ' Jumps to page 1, redrawing only when not already there.
        If Me.目前頁數 > 1 Then
            Me.目前頁數 = 1
            Me.頁數顯示.Text = "共 " & Format(PageCount, "#,##0") & " 頁 之 第 " & Format(目前頁數, "#,##0") & " 頁"
            Call Me.RefDocument(Me.目前頁數)
        End If
    End Sub
    '*************************************************       
    '列印系統用函數  
    Private Sub 起始頁數_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 起始頁數.Click
    End Sub

    Private Sub 起始頁數_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 起始頁數.SelectedIndexChanged
        ' Keeps start at or below end: a start chosen past the end drags the end along, e.g. start
        ' index 3 with end 1 sets end to 3; that change fires the end list's handler, which then
        ' finds the two equal.
        If Me.終止頁數.SelectedIndex < Me.起始頁數.SelectedIndex Then
            Me.終止頁數.SelectedIndex = Me.起始頁數.SelectedIndex
        End If
        Me.焦點控制.Focus()
    End Sub

    Private Sub 終止頁數_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終止頁數.Click
    End Sub

    Private Sub 終止頁數_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終止頁數.SelectedIndexChanged
        ' The mirror rule: an end chosen before the start pulls the start down to it.
        If Me.終止頁數.SelectedIndex < Me.起始頁數.SelectedIndex Then
            Me.起始頁數.SelectedIndex = Me.終止頁數.SelectedIndex
        End If
        Me.焦點控制.Focus()
    End Sub
    '*************************************************       
    Private Sub 列印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列印.Click
        ''旋轉頁面
        If RepString(Me.PaperType.Text) = "2" Then
            ' PaperType "2" prints landscape, matching the swapped canvas and preview bitmap.
            Me.資料列印.DefaultPageSettings.Landscape = True
        Else
            Me.資料列印.DefaultPageSettings.Landscape = False
        End If
        起始列印頁數 = Val(Replace(起始頁數.Text, ",", ""))
        終止列印頁數 = Val(Replace(終止頁數.Text, ",", ""))
        目前列印頁數 = 起始列印頁數
        ' The page texts are read with commas stripped and 目前列印頁數 starts at the first page; with
        ' OriginAtMargins and zero left and top margins, drawing coordinates start at the page's
        ' top-left corner.
        Me.資料列印.OriginAtMargins = True
        Me.資料列印.DefaultPageSettings.Margins.Left = 0
        Me.資料列印.DefaultPageSettings.Margins.Top = 0


        資料列印.Print()
        ' Print raises PrintPage once per page until HasMorePages is False, then focus returns to
        ' this form.
        Me.Focus()
    End Sub
    '*************************************************       
    '初始設定
    Public Sub InitPage()
        ' Must run before any queue method: it rebuilds the grid columns that every Cells lookup
        ' names and resets both page lists and the preview to a single page 1.
        Dim InitPrinter As String '目前預設印表機名稱
        Me.焦點控制.Left = -100
        Me.焦點控制.Top = -100
        Me.目前頁數 = 1
        Me.起始頁數.Items.Clear()
        Me.終止頁數.Items.Clear()
        Me.起始頁數.Items.Add(1)
        Me.終止頁數.Items.Add(1)
        Me.起始頁數.SelectedIndex = 0

        ' Clearing the columns as well as the rows lets InitPage run again; the column names are
        ' the keys the queue methods and renderers use.
        Me.指令記錄表.Rows.Clear()
        Me.指令記錄表.Columns.Clear()
        Me.指令記錄表.Columns.Add("頁數", "頁數")
        Me.指令記錄表.Columns.Add("指令名稱", "指令名稱")
        Me.指令記錄表.Columns.Add("字型名稱", "字型名稱")
        Me.指令記錄表.Columns.Add("字型大小", "字型大小")
        Me.指令記錄表.Columns.Add("X1", "X1")
        Me.指令記錄表.Columns.Add("Y1", "Y1")
        Me.指令記錄表.Columns.Add("X2", "X2")
        Me.指令記錄表.Columns.Add("Y2", "Y2")
        Me.指令記錄表.Columns.Add("內容", "內容")
        Me.指令記錄表.Columns.Add("顏色", "顏色")
        Me.指令記錄表.Columns.Add("參數1", "參數1")
        Me.指令記錄表.Columns.Add("參數2", "參數2")

        Me.頁數記錄表.Rows.Clear()
        Me.頁數記錄表.Columns.Clear()
        Me.頁數記錄表.Columns.Add("頁數", "頁數")
        Me.頁數記錄表.Columns.Add("起始位置", "起始位置")

        ' The current default printer name is read before the list is filled, so it can be
        ' preselected when 選擇印表機 names no printer.
        InitPrinter = Me.資料列印.PrinterSettings.PrinterName()
        印表機初始化 = False
        Dim 印表機指標 As Integer = 0
        Dim 指定指標 As Integer

        ' Selects the last installed printer whose name matches 選擇印表機, or the default printer when
        ' 選擇印表機 is empty; with no match the first entry, index 0, is selected.
        For 指定指標 = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            Me.印表機.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters(指定指標))
            If RepString(選擇印表機) = "" Then
                If RepString(InitPrinter) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters(指定指標)) Then 印表機指標 = Me.印表機.Items.Count - 1
            Else
                If RepString(選擇印表機) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters(指定指標)) Then 印表機指標 = Me.印表機.Items.Count - 1
            End If
        Next
        ' When this changes the selection, 印表機_SelectedIndexChanged switches the printer while the
        ' flag is still False; the flag is then set so that ScreenResize below sizes the canvas
        ' from that printer's paper.
        Me.印表機.SelectedIndex = 印表機指標
        印表機初始化 = True


        ' Commands queued from here on belong to page 1, which has no 頁數記錄表 row.
        PageCount = 1
        Call Me.ScreenResize()
        Call Me.畫布重置()

    End Sub

    Private Sub 關閉_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉.Click
        ' Resets PaperType to "1" so the next use neither swaps the canvas nor prints landscape
        ' unless "2" is set again.
        PaperType.Text = "1"
        Me.Close()
    End Sub

    Private Sub ToolStripLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel5.Click

    End Sub

    Private Sub 畫布_Click_1(sender As System.Object, e As System.EventArgs) Handles 畫布.Click

    End Sub

    Private Sub 印表機_Click(sender As System.Object, e As System.EventArgs) Handles 印表機.Click

    End Sub

    Private Sub 背景_Click(sender As System.Object, e As System.EventArgs) Handles 背景.Click

    End Sub
End Class
