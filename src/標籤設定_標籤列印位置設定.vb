' Lists the saved label layouts from the PAPER_SET table, loads the chosen one into the margin,
' count, spacing, position and font-size fields, and draws a preview of a full sheet of labels on
' the 畫布 picture box. The preview runs in two stages. 預覽列印 calls InitPage to rebuild the command
' grids and printer list, then records drawing commands through SetFont, LineP and PrintP as rows
' of 指令記錄表, each tagged with the current page number. RefDocument(1) then replays the page-1 rows
' onto a bitmap the size of the printer's default paper. ScreenResize and 畫布重置 size and place the
' canvas and scroll bars from that paper size and the scroll values.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Public Class 標籤設定_標籤列印位置設定
    ''' <summary>
    ''' Stays False while the printer list is being filled. Setting 印表機.SelectedIndex raises
    ''' SelectedIndexChanged during that time, so the handler sets the printer name but does not
    ''' take the canvas size from the paper until the flag turns True.
    ''' </summary>
    Dim 印表機初始化 As Boolean '檢查印表機資料是否完成讀取
    ''' <summary>
    ''' Page number written into every recorded command row. NewPageP raises it; Load and InitPage
    ''' reset it to 1, so 預覽列印, which never calls NewPageP, records everything as page 1.
    ''' </summary>
    Dim PageCount As Integer      '記錄目前所在的頁數
    ''' <summary>
    ''' Scratch index of the row just added, shared by LoadPaperSet and every recording method, so
    ''' its value is only meaningful right after the Rows.Add that set it.
    ''' </summary>
    Dim RowIndex As Double             '記錄目前在第幾行
    Dim 目前頁數 As Integer
    Public 起始列印頁數 As Integer
    Public 終止列印頁數 As Integer
    Public 目前列印頁數 As Integer
    ''' <summary>
    ''' Empties the recorded command and page rows when the form closes; InitPage rebuilds both
    ''' grids anyway before the next preview.
    ''' </summary>
    Private Sub 標籤設定_標籤列印位置設定_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        指令記錄表.Rows.Clear()
        頁數記錄表.Rows.Clear()
    End Sub

    Private Sub 標籤設定_標籤列印位置設定_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub 標籤設定_標籤列印位置設定_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Asc of a typed Enter is 13, the same value as Keys.Enter, so pressing Enter becomes a
        ' Tab and moves focus to the next field.
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Prepares the form in order: hides the focus control off screen, fills and selects the
    ''' printer, sizes the canvas, builds the format grid, then loads and previews the first format.
    ''' The grid columns must exist before LoadPaperSet writes into them.
    ''' </summary>
    Private Sub 標籤設定_標籤列印位置設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim X, PrinterIndex As Integer
        Dim DefaltSource As String
        焦點控制.Left = -100
        焦點控制.Top = -100
        目前頁數 = 1
        ' The default printer name is read before the list is filled, so it can be matched against
        ' each installed printer below.
        DefaltSource = 資料列印.PrinterSettings.PrinterName '記錄預設印表機為哪一部?
        印表機初始化 = False
        ' Starting at 0 means the first installed printer is chosen when no name matches.
        PrinterIndex = 0
        ' When 選擇印表機 is empty the default printer is matched, otherwise 選擇印表機 is. If several
        ' entries match, the last one wins. Example: printers A, B, C with B as default and 選擇印表機
        ' empty gives PrinterIndex 1.
        For X = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            印表機.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(X))
            If RepString(選擇印表機) = "" Then
                If RepString(DefaltSource) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(X)) Then
                    PrinterIndex = 印表機.Items.Count - 1
                End If
            Else
                If RepString(選擇印表機) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(X)) Then
                    PrinterIndex = 印表機.Items.Count - 1
                End If
            End If
        Next X
        印表機.SelectedIndex = PrinterIndex
        '讀取印表機設定
        印表機初始化 = True
        PageCount = 1
        ScreenResize()
        畫布重置()
        ' The pair runs a second time; this pass starts from the canvas size, scroll bar limits
        ' and Enabled states the first pass left.
        ScreenResize()
        畫布重置()

        '初始化格式選擇表單
        資料顯示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料顯示.ColumnHeadersHeight = 30
        資料顯示.RowTemplate.Height = 28
        資料顯示.Rows.Clear()
        資料顯示.Columns.Clear()
        資料顯示.Columns.Add("序", "序")
        資料顯示.Columns.Add("格式名稱", "格式名稱")
        資料顯示.Columns("序").Visible = False
        資料顯示.Columns("格式名稱").Width = 260
        ' Passing 0 fills the grid without moving to a saved row. Selecting the first row's name
        ' cell and loading it also draws the first preview.
        LoadPaperSet(0)
        If 資料顯示.Rows.Count > 0 Then
            資料顯示.Rows(0).Cells("格式名稱").Selected = True
            讀取資料設定()
        End If

    End Sub
    ''' <summary>
    ''' Fills the grid with all formats ordered by MAKE_NO. When MAKE_NO is nonzero, that row becomes
    ''' the current row again. If no row matches, the current row is left unchanged.
    ''' </summary>
    Sub LoadPaperSet(ByVal MAKE_NO As Double)
        Dim X As Integer
        Dim Qry As OleDbCommand
        Dim Reader As OleDb.OleDbDataReader


        資料顯示.Rows.Clear()
        ' SQL is a shared variable outside this class; every query here overwrites it.
        SQL = "SELECT * FROM PAPER_SET ORDER BY MAKE_NO"
        Qry = New OleDbCommand(SQL, DataDB)
        Reader = Qry.ExecuteReader
        While Reader.Read
            資料顯示.Rows.Add()
            ' The new row is always the last one, so Count - 1 is its index.
            RowIndex = 資料顯示.Rows.Count - 1
            資料顯示.Rows(RowIndex).Cells("序").Value = Trim(Reader("MAKE_NO"))
            資料顯示.Rows(RowIndex).Cells("格式名稱").Value = Trim(Reader("PAPER_NAME"))
        End While
        ' The reader is closed before anything else runs on DataDB, because a connection can hold
        ' only one open data reader.
        Reader.Close()
        If MAKE_NO = 0 Then Exit Sub '不用定位到原來位置
        For X = 0 To 資料顯示.Rows.Count - 1
            ' The 序 cell holds the trimmed text of MAKE_NO, so CVal turns it back into a number
            ' for the match. Example: MAKE_NO 5 selects the row whose 序 cell reads "5".
            If CVal(資料顯示.Rows(X).Cells("序").Value) = MAKE_NO Then
                資料顯示.CurrentCell = 資料顯示.Rows(X).Cells("格式名稱")
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lays out the canvas and scroll bars. On Error Resume Next skips any step that fails and
    ''' carries on with the rest. Each scroll Maximum is the canvas extent minus the form extent
    ''' plus a 200 margin. A bar is disabled when the canvas plus 100 fits inside the form. Example:
    ''' canvas 850 high, form 700, header 50 gives a vertical Maximum of 850 - 700 + 200 + 50 = 400,
    ''' and the bar stays enabled because 950 is not below 700.
    ''' </summary>
    Public Sub ScreenResize()
        On Error Resume Next
        With Me
            '自動調整畫布大小與背景格線底框＆邊框
            If 印表機初始化 = True Then
                With 資料列印
                    畫布.Height = .DefaultPageSettings.PaperSize.Height
                    畫布.Width = .DefaultPageSettings.PaperSize.Width
                End With
            End If
            ' Type "2" swaps the canvas width and height. RefDocument uses the same rule to size
            ' its bitmap, so the two must stay in step.
            If RepString(PaperType.Text) = "2" Then
                Dim WidthTmp As Integer
                WidthTmp = 畫布.Width
                畫布.Width = 畫布.Height
                畫布.Height = WidthTmp
            End If
            '自動調整捲動軸大小與位置
            垂直捲動軸.Height = .Height - 45 - 上背景框.Height
            垂直捲動軸.Left = .Width - 垂直捲動軸.Width - 7
            橫向捲動軸.Top = .Height - 橫向捲動軸.Height - 25
            橫向捲動軸.Width = .Width - 垂直捲動軸.Width - 7
            垂直捲動軸.Minimum = 0
            垂直捲動軸.Maximum = 畫布.Height - .Height + 200 + 上背景框.Height
            橫向捲動軸.Minimum = 0
            橫向捲動軸.Maximum = 畫布.Width - .Width + 200

            If 畫布.Height + 100 < .Height Then
                垂直捲動軸.Enabled = False
            Else
                垂直捲動軸.Enabled = True
            End If
            If 畫布.Width + 100 < .Width Then
                橫向捲動軸.Enabled = False
            Else
                橫向捲動軸.Enabled = True
            End If
        End With
        ' Centres the canvas in the form; the vertical centre is shifted down by half the header
        ' height. 畫布重置 later replaces this position on any axis whose scroll bar is enabled.
        Me.畫布.Left = (Me.Width - 畫布.Width) / 2
        Me.畫布.Top = (Me.Height - 畫布.Height + Me.上背景框.Height) / 2

        ' 背景 is drawn 7 pixels right of and below the canvas, at the same size.
        Me.背景.Width = Me.畫布.Width
        Me.背景.Top = Me.畫布.Top + 7
        Me.背景.Left = Me.畫布.Left + 7
        Me.背景.Height = Me.畫布.Height
        ' 小方塊 sits in the corner where the two scroll bars meet.
        Me.小方塊.Top = Me.垂直捲動軸.Top + Me.垂直捲動軸.Height
        Me.小方塊.Left = Me.橫向捲動軸.Left + Me.橫向捲動軸.Width

        '上背景框重設
        Me.上背景框.Width = Me.Width
        ' The inner header frame stays 3 pixels narrower than the outer one.
        Me.內背景框.Width = Me.上背景框.Width - 3
    End Sub
    ''' <summary>
    ''' Places the canvas from the scroll values, only on axes whose bar is enabled; otherwise the
    ''' centred position from ScreenResize stays. The offset is 33 + 17 = 50 minus the value, so
    ''' value 0 puts the canvas at 50 and value 120 at -70. 背景 follows 7 pixels further on, and the
    ''' vertical position also clears the header.
    ''' </summary>
    Public Sub 畫布重置()
        If Me.橫向捲動軸.Enabled = True Then
            Me.畫布.Left = (33 - Me.橫向捲動軸.Value) + 17
            Me.背景.Left = (33 - Me.橫向捲動軸.Value) + 17 + 7
        End If
        If Me.垂直捲動軸.Enabled = True Then
            Me.畫布.Top = (33 - Me.垂直捲動軸.Value) + 17 + 上背景框.Height
            Me.背景.Top = (33 - Me.垂直捲動軸.Value) + 17 + 7 + 上背景框.Height
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever the printer selection changes, including while Load and InitPage fill the
    ''' list. It repeats the canvas sizing of ScreenResize, but it does not move or resize the
    ''' scroll bars, and its vertical Maximum leaves out the header height. Focus is then moved to
    ''' the off-screen 焦點控制.
    ''' </summary>
    Private Sub 印表機_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 印表機.SelectedIndexChanged
        資料列印.PrinterSettings.PrinterName = RepString(印表機.Text)
        On Error Resume Next
        With Me
            '自動調整畫布大小與背景格線底框＆邊框
            If 印表機初始化 = True Then
                With 資料列印
                    畫布.Height = .DefaultPageSettings.PaperSize.Height
                    畫布.Width = .DefaultPageSettings.PaperSize.Width
                End With
            End If
            If RepString(PaperType.Text) = "2" Then
                Dim WidthTmp As Integer
                WidthTmp = 畫布.Width
                畫布.Width = 畫布.Height
                畫布.Height = WidthTmp
            End If
            '自動調整捲動軸大小與位置
            垂直捲動軸.Minimum = 0
            垂直捲動軸.Maximum = 畫布.Height - .Height + 200
            橫向捲動軸.Minimum = 0
            橫向捲動軸.Maximum = 畫布.Width - .Width + 200

            If 畫布.Height + 100 < .Height Then
                垂直捲動軸.Enabled = False
            Else
                垂直捲動軸.Enabled = True
            End If
            If 畫布.Width + 100 < .Width Then
                橫向捲動軸.Enabled = False
            Else
                橫向捲動軸.Enabled = True
            End If
        End With
        畫布.Left = (Me.Width - 畫布.Width) / 2
        畫布.Top = (Me.Height - 畫布.Height + Me.上背景框.Height) / 2

        背景.Width = 畫布.Width
        背景.Top = 畫布.Top + 7 + Me.上背景框.Height
        背景.Left = 畫布.Left + 7
        背景.Height = 畫布.Height
        小方塊.Top = 垂直捲動軸.Top + 垂直捲動軸.Height
        小方塊.Left = 橫向捲動軸.Left + 橫向捲動軸.Width

        畫布重置()
        焦點控制.Focus()
    End Sub
    ''' <summary>
    ''' Both scroll bars only reposition the canvas; the picture is not redrawn.
    ''' </summary>
    Private Sub 垂直捲動軸_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles 垂直捲動軸.Scroll
        畫布重置()
    End Sub
    Private Sub 橫向捲動軸_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles 橫向捲動軸.Scroll
        畫布重置()
    End Sub
    ''' <summary>
    ''' Records a font change and also stores the name and size in 指定字型名稱 and 指定字型大小. PrintP, LineP
    ''' and CircleP copy those two fields into their own rows, so each recorded command carries
    ''' whatever font the last SetFont left. Str puts a leading space before positive numbers, e.g.
    ''' " 12", which Val in RefDocument still reads as 12. Unused cells are set to "" so each row
    ''' has all twelve columns filled.
    ''' </summary>
    Public Sub SetFont(ByVal FontName As String, ByVal FontSize As Integer)
        Dim InsertString As String
        InsertString = "SetFont"
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指定字型名稱.Text = RepString(FontName)
        指定字型大小.Text = Str(FontSize)
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(指定字型名稱.Text)
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(指定字型大小.Text)
        指令記錄表.Rows(RowIndex).Cells("X1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("X2").Value = ""
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = ""
        指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' Records text at X, Y in the current font. 參數1 takes the style letter in 字體樣式, which
    ''' RefDocument maps to bold, italic and the other styles.
    ''' </summary>
    Public Sub PrintP(ByVal X As Integer, ByVal Y As Integer, ByVal PrintString As String)
        Dim InsertString As String
        InsertString = "PrintString"
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(指定字型名稱.Text)
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(指定字型大小.Text)
        指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        指令記錄表.Rows(RowIndex).Cells("X2").Value = ""
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = ""
        指令記錄表.Rows(RowIndex).Cells("內容").Value = PrintString
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = RepString(字體樣式.Text)
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' For images, X2 and Y2 hold the width and height rather than a second corner.
    ''' </summary>
    Public Sub PrintImage(ByVal X As Integer, ByVal Y As Integer, ByVal ImageWidth As Integer, ByVal ImageHeight As Integer)
        Dim InsertString As String
        InsertString = "PrintImage"
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = ""
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = ""
        指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        指令記錄表.Rows(RowIndex).Cells("X2").Value = ImageWidth
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = ImageHeight
        指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    Public Sub PrintImage2(ByVal 人員姓名 As String, ByVal X As Integer, ByVal Y As Integer, ByVal ImageWidth As Integer, ByVal ImageHeight As Integer)
        Dim InsertString As String
        ' The person's name is appended to the command name. Example: "ABC" gives "PrintImageABC".
        InsertString = "PrintImage" + RepString(人員姓名)
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = ""
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = ""
        指令記錄表.Rows(RowIndex).Cells("X1").Value = X
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y
        指令記錄表.Rows(RowIndex).Cells("X2").Value = ImageWidth
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = ImageHeight
        指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' BoxStyle chooses the shape RefDocument draws: "" a line from X1,Y1 to X2,Y2, "B" an outlined
    ''' rectangle, "BF" a black-filled rectangle and "BFB" a white-filled one. In each rectangle
    ''' case X2,Y2 is the opposite corner.
    ''' </summary>
    Public Sub LineP(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal LineColor As Double, ByVal BoxStyle As String)
        Dim InsertString As String
        InsertString = "Line"
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(指定字型名稱.Text)
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(指定字型大小.Text)
        指令記錄表.Rows(RowIndex).Cells("X1").Value = X1
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y1
        指令記錄表.Rows(RowIndex).Cells("X2").Value = X2
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = Y2
        指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = LineColor
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = RepString(BoxStyle)
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' Z1 goes into X2 and Y2 is set to 0. RefDocument uses X1,Y1 as the top-left of the bounding
    ''' square and X2 as both its width and height, so Z1 is the diameter. Example: CircleP(10, 20,
    ''' 30) draws a circle in the 30 by 30 square at 10,20.
    ''' </summary>
    Public Sub CircleP(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal Z1 As Integer)
        Dim InsertString As String
        InsertString = "Circle"
        指令記錄表.Rows.Add()
        RowIndex = 指令記錄表.Rows.Count - 1
        指令記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        指令記錄表.Rows(RowIndex).Cells("指令名稱").Value = RepString(InsertString)
        指令記錄表.Rows(RowIndex).Cells("字型名稱").Value = RepString(指定字型名稱.Text)
        指令記錄表.Rows(RowIndex).Cells("字型大小").Value = RepString(指定字型大小.Text)
        指令記錄表.Rows(RowIndex).Cells("X1").Value = X1
        指令記錄表.Rows(RowIndex).Cells("Y1").Value = Y1
        指令記錄表.Rows(RowIndex).Cells("X2").Value = Z1
        指令記錄表.Rows(RowIndex).Cells("Y2").Value = 0
        指令記錄表.Rows(RowIndex).Cells("內容").Value = ""
        指令記錄表.Rows(RowIndex).Cells("顏色").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數1").Value = ""
        指令記錄表.Rows(RowIndex).Cells("參數2").Value = ""
    End Sub
    ''' <summary>
    ''' Starts a new page for the commands recorded after it. The start position saved is the index
    ''' of the last row recorded so far. Example: with rows 0 to 4 recorded, page 2 is stored with
    ''' 4.
    ''' </summary>
    Public Sub NewPageP()
        PageCount = PageCount + 1
        頁數記錄表.Rows.Add()
        RowIndex = 頁數記錄表.Rows.Count - 1
        頁數記錄表.Rows(RowIndex).Cells("頁數").Value = Format(PageCount, "##0")
        頁數記錄表.Rows(RowIndex).Cells("起始位置").Value = (指令記錄表.Rows.Count - 1)
    End Sub
    ''' <summary>
    ''' Renders one page: builds a bitmap of the paper size, then replays in order every command row
    ''' whose page equals ShowPage. SetFont rows update the shared font fields, PrintString, Line
    ''' and Circle rows draw in black, and every coordinate is divided by 換算率. The finished bitmap
    ''' replaces the canvas image.
    ''' </summary>
    Public Sub RefDocument(ByVal ShowPage As Integer)
        Dim X1, Y1, X2, Y2 As Integer
        Dim LineColor, BoxStyle As String
        Dim Action As String
        Dim 指令列印頁 As Integer
        Dim TextFound As String
        Dim PaperWidth, PaperHeight As Integer
        Dim PageStartIndex As Integer
        Dim PaperFontStyle, PagerNumber As String
        Dim FontSize As Integer
        Dim I, J As Integer

        ' Type "2" takes the paper's height as the bitmap width and its width as the height,
        ' matching the canvas swap in ScreenResize.
        If RepString(PaperType.Text) = "2" Then
            PaperWidth = 資料列印.DefaultPageSettings.PaperSize.Height
            PaperHeight = 資料列印.DefaultPageSettings.PaperSize.Width
        Else
            PaperWidth = 資料列印.DefaultPageSettings.PaperSize.Width
            PaperHeight = 資料列印.DefaultPageSettings.PaperSize.Height
        End If        '若指定第幾頁時，設定起始值
        Dim ima As New Bitmap(PaperWidth, PaperHeight)
        Dim g As Graphics = Graphics.FromImage(ima) '建置背景畫布
        PageStartIndex = 0
        ' For pages after the first, looks up the start position saved by NewPageP. The replay
        ' loop below still scans every row and filters by page.
        If ShowPage > 1 Then
            For I = 0 To 頁數記錄表.Rows.Count - 1
                指令列印頁 = (頁數記錄表.Rows(I).Cells("頁數").Value)
                If 指令列印頁 = ShowPage Then
                    PageStartIndex = 頁數記錄表.Rows(I).Cells("起始位置").Value
                    Exit For
                End If
            Next I
        End If

        For J = 0 To 指令記錄表.Rows.Count - 1
            指令列印頁 = RepString(Me.指令記錄表.Rows(J).Cells("頁數").Value)
            ' The page cell text is converted to Integer under Option Strict Off, so "1" matches
            ' ShowPage 1.
            If 指令列印頁 = ShowPage Then
                Action = RepString(Me.指令記錄表.Rows(J).Cells("指令名稱").Value)
                PaperFontStyle = RepString(Me.指令記錄表.Rows(J).Cells("字型名稱").Value)
                FontSize = Val(Me.指令記錄表.Rows(J).Cells("字型大小").Value)
                ' 預覽列印 sets 換算率 to "1", so its coordinates pass through unchanged. Example: with
                ' 換算率 2, an X1 of 300 draws at 150.
                X1 = Val(Me.指令記錄表.Rows(J).Cells("X1").Value) / Val(換算率.Text)
                Y1 = Val(Me.指令記錄表.Rows(J).Cells("Y1").Value) / Val(換算率.Text)
                X2 = Val(Me.指令記錄表.Rows(J).Cells("X2").Value) / Val(換算率.Text)
                Y2 = Val(Me.指令記錄表.Rows(J).Cells("Y2").Value) / Val(換算率.Text)
                TextFound = Me.指令記錄表.Rows(J).Cells("內容").Value
                LineColor = RepString(Me.指令記錄表.Rows(J).Cells("顏色").Value)
                BoxStyle = RepString(Me.指令記錄表.Rows(J).Cells("參數1").Value)
                PagerNumber = RepString(Me.指令記錄表.Rows(J).Cells("參數2").Value)
                If UCase(Action) = "SETFONT" Then
                    指定字型名稱.Text = RepString(PaperFontStyle)
                    指定字型大小.Text = Str(FontSize)
                End If
                If UCase(Action) = "PRINTSTRING" Then
                    字體樣式.Text = RepString(BoxStyle)
                    If RepString(UCase(字體樣式.Text)) = "" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize), Brushes.Black, X1, Y1)
                    If RepString(UCase(字體樣式.Text)) = "B" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize, FontStyle.Bold), Brushes.Black, X1, Y1)
                    If RepString(UCase(字體樣式.Text)) = "I" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize, FontStyle.Italic), Brushes.Black, X1, Y1)
                    If RepString(UCase(字體樣式.Text)) = "R" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize, FontStyle.Regular), Brushes.Black, X1, Y1)
                    If RepString(UCase(字體樣式.Text)) = "S" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize, FontStyle.Strikeout), Brushes.Black, X1, Y1)
                    If RepString(UCase(字體樣式.Text)) = "U" Then g.DrawString(TextFound, New Font(PaperFontStyle, FontSize, FontStyle.Underline), Brushes.Black, X1, Y1)
                End If
                If UCase(Action) = "LINE" Then
                    If RepString(BoxStyle) = "" Then g.DrawLine(Pens.Black, X1, Y1, X2, Y2)
                    ' The rectangle size comes from the two corners. Example: X1 10 and X2 110
                    ' give a width of 100.
                    If RepString(BoxStyle) = "B" Then g.DrawRectangle(Pens.Black, X1, Y1, X2 - X1, Y2 - Y1)
                    If RepString(BoxStyle) = "BF" Then g.FillRectangle(Brushes.Black, X1, Y1, X2 - X1, Y2 - Y1)
                    If RepString(BoxStyle) = "BFB" Then g.FillRectangle(Brushes.White, X1, Y1, X2 - X1, Y2 - Y1)
                End If
                If UCase(Action) = "CIRCLE" Then g.DrawEllipse(Pens.Black, X1, Y1, X2, X2)

            End If
        Next
        ' The old canvas image is disposed before the new bitmap replaces it, so one bitmap is
        ' held per preview.
        g.Dispose()
        If 畫布.Image IsNot Nothing Then 畫布.Image.Dispose()
        畫布.Image = ima
        畫布.Refresh()
    End Sub
    ''' <summary>
    ''' Resets everything a new preview needs. It puts one entry into each page list, recreates both
    ''' grids with the column names that every recording method and RefDocument address, refills the
    ''' printer list and sets PageCount back to 1. It must run before any recording call, because
    ''' the columns only exist after it.
    ''' </summary>
    Public Sub InitPage()
        Dim PrinterIndex As Integer
        Dim DefaltSource As String
        Dim I As Integer
        焦點控制.Left = -100
        焦點控制.Top = -100
        目前頁數 = 1
        起始頁數.Items.Clear()
        終止頁數.Items.Clear()
        起始頁數.Items.Add(1)
        終止頁數.Items.Add(1)
        起始頁數.SelectedIndex = 0
        指令記錄表.Rows.Clear()
        指令記錄表.Columns.Clear()
        指令記錄表.Columns.Add("頁數", "頁數")
        指令記錄表.Columns.Add("指令名稱", "指令名稱")
        指令記錄表.Columns.Add("字型名稱", "字型名稱")
        指令記錄表.Columns.Add("字型大小", "字型大小")
        指令記錄表.Columns.Add("X1", "X1")
        指令記錄表.Columns.Add("Y1", "Y1")
        指令記錄表.Columns.Add("X2", "X2")
        指令記錄表.Columns.Add("Y2", "Y2")
        指令記錄表.Columns.Add("內容", "內容")
        指令記錄表.Columns.Add("顏色", "顏色")
        指令記錄表.Columns.Add("參數1", "參數1")
        指令記錄表.Columns.Add("參數2", "參數2")
        頁數記錄表.Rows.Clear()
        頁數記錄表.Columns.Clear()
        頁數記錄表.Columns.Add("頁數", "頁數")
        頁數記錄表.Columns.Add("起始位置", "起始位置")
        ' Same selection rule as in Load. The list is emptied and filled again on every call.
        DefaltSource = 資料列印.PrinterSettings.PrinterName '記錄預設印表機為哪一部?
        印表機初始化 = False
        PrinterIndex = 0
        印表機.Items.Clear()
        For I = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            印表機.Items.Add(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I))
            If RepString(選擇印表機) = "" Then
                If RepString(DefaltSource) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I)) Then
                    PrinterIndex = 印表機.Items.Count - 1
                End If
            Else
                If RepString(選擇印表機) = RepString(System.Drawing.Printing.PrinterSettings.InstalledPrinters.Item(I)) Then
                    PrinterIndex = 印表機.Items.Count - 1
                End If
            End If
        Next I
        印表機.SelectedIndex = PrinterIndex
        '讀取印表機設定
        印表機初始化 = True
        PageCount = 1
        ScreenResize()
        畫布重置()
    End Sub

    Private Sub 紙張上邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.Enter
        ' Selecting all text on entry lets typing replace the whole value.
        Me.紙張上邊界.SelectAll()
    End Sub

    Private Sub 紙張上邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.LostFocus
        ' Rewrites the entry with one decimal and thousands separators, then turns zero or
        ' negative values into "0". Example: "2.34" becomes "2.3" and "-1" becomes "0". The
        ' preview is not redrawn here.
        Me.紙張上邊界.Text = Format(CVal(Me.紙張上邊界.Text), "#,##0.0")
        If CVal(Me.紙張上邊界.Text) <= 0 Then

            '若沒有設定時，自動設定為0!!
            Me.紙張上邊界.Text = "0"
        End If
    End Sub

    Private Sub 紙張上邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.TextChanged

    End Sub

    Private Sub 紙張左邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.Enter
        Me.紙張左邊界.SelectAll()
    End Sub

    Private Sub 紙張左邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.LostFocus
        ' Same rule as the top margin: one decimal, and zero or less becomes "0".
        Me.紙張左邊界.Text = Format(CVal(Me.紙張左邊界.Text), "#,##0.0")
        If CVal(Me.紙張左邊界.Text) <= 0 Then

            '若沒有設定時，自動設定為0!!
            Me.紙張左邊界.Text = "0"
        End If
    End Sub

    Private Sub 紙張左邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.TextChanged

    End Sub
    Private Sub 縱向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.Enter
        Me.縱向列印張數.SelectAll()
    End Sub

    Private Sub 縱向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.LostFocus
        ' Counts are formatted as whole numbers and anything below 1 becomes "1". Example: "3.6"
        ' becomes "4" and "0" becomes "1".
        Me.縱向列印張數.Text = Format(CVal(Me.縱向列印張數.Text), "#,##0")
        If CVal(Me.縱向列印張數.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.縱向列印張數.Text = "1"
        End If
    End Sub

    Private Sub 縱向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.TextChanged

    End Sub
    Private Sub 橫向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.Enter
        Me.橫向列印張數.SelectAll()
    End Sub

    Private Sub 橫向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.LostFocus
        ' Same whole-number rule as the vertical count, with a floor of 1.
        Me.橫向列印張數.Text = Format(CVal(Me.橫向列印張數.Text), "#,##0")
        If CVal(Me.橫向列印張數.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.橫向列印張數.Text = "1"
        End If
    End Sub

    Private Sub 橫向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.TextChanged

    End Sub
    Private Sub 紙張橫向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.Enter
        Me.紙張橫向間距.SelectAll()
    End Sub

    Private Sub 紙張橫向間距_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LocationChanged

    End Sub

    Private Sub 紙張橫向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LostFocus
        ' Spacing below 1 is replaced by "1", so "0.5" is not kept.
        Me.紙張橫向間距.Text = Format(CVal(Me.紙張橫向間距.Text), "#,##0.0")
        If CVal(Me.紙張橫向間距.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.紙張橫向間距.Text = "1"
        End If
    End Sub

    Private Sub 紙張橫向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.TextChanged

    End Sub
    Private Sub 紙張縱向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.Enter
        Me.紙張縱向間距.SelectAll()
    End Sub

    Private Sub 紙張縱向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.LostFocus
        ' Same rule as the horizontal spacing: one decimal, and anything below 1 becomes "1".
        Me.紙張縱向間距.Text = Format(CVal(Me.紙張縱向間距.Text), "#,##0.0")
        If CVal(Me.紙張縱向間距.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.紙張縱向間距.Text = "1"
        End If
    End Sub

    Private Sub 紙張縱向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.TextChanged

    End Sub
    Private Sub 郵遞區號X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.Enter
        Me.郵遞區號X位置.SelectAll()
    End Sub

    Private Sub 郵遞區號X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.LostFocus
        ' The position fields share this rule: one decimal, and any value below 1, including 0,
        ' becomes "1".
        Me.郵遞區號X位置.Text = Format(CVal(Me.郵遞區號X位置.Text), "#,##0.0")
        If CVal(Me.郵遞區號X位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.郵遞區號X位置.Text = "1"
        End If
    End Sub

    Private Sub 郵遞區號X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.TextChanged

    End Sub
    Private Sub 郵遞區號Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.Enter
        Me.郵遞區號Y位置.SelectAll()
    End Sub

    Private Sub 郵遞區號Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.LostFocus
        ' Same one-decimal rule with a floor of 1.
        Me.郵遞區號Y位置.Text = Format(CVal(Me.郵遞區號Y位置.Text), "#,##0.0")
        If CVal(Me.郵遞區號Y位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.郵遞區號Y位置.Text = "1"
        End If
    End Sub

    Private Sub 郵遞區號Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.TextChanged

    End Sub
    Private Sub 記錄名稱X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.Enter
        Me.記錄名稱X位置.SelectAll()
    End Sub

    Private Sub 記錄名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.LostFocus
        ' Same one-decimal rule with a floor of 1.
        Me.記錄名稱X位置.Text = Format(CVal(Me.記錄名稱X位置.Text), "#,##0.0")
        If CVal(Me.記錄名稱X位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.記錄名稱X位置.Text = "1"
        End If
    End Sub

    Private Sub 記錄名稱X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.TextChanged

    End Sub
    Private Sub 記錄名稱Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.Enter
        Me.記錄名稱Y位置.SelectAll()
    End Sub

    Private Sub 記錄名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.LostFocus
        ' Same one-decimal rule with a floor of 1.
        Me.記錄名稱Y位置.Text = Format(CVal(Me.記錄名稱Y位置.Text), "#,##0.0")
        If CVal(Me.記錄名稱Y位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.記錄名稱Y位置.Text = "1"
        End If
    End Sub

    Private Sub 記錄名稱Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.TextChanged

    End Sub
    Private Sub 聯絡地址X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.Enter
        Me.聯絡地址X位置.SelectAll()
    End Sub

    Private Sub 聯絡地址X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.LostFocus
        ' Same one-decimal rule with a floor of 1.
        Me.聯絡地址X位置.Text = Format(CVal(Me.聯絡地址X位置.Text), "#,##0.0")
        If CVal(Me.聯絡地址X位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.聯絡地址X位置.Text = "1"
        End If
    End Sub

    Private Sub 聯絡地址X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.TextChanged

    End Sub
    Private Sub 聯絡地址Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.Enter
        Me.聯絡地址Y位置.SelectAll()
    End Sub

    Private Sub 聯絡地址Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.LostFocus
        ' Same one-decimal rule with a floor of 1.
        Me.聯絡地址Y位置.Text = Format(CVal(Me.聯絡地址Y位置.Text), "#,##0.0")
        If CVal(Me.聯絡地址Y位置.Text) < 1 Then

            '若沒有設定時，自動設定為1!!
            Me.聯絡地址Y位置.Text = "1"
        End If
    End Sub

    Private Sub 聯絡地址Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.TextChanged

    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        ' Closing raises FormClosed, which clears the recorded rows.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The add form is shown modally, so this handler waits until it closes.
    ''' </summary>
    Private Sub 資料新增_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料新增.Click
        標籤設定_標籤列印位置新增.ShowDialog()
    End Sub


    ''' <summary>
    ''' Any click in the grid loads and previews the row that is now current.
    ''' </summary>
    Private Sub 資料顯示_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellClick
        讀取資料設定()
    End Sub
    ''' <summary>
    ''' Reads the PAPER_SET record for the current grid row into the fields and then redraws the
    ''' preview. The preview is drawn even when no record is found, using whatever the fields
    ''' already hold.
    ''' </summary>
    Public Sub 讀取資料設定()
        Dim MAKE_NO As Double
        Dim Reader As OleDbDataReader
        Dim qry As OleDb.OleDbCommand
        If 資料顯示.Rows.Count = 0 Then Exit Sub '空的，中斷!!
        '讀取資料庫中的資料
        MAKE_NO = CVal(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("序").Value)

        ' OleDb binds ? placeholders by position, so the "@MAKE_NO" name only labels the single
        ' value.
        SQL = "SELECT * FROM PAPER_SET WHERE MAKE_NO = ?"
        qry = New OleDbCommand(SQL, DataDB)
        qry.Parameters.AddWithValue("@MAKE_NO", MAKE_NO)
        Reader = qry.ExecuteReader
        ' The two record-number boxes are set from a nonzero test, and the other three take the
        ' stored value directly as a CheckState. Changing either record-number box raises
        ' CheckedChanged, which draws an extra preview before the font sizes below are loaded. The
        ' call to 預覽列印 at the end redraws with the complete data.
        If Reader.Read Then
            紙張上邊界.Text = Format(Reader("TOP_BORDER"), "##0.0")
            紙張左邊界.Text = Format(Reader("LEFT_BORDER"), "##0.0")
            橫向列印張數.Text = Reader("CRABWISE_COUNT")
            縱向列印張數.Text = Reader("VERTICAL_COUNT")
            紙張橫向間距.Text = Format(Reader("CRABWISE_RANGE"), "##0.0")
            紙張縱向間距.Text = Format(Reader("VERTICAL_RANGE"), "##0.0")
            郵遞區號X位置.Text = Format(Reader("POSTAL_NUMBER_X"), "##0.0")
            郵遞區號Y位置.Text = Format(Reader("POSTAL_NUMBER_Y"), "##0.0")
            記錄名稱X位置.Text = Format(Reader("DATA_NAME_X"), "##0.0")
            記錄名稱Y位置.Text = Format(Reader("DATA_NAME_Y"), "##0.0")
            公司名稱X位置.Text = Format(Reader("COMPANY_NUMBER_X"), "##0.0")
            公司名稱Y位置.Text = Format(Reader("COMPANY_NUMBER_Y"), "##0.0")
            聯絡地址X位置.Text = Format(Reader("DATA_ADDRESS_X"), "##0.0")
            聯絡地址Y位置.Text = Format(Reader("DATA_ADDRESS_Y"), "##0.0")
            列印記錄編號記錄名稱前方.Checked = CVal(Reader("PRINT_ADDRESS_B")) <> 0
            列印記錄編號記錄名稱後方.Checked = CVal(Reader("PRINT_ADDRESS_A")) <> 0
            列印郵遞區號.CheckState = CVal(Reader("PRINT_POSTAL"))
            列印記錄名稱.CheckState = CVal(Reader("PRINT_DATA_NAME"))
            列印聯絡地址.CheckState = CVal(Reader("PRINT_ADDRESS"))

            郵遞區號文字大小.Text = CVal(Reader("POSTAL_FONT_SIZE"))
            記錄名稱文字大小.Text = CVal(Reader("NAME_FONT_SIZE"))
            聯絡地址文字大小.Text = CVal(Reader("ADDRESS_FONT_SIZE"))
            公司名稱文字大小.Text = CVal(Reader("COMPANY_FONT_SIZE"))
            ' The reader is closed on both branches before 預覽列印 runs, which uses the same
            ' connection only through shared state.
            Reader.Close()
        Else
            Reader.Close()
        End If
        '重新顯示
        預覽列印()
    End Sub

    Private Sub 資料顯示_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellContentClick

    End Sub

    Private Sub 內背景框_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles 內背景框.Paint

    End Sub
    ''' <summary>
    ''' Records and renders one sheet of label outlines with placeholder texts. 標籤X labels per row
    ''' by 標籤Y rows are laid out, and spacing and margins are multiplied by 公釐 to get drawing units.
    ''' On Error Resume Next skips any failing step, so bad field text leaves gaps instead of
    ''' stopping the preview. The method resets the command grids through InitPage, so every earlier
    ''' recorded command is discarded.
    ''' </summary>
    Public Sub 預覽列印()
        On Error Resume Next

        '變數宣告
        Dim 番號記錄 As String = ""
        Dim 番號記錄後 As String = ""

        Dim 公差_X As Integer
        Dim 公差_Y As Integer

        Dim 起點_X As Integer
        Dim 起點_Y As Integer

        Dim 直行 As Integer

        Dim 計數器_直行 As Integer
        Dim 計數器_橫列 As Integer

        '設定範圍
        Dim 標籤X As Integer
        Dim 標籤Y As Integer

        Dim 標籤間隔X As Integer
        Dim 標籤間隔Y As Integer

        '設定資料
        標籤X = CVal(Me.橫向列印張數.Text)
        標籤Y = CVal(Me.縱向列印張數.Text)
        標籤間隔X = CVal(Me.紙張橫向間距.Text) * 公釐
        標籤間隔Y = CVal(Me.紙張縱向間距.Text) * 公釐

        公差_X = CVal(Me.紙張左邊界.Text) * 公釐
        公差_Y = CVal(Me.紙張上邊界.Text) * 公釐

        起點_X = 0
        起點_Y = 0
        計數器_橫列 = 0
        計數器_直行 = 0

        Me.InitPage()
        ' A rate of 1 and type "1" make RefDocument draw the coordinates unscaled on an unswapped
        ' page.
        Me.換算率.Text = "1"
        Me.PaperType.Text = "1"

        ' The loop runs once per label. 計數器_橫列 counts columns and 計數器_直行 counts rows. Example:
        ' with 2 columns and 3 rows, labels 0 to 5 get columns 0,1,0,1,0,1 and rows 0,0,1,1,2,2.
        For 直行 = 0 To (標籤X * 標籤Y) - 1
            起點_X = 計數器_橫列 * 標籤間隔X
            起點_Y = 計數器_直行 * 標籤間隔Y
            ' Each outline is exactly one spacing wide and high, starting at its label origin, so
            ' neighbouring labels share their edges.
            Me.LineP((公差_X) + 起點_X, (公差_Y) + 起點_Y, (公差_X) + 起點_X + 標籤間隔X, (公差_Y) + 起點_Y + 標籤間隔Y, 0, "B")

            ' SetFont comes before each PrintP because PrintP copies the most recent font into its
            ' row.
            Me.SetFont("標楷體", CVal(郵遞區號文字大小.Text))

            If 列印郵遞區號.Checked = True Then
                ' Each text position is margin plus the field offset times 公釐 plus the label's
                ' origin.
                Me.PrintP(公差_X + (CVal(郵遞區號X位置.Text) * 公釐) + 起點_X, 公差_Y + (CVal(郵遞區號Y位置.Text) * 公釐) + 起點_Y, "郵遞區號")
            End If
            Me.SetFont("標楷體", CVal(聯絡地址文字大小.Text))
            If 列印聯絡地址.Checked = True Then
                Me.PrintP(公差_X + (CVal(聯絡地址X位置.Text) * 公釐) + 起點_X, 公差_Y + (CVal(聯絡地址Y位置.Text) * 公釐) + 起點_Y, "聯絡地址")
            End If
            ' The company name below has its own SetFont. It is drawn only when 列印記錄名稱 is
            ' checked.
            Me.SetFont("標楷體", CVal(記錄名稱文字大小.Text))
            If 列印記錄名稱.Checked = True Then
                ' The record-number placeholder can go before the name, after it, or both.
                ' Example: both checked gives "(記錄編號)記錄名稱(記錄編號) 鈞啟".
                If 列印記錄編號記錄名稱前方.Checked Then
                    番號記錄 = "(記錄編號)"
                Else
                    番號記錄 = ""
                End If
                If 列印記錄編號記錄名稱後方.Checked Then
                    番號記錄後 = "(記錄編號)"
                Else
                    番號記錄後 = ""
                End If

                Me.PrintP(公差_X + (CVal(記錄名稱X位置.Text) * 公釐) + 起點_X, 公差_Y + (CVal(記錄名稱Y位置.Text) * 公釐) + 起點_Y, Trim(番號記錄) & "記錄名稱" & Trim(番號記錄後) & " 鈞啟")
                Me.SetFont("標楷體", CVal(公司名稱文字大小.Text))
                Me.PrintP(公差_X + (CVal(公司名稱X位置.Text) * 公釐) + 起點_X, 公差_Y + (CVal(公司名稱Y位置.Text) * 公釐) + 起點_Y, "公司名稱")
            End If
            計數器_橫列 = 計數器_橫列 + 1
            ' After the last column the column counter wraps to 0 and the next row starts.
            If 計數器_橫列 >= 標籤X Then
                計數器_橫列 = 0
                計數器_直行 = 計數器_直行 + 1
                ' The loop runs exactly 標籤X × 標籤Y times, so this reset happens only on the final
                ' label, and no second page is ever started.
                If 計數器_直行 >= 標籤Y Then
                    計數器_橫列 = 0
                    計數器_直行 = 0

                End If
            End If
        Next
        ' Every command was recorded as page 1, so rendering page 1 shows them all.
        RefDocument(1)
    End Sub
    Private Sub 資料刪除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料刪除.Click
        ' Deletes the current grid row's format after a Yes/No confirmation, then removes the grid
        ' row and loads whichever row becomes current. When the last row goes, the fields keep the
        ' deleted format's values.
        Dim MAKE_NO As Double
        Dim Result As MsgBoxStyle = MsgBoxStyle.YesNo
        Dim Qry As OleDbCommand
        Dim PAPER_NAME As String
        If 資料顯示.Rows.Count = 0 Then
            MsgBox("沒有資料可供刪除", vbInformation) : Exit Sub
        Else
            MAKE_NO = CVal(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("序").Value)
            PAPER_NAME = Trim(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("格式名稱").Value)
            Result = MsgBox("您是否確定要刪除 " & Trim(PAPER_NAME) & " 此筆標籤格式設定資料?", vbYesNo)
            If Result = vbYes Then
                SQL = "DELETE FROM PAPER_SET WHERE MAKE_NO = ?"
                Qry = New OleDbCommand(SQL, DataDB)
                Qry.Parameters.AddWithValue("@MAKE_NO", MAKE_NO)
                ' The record is removed by MAKE_NO, so all rows sharing that number are deleted.
                Qry.ExecuteNonQuery()
                資料顯示.Rows.RemoveAt(資料顯示.CurrentCell.RowIndex)
                If 資料顯示.Rows.Count > 0 Then
                    讀取資料設定()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the current row's record into the edit form's fields and shows that form modally. If
    ''' no record matches, nothing is shown.
    ''' </summary>
    Private Sub 資料修改_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料修改.Click
        Dim Qry As OleDbCommand
        Dim Reader As OleDbDataReader
        Dim MAKE_NO As Double
        If 資料顯示.Rows.Count = 0 Then MsgBox("沒有資料可供修改", vbInformation) : Exit Sub
        MAKE_NO = CVal(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("序").Value)

        SQL = "SELECT * FROM PAPER_SET WHERE MAKE_NO = ?"
        Qry = New OleDbCommand(SQL, DataDB)
        Qry.Parameters.AddWithValue("@MAKE_NO", MAKE_NO)
        Reader = Qry.ExecuteReader
        ' The record-number boxes take the stored values directly as CheckState here, while 讀取資料設定
        ' uses a nonzero test for them.
        If Reader.Read Then
            標籤設定_標籤列印位置修改.MAKE_NO.Text = Reader("MAKE_NO")
            標籤設定_標籤列印位置修改.紙張格式名稱.Text = Trim(Reader("PAPER_NAME"))
            標籤設定_標籤列印位置修改.紙張上邊界.Text = Format(Reader("TOP_BORDER"), "##0.0")
            標籤設定_標籤列印位置修改.紙張左邊界.Text = Format(Reader("LEFT_BORDER"), "##0.0")
            標籤設定_標籤列印位置修改.橫向列印張數.Text = Reader("CRABWISE_COUNT")
            標籤設定_標籤列印位置修改.縱向列印張數.Text = Reader("VERTICAL_COUNT")
            標籤設定_標籤列印位置修改.紙張橫向間距.Text = Format(Reader("CRABWISE_RANGE"), "##0.0")
            標籤設定_標籤列印位置修改.紙張縱向間距.Text = Format(Reader("VERTICAL_RANGE"), "##0.0")
            標籤設定_標籤列印位置修改.郵遞區號X位置.Text = Format(Reader("POSTAL_NUMBER_X"), "##0.0")
            標籤設定_標籤列印位置修改.郵遞區號Y位置.Text = Format(Reader("POSTAL_NUMBER_Y"), "##0.0")
            標籤設定_標籤列印位置修改.記錄名稱X位置.Text = Format(Reader("DATA_NAME_X"), "##0.0")
            標籤設定_標籤列印位置修改.記錄名稱Y位置.Text = Format(Reader("DATA_NAME_Y"), "##0.0")
            標籤設定_標籤列印位置修改.公司名稱X位置.Text = Format(Reader("COMPANY_NUMBER_X"), "##0.0")
            標籤設定_標籤列印位置修改.公司名稱Y位置.Text = Format(Reader("COMPANY_NUMBER_Y"), "##0.0")
            標籤設定_標籤列印位置修改.聯絡地址X位置.Text = Format(Reader("DATA_ADDRESS_X"), "##0.0")
            標籤設定_標籤列印位置修改.聯絡地址Y位置.Text = Format(Reader("DATA_ADDRESS_Y"), "##0.0")
            標籤設定_標籤列印位置修改.列印記錄編號記錄名稱前方.CheckState = Reader("PRINT_ADDRESS_B")
            標籤設定_標籤列印位置修改.列印記錄編號記錄名稱後方.CheckState = Reader("PRINT_ADDRESS_A")
            標籤設定_標籤列印位置修改.列印郵遞區號.CheckState = CVal(Reader("PRINT_POSTAL"))
            標籤設定_標籤列印位置修改.列印記錄名稱.CheckState = CVal(Reader("PRINT_DATA_NAME"))
            標籤設定_標籤列印位置修改.列印聯絡地址.CheckState = CVal(Reader("PRINT_ADDRESS"))
            標籤設定_標籤列印位置修改.字體大小.Items.Clear()
            標籤設定_標籤列印位置修改.字體大小.Items.Add("9")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("10")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("11")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("12")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("13")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("14")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("15")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("16")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("17")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("18")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("19")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("20")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("21")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("22")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("23")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("24")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("25")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("26")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("27")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("28")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("29")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("30")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("31")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("32")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("33")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("34")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("35")
            標籤設定_標籤列印位置修改.字體大小.Items.Add("36")
            標籤設定_標籤列印位置修改.字體大小.Text = CVal(Reader("POSTAL_FONT_SIZE"))

            ' The reader is closed before the dialog opens, so the edit form can use the
            ' connection.
            Reader.Close()
            標籤設定_標籤列印位置修改.ShowDialog()
        Else
            Reader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Toggling either record-number box redraws the preview. Both handlers also fire when 讀取資料設定
    ''' changes these boxes.
    ''' </summary>
    Private Sub 列印記錄編號記錄名稱前方_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列印記錄編號記錄名稱前方.CheckedChanged
        預覽列印()
    End Sub

    Private Sub 列印記錄編號記錄名稱後方_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 列印記錄編號記錄名稱後方.CheckedChanged
        預覽列印()
    End Sub

End Class
