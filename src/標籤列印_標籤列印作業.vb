' Prints address labels. On load the form lists the installed printers and the label layouts
' stored in PAPER_SET. Choosing a layout fills the margin, spacing, position, font-size and option
' fields, and offers the starting label positions of one sheet. The preview button reloads the
' layout, queries CUSTOMS for the chosen record range into the grid, then walks the grid row by
' row, drawing each record into the next label cell through PrintShow and starting new pages as
' cells run out. The column and row counters carry the placement from the skip loop into the print
' loop, so the start position is applied before the first record is drawn.
Imports System.Data.OleDb
Imports System.Drawing.Printing

''' <summary>
''' Most state lives in the form's controls: the layout fields are both what the user sees and what
''' the preview reads, and 讀取資料設定 refills them from the stored layout.
''' </summary>
Public Class 標籤列印_標籤列印作業

    ' 印表機初始化 記錄印表機是否已經初始化如果已經初始化則不須再設定
    Dim 印表機初始化 As Boolean
    ' 頁數設定 記錄總頁面數 
    Dim PageCount As Integer
    ' 列印時記錄列印索引
    Dim RowIndex As Double
    '目前頁數 記錄目前頁數
    Dim 目前頁數 As Integer
    ' 起始列印頁數 終止列印頁數
    Public 起始列印頁數 As Integer
    Public 終止列印頁數 As Integer
    Public 目前列印頁數 As Integer

    ''' <summary>
    ''' On Error Resume Next lets the range boxes be cleared and focus be moved without any error
    ''' leaving this handler.
    ''' </summary>
    Private Sub 標籤列印_標籤列印作業_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' 功能，清除查詢框與代號
        On Error Resume Next    ' 錯誤時繼續執行下一步
        記錄編號起.Text = ""
        記錄編號止.Text = ""
        標籤名稱.Focus()

    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab keystroke, so focus moves to the next control in tab order and
    ''' the user can step through the inputs with Enter.
    ''' </summary>
    Private Sub 標籤列印_標籤列印作業_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' 功能：輸入完成按下 Enter 鍵至下一輸入欄
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Builds the printer list, then the two parallel layout lists, then the grid columns, in that
    ''' order; when PAPER_SET has no rows it warns and closes before the grid is set up.
    ''' </summary>
    Private Sub 標籤列印_標籤列印作業_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 功能 載入標籤格式設定, 客戶資料

        Dim CurrentPrinter As String
        Dim PrinterCommand As OleDbCommand
        Dim DataReader As OleDbDataReader

        ' The printer already set on 資料列印 is the match target whenever 選擇印表機 is blank.
        CurrentPrinter = 資料列印.PrinterSettings.PrinterName
        印表機初始化 = False

        ' 設定印表機
        Dim SelectIndex As Integer
        ' Index 0 stays selected when no installed printer matches.
        SelectIndex = 0

        ' 印表機初始化 is False while this list is being filled and becomes True only after the
        ' selection is made.
        For Cnt = 0 To (Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1)

            印表機.Items.Add(Drawing.Printing.PrinterSettings.InstalledPrinters(Cnt))
            ' A non-blank 選擇印表機 takes priority over the current printer; both sides go through
            ' RepString before comparing, and if several printers match, the last one wins because
            ' SelectIndex is overwritten each time.
            If RepString(選擇印表機) = "" Then
                If RepString(CurrentPrinter) = RepString(Drawing.Printing.PrinterSettings.InstalledPrinters(Cnt)) Then
                    SelectIndex = 印表機.Items.Count - 1
                End If
            Else
                If RepString(選擇印表機) = RepString(Drawing.Printing.PrinterSettings.InstalledPrinters(Cnt)) Then
                    SelectIndex = 印表機.Items.Count - 1
                End If
            End If

        Next

        ' 設定選擇印表機檔號
        印表機.SelectedIndex = SelectIndex
        印表機初始化 = True

        ' 已經使用中的標籤
        標籤名稱.Items.Clear()
        標籤代號.Items.Clear()

        ' 載入標籤格式設定
        SQL = "SELECT * FROM PAPER_SET ORDER BY MAKE_NO"
        PrinterCommand = New OleDbCommand(SQL, DataDB)
        DataReader = PrinterCommand.ExecuteReader

        ' 標籤名稱 and 標籤代號 get one item per row in the same order, so item i of each describes the
        ' same layout; 標籤名稱_SelectedIndexChanged depends on that pairing.
        Do While DataReader.Read()
            標籤名稱.Items.Add(Trim(DataReader("PAPER_NAME")))
            標籤代號.Items.Add(Format(DataReader("MAKE_NO"), "##0"))
        Loop

        ' 關閉讀取標籤格式設定
        DataReader.Close()

        ' Selecting index 0 of the freshly cleared list raises SelectedIndexChanged, which loads
        ' the first layout and fills 開始張數.
        If 標籤名稱.Items.Count > 0 Then
            標籤名稱.SelectedIndex = 0
        Else
            MsgBox("您尚未設定標籤列印格式，請您先設定好標籤列印格式後再使用本功能!")
            Me.Close()
            ' Exit Sub keeps the grid setup below from running once Close has been requested.
            Exit Sub
        End If

        資料顯示.Rows.Clear()
        資料顯示.Columns.Clear()
        資料顯示.Columns.Add("記錄編號", "記錄編號")
        資料顯示.Columns.Add("記錄名稱", "記錄名稱")
        資料顯示.Columns.Add("公司名稱", "公司名稱")
        資料顯示.Columns.Add("郵遞區號", "郵遞區號")
        資料顯示.Columns.Add("聯絡地址", "聯絡地址")
        資料顯示.Columns.Add("備註說明", "備註說明")


    End Sub

    Private Sub 紙張上邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.Enter
        紙張上邊界.SelectAll()
    End Sub

    ''' <summary>
    ''' On leaving, the text is rebuilt with the "#,##0" format, which gives a whole number with
    ''' thousands separators, and any value below 1 becomes "1"; e.g. "0" formats to "0" and is then
    ''' replaced by "1".
    ''' </summary>
    Private Sub 紙張上邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.LostFocus
        ' 功能：在物件的值改變時對整理數字
        ' 目前設定尚未寫入清單中
        紙張上邊界.Text = Format(CVal(紙張上邊界.Text), "#,##0")
        If CVal(紙張上邊界.Text) < 1 Then
            紙張上邊界.Text = "1"
        End If

    End Sub

    Private Sub 紙張上邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.TextChanged

    End Sub

    Private Sub 紙張左邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.Enter
        紙張左邊界.SelectAll()
    End Sub

    ''' <summary>
    ''' Same normalization as the top margin: a whole number of at least 1.
    ''' </summary>
    Private Sub 紙張左邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.LostFocus
        ' 功能：在物件的值改變時對整理數字
        ' 目前設定尚未寫入清單中
        紙張左邊界.Text = Format(CVal(紙張左邊界.Text), "#,##0")
        If CVal(紙張左邊界.Text) < 1 Then
            紙張左邊界.Text = "1"
        End If
    End Sub

    Private Sub 紙張左邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.TextChanged

    End Sub

    Private Sub 縱向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.Enter
        縱向列印張數.SelectAll()
    End Sub

    ''' <summary>
    ''' The row count drives the preview's page wrap; with a value of 1, every completed row of
    ''' labels ends the page.
    ''' </summary>
    Private Sub 縱向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.LostFocus
        ' 功能：在物件的值改變時對整理數字
        ' 目前設定尚未寫入清單中
        縱向列印張數.Text = Format(CVal(縱向列印張數.Text), "#,##0")
        If CVal(縱向列印張數.Text) < 1 Then
            縱向列印張數.Text = "1"
        End If
    End Sub

    Private Sub 縱向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.TextChanged

    End Sub

    Private Sub 橫向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.Enter
        橫向列印張數.SelectAll()
    End Sub

    ''' <summary>
    ''' The column count drives the row wrap in the preview; with a value of 1, each label completes
    ''' a row, so the row counter advances on every label.
    ''' </summary>
    Private Sub 橫向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.LostFocus
        ' 功能：在物件的值改變時對整理數字
        ' 目前設定尚未寫入清單中
        橫向列印張數.Text = Format(CVal(橫向列印張數.Text), "#,##0")
        If CVal(橫向列印張數.Text) < 1 Then
            橫向列印張數.Text = "1"
        End If
    End Sub

    Private Sub 橫向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.TextChanged

    End Sub

    Private Sub 紙張橫向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.Enter
        紙張橫向間距.SelectAll()
    End Sub

    Private Sub 紙張橫向間距_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LocationChanged

    End Sub

    ''' <summary>
    ''' The horizontal spacing is both the step between label columns and the width of the optional
    ''' box drawn around each label.
    ''' </summary>
    Private Sub 紙張橫向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LostFocus
        ' 功能：在物件的值改變時對整理數字
        ' 目前設定尚未寫入清單中
        紙張橫向間距.Text = Format(CVal(紙張橫向間距.Text), "#,##0")
        If CVal(紙張橫向間距.Text) < 1 Then
            紙張橫向間距.Text = "1"
        End If
    End Sub

    Private Sub 紙張橫向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.TextChanged

    End Sub

    Private Sub 紙張縱向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.Enter
        紙張縱向間距.SelectAll()
    End Sub

    ''' <summary>
    ''' The vertical spacing is both the step between label rows and the height of the optional box
    ''' around each label.
    ''' </summary>
    Private Sub 紙張縱向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.LostFocus
        ' 功能：在物件的值改變時對整理數字
        紙張縱向間距.Text = Format(CVal(紙張縱向間距.Text), "#,##0")
        If CVal(紙張縱向間距.Text) < 1 Then
            紙張縱向間距.Text = "1"
        End If
    End Sub

    Private Sub 紙張縱向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.TextChanged

    End Sub

    Private Sub 郵遞區號X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.Enter
        郵遞區號X位置.SelectAll()
    End Sub

    ''' <summary>
    ''' Position fields are offsets inside one label cell; the preview adds them to the border and
    ''' to the cell's own offset after scaling by 公釐.
    ''' </summary>
    Private Sub 郵遞區號X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        郵遞區號X位置.Text = Format(CVal(郵遞區號X位置.Text), "#,##0")
        If CVal(郵遞區號X位置.Text) < 1 Then
            郵遞區號X位置.Text = "1"
        End If

    End Sub

    Private Sub 郵遞區號X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.TextChanged

    End Sub

    Private Sub 郵遞區號Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.Enter
        郵遞區號Y位置.SelectAll()
    End Sub

    Private Sub 郵遞區號Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        郵遞區號Y位置.Text = Format(CVal(郵遞區號Y位置.Text), "#,##0")
        If CVal(郵遞區號Y位置.Text) < 1 Then
            郵遞區號Y位置.Text = "1"
        End If
    End Sub

    Private Sub 郵遞區號Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.TextChanged

    End Sub

    Private Sub 記錄名稱X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.Enter
        記錄名稱X位置.SelectAll()
    End Sub

    Private Sub 記錄名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        記錄名稱X位置.Text = Format(CVal(記錄名稱X位置.Text), "#,##0")
        If CVal(記錄名稱X位置.Text) < 1 Then
            記錄名稱X位置.Text = "1"
        End If
    End Sub

    Private Sub 記錄名稱X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.TextChanged

    End Sub

    Private Sub 記錄名稱Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.Enter
        記錄名稱Y位置.SelectAll()
    End Sub

    Private Sub 記錄名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        記錄名稱Y位置.Text = Format(CVal(記錄名稱Y位置.Text), "#,##0")
        If CVal(記錄名稱Y位置.Text) < 1 Then
            記錄名稱Y位置.Text = "1"
        End If
    End Sub

    Private Sub 記錄名稱Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.TextChanged

    End Sub

    Private Sub 聯絡地址X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.Enter
        聯絡地址X位置.SelectAll()
    End Sub

    Private Sub 聯絡地址X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        聯絡地址X位置.Text = Format(CVal(聯絡地址X位置.Text), "#,##0")
        If CVal(聯絡地址X位置.Text) < 1 Then
            聯絡地址X位置.Text = "1"
        End If
    End Sub

    Private Sub 聯絡地址X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.TextChanged

    End Sub

    Private Sub 聯絡地址Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.Enter
        聯絡地址Y位置.SelectAll()
    End Sub

    Private Sub 聯絡地址Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.LostFocus
        ' 功能：在物件的值改變時對整理數字
        聯絡地址Y位置.Text = Format(CVal(聯絡地址Y位置.Text), "#,##0")
        If CVal(聯絡地址Y位置.Text) < 1 Then
            聯絡地址Y位置.Text = "1"
        End If
    End Sub

    Private Sub 聯絡地址Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.TextChanged

    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        ' 功能：離開標籤列印作業功能
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the layout of the currently selected 標籤代號; nothing about the clicked cell is used.
    ''' </summary>
    Private Sub 資料顯示_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        讀取資料設定()

    End Sub

    ''' <summary>
    ''' Copies one PAPER_SET row, matched on the numeric value of 標籤代號, into the layout controls;
    ''' when no row matches, the controls keep their current values. It runs on layout selection and
    ''' again at the start of each preview, so values typed into the fields are replaced by the
    ''' stored layout before printing.
    ''' </summary>
    Public Sub 讀取資料設定()
        ' 功能：讀取標籤設定檔
        Dim 標籤號 As Double
        標籤號 = CVal(標籤代號.Text)

        ' 載入標籤格式設定
        SQL = "SELECT * FROM PAPER_SET WHERE MAKE_NO = " + Str(標籤號)
        ' Str gives a positive number a leading space, e.g. 3 becomes " 3", which still yields a
        ' valid "MAKE_NO =  3" condition.
        Dim DataCommand As New OleDbCommand(SQL, DataDB)
        Dim DataReader As OleDbDataReader
        DataReader = DataCommand.ExecuteReader

        ' The option flags go through CVal into CheckState, where 0 is unchecked and 1 is checked.
        ' The reader is closed in both branches, because an open reader would block the next
        ' command on DataDB.
        If DataReader.Read() = True Then
            ' 顯示選擇標籤的設定
            紙張上邊界.Text = DataReader("TOP_BORDER")    ' 紙張上邊界
            紙張左邊界.Text = DataReader("LEFT_BORDER")     ' 紙張左邊界
            橫向列印張數.Text = DataReader("CRABWISE_COUNT")     ' 橫向列印張數
            縱向列印張數.Text = DataReader("VERTICAL_COUNT")     ' 縱向列印張數
            紙張橫向間距.Text = DataReader("CRABWISE_RANGE")   ' 紙張橫向間距
            紙張縱向間距.Text = DataReader("VERTICAL_RANGE")   ' 紙張縱向間距
            郵遞區號X位置.Text = DataReader("POSTAL_NUMBER_X")   ' 郵遞區號X位置
            郵遞區號Y位置.Text = DataReader("POSTAL_NUMBER_Y")   ' 郵遞區號Y位置
            記錄名稱X位置.Text = DataReader("DATA_NAME_X")     ' 記錄名稱X位置
            記錄名稱Y位置.Text = DataReader("DATA_NAME_Y")     ' 記錄名稱Y位置
            公司名稱X位置.Text = DataReader("COMPANY_NUMBER_X")   ' 公司名稱X位置
            公司名稱Y位置.Text = DataReader("COMPANY_NUMBER_Y")   ' 公司名稱Y位置

            聯絡地址X位置.Text = DataReader("DATA_ADDRESS_X")  ' 聯絡地址X位置
            聯絡地址Y位置.Text = DataReader("DATA_ADDRESS_Y")  ' 聯絡地址Y位置

            列印記錄編號記錄名稱前方.CheckState = CVal(DataReader("PRINT_ADDRESS_B"))    ' 列印記錄編號記錄名稱前方
            列印記錄編號記錄名稱後方.CheckState = CVal(DataReader("PRINT_ADDRESS_A"))    ' 列印記錄編號記錄名稱後方
            列印郵遞區號.CheckState = CVal(DataReader("PRINT_POSTAL"))     ' 列印郵遞區號
            列印記錄名稱.CheckState = CVal(DataReader("PRINT_DATA_NAME"))       ' 列印記錄名稱
            列印聯絡地址.CheckState = CVal(DataReader("PRINT_ADDRESS"))      ' 列印聯絡地址

            郵遞區號文字大小.Text = CVal(DataReader("POSTAL_FONT_SIZE"))
            記錄名稱文字大小.Text = CVal(DataReader("NAME_FONT_SIZE"))
            聯絡地址文字大小.Text = CVal(DataReader("ADDRESS_FONT_SIZE"))
            公司名稱文字大小.Text = CVal(DataReader("COMPANY_FONT_SIZE"))

            DataReader.Close()

        Else
            DataReader.Close()

        End If

    End Sub

    Private Sub 資料顯示_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub 內背景框_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    ''' <summary>
    ''' 標籤代號 is moved to the same index so that its Text is the MAKE_NO that 讀取資料設定 queries. The
    ''' start list then offers 1 up to columns × rows, e.g. 3 columns and 8 rows give 1 to 24.
    ''' </summary>
    Private Sub 標籤名稱_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標籤名稱.SelectedIndexChanged
        ' 功能：設定標籤代碼的索引值與選擇標籤名稱一致
        On Error Resume Next

        標籤代號.SelectedIndex = 標籤名稱.SelectedIndex

        讀取資料設定()

        Dim A As Double
        Dim B As String

        A = CVal(橫向列印張數.Text)
        B = CVal(縱向列印張數.Text)

        開始張數.Items.Clear()

        ' If either count is 0, the loop adds nothing and no start position gets selected below.
        For i = 1 To A * B
            開始張數.Items.Add(i)
        Next

        If 開始張數.Items.Count > 0 Then
            開始張數.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: reload the layout, scale the sizes, skip to the start position,
    ''' InitPage, fill the grid from CUSTOMS, then place each grid row and show the preview.
    ''' </summary>
    Private Sub 預覽列印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 預覽列印.Click
        ' 功能：列印顯示資料顯示裡的所有資料

        Dim sPostalCode, sWriteAddress, sWriteName, sCompanyName As String
        Dim MySplit As String
        Dim MySplitSub() As String

        MySplit = ""
        Dim PaperW, PaperH As Integer
        Dim LeftBorder, TopBorder As Integer
        Dim LeftRange, TopRange As Integer

        sWriteAddress = ""
        sWriteName = ""
        sPostalCode = ""

        資料顯示.Rows.Clear()

        '讀取標籤設定檔
        讀取資料設定()
        ' 取出紙張設定
        PaperW = CVal(橫向列印張數.Text)
        PaperH = CVal(縱向列印張數.Text)
        ' Each spacing and border is multiplied by 公釐 and stored in an Integer, so the product is
        ' rounded to a whole unit.
        LeftRange = CVal(紙張橫向間距.Text) * 公釐
        TopRange = CVal(紙張縱向間距.Text) * 公釐
        TopBorder = CVal(紙張上邊界.Text) * 公釐
        LeftBorder = CVal(紙張左邊界.Text) * 公釐


        ' 取出位置
        Dim RangeXTotal, RangeYTotal As Integer
        RangeXTotal = 0
        RangeYTotal = 0

        Dim PaperWCount, PaperHCount As Integer
        PaperWCount = 0
        PaperHCount = 0


        ' 空白處理
        Dim PrintCnt As Double
        ' Advances the column and row counters past labels already used on the sheet, without
        ' drawing, so the first record lands at 開始張數; e.g. with 3 columns and start 5, four steps
        ' leave column 1 and row 1 counted from 0, which is the second label of the second row.
        For PrintCnt = 1 To CVal(開始張數.Text) - 1
            ' 張數計算
            PaperWCount = PaperWCount + 1      '橫數增加已用
            If PaperWCount >= PaperW Then
                '列印完畢後轉入換頁
                PaperWCount = 0
                PaperHCount = PaperHCount + 1         '直數增加已用
                If PaperHCount >= PaperH Then
                    PaperWCount = 0             ' 清除已用
                    PaperHCount = 0
                    PrintShow.NewPageP()       ' 新增正面頁面

                End If
            End If
        Next

        PrintShow.InitPage()     ' 設定正面格線

        ' 設定資料顯示
        Dim Data As OleDbCommand
        Dim DataReader As OleDbDataReader

        If 依郵遞區後排序.Checked Then
            SQL = "SELECT CV_CLASS_NOTE,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS_ZIP,CV_ADDRESS,CV_NOTE FROM CUSTOMS WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CV_ID BETWEEN ? AND ? ORDER BY CV_ADDRESS_ZIP"
        Else
            SQL = "SELECT CV_CLASS_NOTE,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS_ZIP,CV_ADDRESS,CV_NOTE FROM CUSTOMS WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CV_ID BETWEEN ? AND ? ORDER BY CV_ID"
        End If

        Data = New OleDbCommand(SQL, DataDB)
        ' OleDb binds the ? markers by the order parameters are added, not by name, so these four
        ' calls must stay in the same order as the markers; BETWEEN includes both range ends.
        Data.Parameters.AddWithValue("@USER_ID", If(使用者代號, ""))
        Data.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
        Data.Parameters.AddWithValue("@CV_ID_FROM", 記錄編號起.Text)
        Data.Parameters.AddWithValue("@CV_ID_TO", 記錄編號止.Text)
        DataReader = Data.ExecuteReader
        '-------------------------------------------------------------------------------

        Do While DataReader.Read()
            資料顯示.Rows.Add()
            ' RowIndex addresses the row just appended at the end of the grid.
            RowIndex = 資料顯示.Rows.Count - 1

            資料顯示.Rows(RowIndex).Cells("記錄編號").Value = Trim(DataReader("CV_ID"))
            資料顯示.Rows(RowIndex).Cells("記錄名稱").Value = Trim(Big5ToUtf8(DataReader("CV_NAME")))
            資料顯示.Rows(RowIndex).Cells("公司名稱").Value = Trim(DataReader("COMPANY_NAME"))
            資料顯示.Rows(RowIndex).Cells("郵遞區號").Value = Trim(DataReader("CV_ADDRESS_ZIP"))
            資料顯示.Rows(RowIndex).Cells("聯絡地址").Value = Trim(DataReader("CV_ADDRESS"))
            資料顯示.Rows(RowIndex).Cells("備註說明").Value = Trim(DataReader("CV_NOTE"))

        Loop

        ' 關閉設定
        DataReader.Close()


        '-------------------------------------------------------------------------------
        ' 標準換算率
        PrintShow.換算率.Text = "1"
        PrintShow.PaperType.Text = "1"
        ' Each grid row fills the cell at column PaperWCount and row PaperHCount, whose corner is
        ' LeftBorder plus PaperWCount × LeftRange across and TopBorder plus PaperHCount × TopRange
        ' down; e.g. a border of 5, a spacing of 70 and column 2 give 5 + 140 = 145.
        For I = 0 To 資料顯示.Rows.Count - 1

            ' 判斷資料
            sPostalCode = Trim(資料顯示.Rows(I).Cells("郵遞區號").Value)
            sWriteAddress = Trim(資料顯示.Rows(I).Cells("聯絡地址").Value)
            sWriteName = Trim(資料顯示.Rows(I).Cells("記錄名稱").Value)

            ' 檢察編號控制放置記錄前方
            If 列印記錄編號記錄名稱前方.Checked Then
                ' Both number options may be checked, which puts the record number on both sides,
                ' e.g. A01 with Name becomes (A01)Name(A01).
                sWriteName = "(" + Trim(資料顯示.Rows(I).Cells("記錄編號").Value) + ")" + Trim(sWriteName)
            End If

            ' 檢察編號控制放置記錄後方
            If 列印記錄編號記錄名稱後方.Checked Then
                sWriteName = Trim(sWriteName) + "(" + Trim(資料顯示.Rows(I).Cells("記錄編號").Value) + ")"
            End If

            sCompanyName = Trim(資料顯示.Rows(I).Cells("公司名稱").Value)

            RangeXTotal = (PaperWCount * LeftRange)
            RangeYTotal = (PaperHCount * TopRange)

            ' 列印方格
            If 列印時加印方框.Checked Then
                ' The gray box spans exactly one horizontal and one vertical spacing, so boxes of
                ' neighbouring cells share their edges.
                PrintShow.LineP(LeftBorder + RangeXTotal, TopBorder + RangeYTotal, _
                                LeftBorder + RangeXTotal + LeftRange, TopBorder + RangeYTotal + TopRange, &HAAAAAA, "B")
            End If

            ' 列印郵遞區號
            PrintShow.SetFont("標楷體", CVal(郵遞區號文字大小.Text))

            ' The font is set before the check, so each field starts from its own SetFont call
            ' whichever fields are enabled.
            If 列印郵遞區號.Checked Then
                PrintShow.PrintP(LeftBorder + CVal(郵遞區號X位置.Text) * 公釐 + RangeXTotal, TopBorder + CVal(郵遞區號Y位置.Text) * 公釐 + RangeYTotal, Trim(sPostalCode))
            End If


            ' 列印地址 改為每行錄入為數個路段
            PrintShow.SetFont("標楷體", CVal(聯絡地址文字大小.Text))
            If 列印聯絡地址.Checked Then
                MySplit = sWriteAddress
                MySplitSub = Split(MySplit, "/")


                For MySplitCount = 0 To UBound(MySplitSub)
                    PrintShow.PrintP(LeftBorder + CVal(聯絡地址X位置.Text) * 公釐 + RangeXTotal, TopBorder + CVal(聯絡地址Y位置.Text) * 公釐 + RangeYTotal + (MySplitCount * 19), Trim(MySplitSub(MySplitCount)))
                Next


            End If

            ' 列印記錄名稱
            PrintShow.SetFont("標楷體", CVal(記錄名稱文字大小.Text))
            If 列印記錄名稱.Checked Then
                ' The courtesy suffix " 鈞啟" is added to every printed name, after any record
                ' number.
                PrintShow.PrintP(LeftBorder + CVal(記錄名稱X位置.Text) * 公釐 + RangeXTotal, TopBorder + CVal(記錄名稱Y位置.Text) * 公釐 + RangeYTotal, Trim(sWriteName) + " 鈞啟")
            End If

            ' 列印公司名稱
            PrintShow.SetFont("標楷體", CVal(公司名稱文字大小.Text))
            ' The company name has no on/off option and is printed for every record at 公司名稱X位置 and
            ' 公司名稱Y位置.
            PrintShow.PrintP(LeftBorder + CVal(公司名稱X位置.Text) * 公釐 + RangeXTotal, TopBorder + CVal(公司名稱Y位置.Text) * 公釐 + RangeYTotal, Trim(sCompanyName))
            '--------------範圍設定結束----------------------


            ' 張數計算
            PaperWCount = PaperWCount + 1      '橫數增加已用
            ' Moves on after each record: past the last column the row advances, and past the last
            ' row both counters return to 0 and, when another label follows, a new page is started.
            If PaperWCount >= PaperW Then
                '列印完畢後轉入換頁
                PaperWCount = 0
                PaperHCount = PaperHCount + 1         '直數增加已用
                If PaperHCount >= PaperH Then
                    PaperWCount = 0             ' 清除已用
                    PaperHCount = 0
                    If I < 資料顯示.Rows.Count - 1 Then PrintShow.NewPageP() ' 新增正面頁面
                End If
            End If

        Next
        ' 結束列印
        PrintShow.RefDocument(1)           ' 顯示出來
        ' RefDocument(1) runs once all labels are placed; ShowDialog then opens the preview
        ' modally, and this handler returns only after it closes.
        PrintShow.ShowDialog() ' 顯示預覽列印視窗

    End Sub

    Private Sub 標籤代號_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標籤代號.SelectedIndexChanged

    End Sub


    ''' <summary>
    ''' 客戶編號傳回 is read after the modal customer window closes; a blank value keeps the current start
    ''' number.
    ''' </summary>
    Private Sub 記錄編號起倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄編號起倒三角.Click


        視窗管理_客戶資料視窗.ShowDialog()

        If Trim(客戶編號傳回) <> "" Then
            記錄編號起.Text = Trim(客戶編號傳回)
        End If
        記錄編號起.Focus()

    End Sub

    ''' <summary>
    ''' Same lookup as for the range start, filling the end of the record range instead.
    ''' </summary>
    Private Sub 記錄編號止倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄編號止倒三角.Click

        視窗管理_客戶資料視窗.ShowDialog()

        If Trim(客戶編號傳回) <> "" Then
            記錄編號止.Text = Trim(客戶編號傳回)
        End If
        記錄編號止.Focus()
    End Sub
End Class
