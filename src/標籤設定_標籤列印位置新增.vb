''' <summary>
''' Dialog that collects a new label-sheet layout (margins, labels across and down, spacing, and X/Y
''' positions for the postal code, record name, address and company name) and saves it as one new
''' PAPER_SET row. Each numeric box normalizes itself on LostFocus by reformatting its text and
''' clamping it to a floor, so typed values are bounded once focus leaves the box. Saving takes the
''' next MAKE_NO after the current highest, inserts the row with fixed font settings, then runs a
''' second UPDATE for the font sizes keyed by that same MAKE_NO. Afterwards it asks the
''' 標籤設定_標籤列印位置設定 form to load that number before this dialog closes.
''' </summary>
Public Class 標籤設定_標籤列印位置新增

    ''' <summary>
    ''' Selecting the whole contents on entry lets a typed value replace the old one instead of
    ''' being added to it; the other boxes with an Enter handler repeat this pattern.
    ''' </summary>
    Private Sub 紙張上邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.Enter
        紙張上邊界.SelectAll()
    End Sub

    ''' <summary>
    ''' Reformats to one decimal place, then floors the value at zero: "-3" becomes "-3.0" and then
    ''' "0.0". Zero itself ends as "0.0", so a zero margin is allowed here, while the spacing and
    ''' position boxes below require at least 1.
    ''' </summary>
    Private Sub 紙張上邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.LostFocus
        紙張上邊界.Text = Format(CVal(紙張上邊界.Text), "#,##0.0")
        If CVal(紙張上邊界.Text) <= 0 Then 紙張上邊界.Text = "0.0"
    End Sub

    Private Sub 紙張上邊界_MarginChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.MarginChanged


    End Sub

    Private Sub 紙張上邊界_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles 紙張上邊界.MouseDown

    End Sub

    Private Sub 紙張上邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.TextChanged


    End Sub

    Private Sub 紙張左邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.Enter
        紙張左邊界.SelectAll()
    End Sub

    ''' <summary>
    ''' Same rule as the top margin: one decimal place, and anything at or below zero is shown as
    ''' "0.0".
    ''' </summary>
    Private Sub 紙張左邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.LostFocus
        紙張左邊界.Text = Format(CVal(紙張左邊界.Text), "#,##0.0")
        If CVal(紙張左邊界.Text) <= 0 Then 紙張左邊界.Text = "0.0"
    End Sub

    Private Sub 紙張左邊界_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.TextChanged

    End Sub

    Private Sub 橫向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.Enter
        橫向列印張數.SelectAll()
    End Sub

    ''' <summary>
    ''' Counts use a format with no decimals, so a fraction is rounded as it is shown, and anything
    ''' under 1 becomes "1": "2.6" shows as "3", and "0.4" shows as "0" and is then replaced with
    ''' "1".
    ''' </summary>
    Private Sub 橫向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.LostFocus
        橫向列印張數.Text = Format(CVal(橫向列印張數.Text), "#,##0")
        If CVal(橫向列印張數.Text) < 1 Then 橫向列印張數.Text = "1"
    End Sub

    Private Sub 橫向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.TextChanged

    End Sub

    Private Sub 縱向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.Enter
        縱向列印張數.SelectAll()
    End Sub

    ''' <summary>
    ''' Same rounding and the same minimum of one as the across count.
    ''' </summary>
    Private Sub 縱向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.LostFocus
        縱向列印張數.Text = Format(CVal(縱向列印張數.Text), "#,##0")
        If CVal(縱向列印張數.Text) < 1 Then 縱向列印張數.Text = "1"
    End Sub

    Private Sub 縱向列印張數_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.TextChanged

    End Sub

    Private Sub 紙張橫向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.Enter
        紙張橫向間距.SelectAll()
    End Sub

    ''' <summary>
    ''' Spacings keep one decimal and cannot drop below 1: "0.5" formats to "0.5", fails the check,
    ''' and is replaced with "1.0".
    ''' </summary>
    Private Sub 紙張橫向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LostFocus
        紙張橫向間距.Text = Format(CVal(紙張橫向間距.Text), "#,##0.0")
        If CVal(紙張橫向間距.Text) < 1 Then 紙張橫向間距.Text = "1.0"
    End Sub

    Private Sub 紙張橫向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.TextChanged

    End Sub

    Private Sub 紙張縱向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.Enter
        紙張縱向間距.SelectAll()
    End Sub

    Private Sub 紙張縱向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.LostFocus
        紙張縱向間距.Text = Format(CVal(紙張縱向間距.Text), "#,##0.0")
        If CVal(紙張縱向間距.Text) < 1 Then 紙張縱向間距.Text = "1.0"
    End Sub

    Private Sub 紙張縱向間距_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.TextChanged

    End Sub

    Private Sub 郵遞區號X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.Enter
        郵遞區號X位置.SelectAll()
    End Sub

    ''' <summary>
    ''' Every X/Y position box, here and below, uses the same one-decimal format with a floor of
    ''' "1.0".
    ''' </summary>
    Private Sub 郵遞區號X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.LostFocus
        郵遞區號X位置.Text = Format(CVal(郵遞區號X位置.Text), "#,##0.0")
        If CVal(郵遞區號X位置.Text) < 1 Then 郵遞區號X位置.Text = "1.0"
    End Sub

    Private Sub 郵遞區號X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.TextChanged

    End Sub

    Private Sub 郵遞區號Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.Enter
        郵遞區號Y位置.SelectAll()
    End Sub

    Private Sub 郵遞區號Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.LostFocus
        郵遞區號Y位置.Text = Format(CVal(郵遞區號Y位置.Text), "#,##0.0")
        If CVal(郵遞區號Y位置.Text) < 1 Then 郵遞區號Y位置.Text = "1.0"
    End Sub

    Private Sub 郵遞區號Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.TextChanged

    End Sub

    Private Sub 記錄名稱X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.Enter
        記錄名稱X位置.SelectAll()
    End Sub

    Private Sub 記錄名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.LostFocus
        記錄名稱X位置.Text = Format(CVal(記錄名稱X位置.Text), "#,##0.0")
        If CVal(記錄名稱X位置.Text) < 1 Then 記錄名稱X位置.Text = "1.0"
    End Sub

    Private Sub 記錄名稱X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.TextChanged

    End Sub

    Private Sub 記錄名稱Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.Enter
        記錄名稱Y位置.SelectAll()
    End Sub

    Private Sub 記錄名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.LostFocus
        記錄名稱Y位置.Text = Format(CVal(記錄名稱Y位置.Text), "#,##0.0")
        If CVal(記錄名稱Y位置.Text) < 1 Then 記錄名稱Y位置.Text = "1.0"
    End Sub

    Private Sub 記錄名稱Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.TextChanged

    End Sub

    Private Sub 聯絡地址X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.Enter
        聯絡地址X位置.SelectAll()
    End Sub

    Private Sub 聯絡地址X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.LostFocus
        聯絡地址X位置.Text = Format(CVal(聯絡地址X位置.Text), "#,##0.0")
        If CVal(聯絡地址X位置.Text) < 1 Then 聯絡地址X位置.Text = "1.0"
    End Sub

    Private Sub 聯絡地址X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.TextChanged

    End Sub

    Private Sub 聯絡地址Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.Enter
        聯絡地址Y位置.SelectAll()
    End Sub

    Private Sub 聯絡地址Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.LostFocus
        聯絡地址Y位置.Text = Format(CVal(聯絡地址Y位置.Text), "#,##0.0")
        If CVal(聯絡地址Y位置.Text) < 1 Then 聯絡地址Y位置.Text = "1.0"
    End Sub

    Private Sub 聯絡地址Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.TextChanged

    End Sub

    Private Sub 紙張格式名稱_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.Enter
        紙張格式名稱.SelectAll()
    End Sub

    Private Sub 紙張格式名稱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.GotFocus
        ' Any error raised while switching the input method is ignored, so entering the box never
        ' fails because of it.
        On Error Resume Next
        紙張格式名稱.ImeMode = Windows.Forms.ImeMode.OnHalf ' 讓輸入法一開始為中文輸入狀態。
    End Sub

    Private Sub 紙張格式名稱_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.TextChanged

    End Sub

    ''' <summary>
    ''' This runs on every activation, not only the first, so returning to this window always puts
    ''' the caret back in the name box.
    ''' </summary>
    Private Sub 標籤設定_標籤列印位置新增_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        紙張格式名稱.Focus()
    End Sub

    Private Sub 標籤設定_標籤列印位置新增_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter (character code 13) is turned into a Tab so the user can step through the fields
        ' with Enter. The form only sees keys typed into its child boxes when its KeyPreview is
        ' on.
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Offers font sizes 9 through 36 (twenty-eight entries) and starts the box at 12.
    ''' </summary>
    Private Sub 標籤設定_標籤列印位置新增_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        字體大小.Items.Clear()
        字體大小.Items.Add("9")
        字體大小.Items.Add("10")
        字體大小.Items.Add("11")
        字體大小.Items.Add("12")
        字體大小.Items.Add("13")
        字體大小.Items.Add("14")
        字體大小.Items.Add("15")
        字體大小.Items.Add("16")
        字體大小.Items.Add("17")
        字體大小.Items.Add("18")
        字體大小.Items.Add("19")
        字體大小.Items.Add("20")
        字體大小.Items.Add("21")
        字體大小.Items.Add("22")
        字體大小.Items.Add("23")
        字體大小.Items.Add("24")
        字體大小.Items.Add("25")
        字體大小.Items.Add("26")
        字體大小.Items.Add("27")
        字體大小.Items.Add("28")
        字體大小.Items.Add("29")
        字體大小.Items.Add("30")
        字體大小.Items.Add("31")
        字體大小.Items.Add("32")
        字體大小.Items.Add("33")
        字體大小.Items.Add("34")
        字體大小.Items.Add("35")
        字體大小.Items.Add("36")
        字體大小.Text = 12
    End Sub

    Private Sub 存入離開_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 存入離開.Click
        Dim NodeNo As Double
        ' A blank or space-only name stops the save before the database is touched.
        If Trim(紙張格式名稱.Text) = "" Then
            MsgBox("紙張格式名稱不可為空白!", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Only the first row of this descending read is used, which gives the highest existing
        ' MAKE_NO.
        SQL = "SELECT * FROM PAPER_SET ORDER BY MAKE_NO DESC"
        Dim cmd As New OleDb.OleDbCommand(SQL, DataDB)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        If dr.Read Then
            ' The new number is one past the highest: if the top row holds 7, this row gets 8.
            NodeNo = dr("MAKE_NO") + 1
        Else
            ' An empty table starts numbering at 1.
            NodeNo = 1
        End If
        ' The reader is closed before the next command runs on the same connection.
        dr.Close()
        ' Every row made here gets USER_ID written as '' and ACCOUNT_ID written as 0.
        SQL = "INSERT INTO PAPER_SET (USER_ID,ACCOUNT_ID,MAKE_NO,PAPER_NAME,TOP_BORDER,LEFT_BORDER,CRABWISE_COUNT,VERTICAL_COUNT,CRABWISE_RANGE,VERTICAL_RANGE,POSTAL_NUMBER_X,POSTAL_NUMBER_Y,POSTAL_FONT_NAME,POSTAL_FONT_SIZE,DATA_NAME_X,DATA_NAME_Y,NAME_FONT_NAME,NAME_FONT_SIZE,DATA_ADDRESS_X,DATA_ADDRESS_Y,ADDRESS_FONT_NAME,ADDRESS_FONT_SIZE,PRINT_ADDRESS_B,PRINT_ADDRESS_A,ADDRESS_CONNT,PRINT_POSTAL,PRINT_DATA_NAME,PRINT_ADDRESS,COMPANY_NUMBER_X,COMPANY_NUMBER_Y,COMPANY_FONT_NAME,COMPANY_FONT_SIZE) VALUES ('',0,"
        ' Str always writes a period as the decimal mark and puts a leading space before
        ' non-negative numbers, so the values read the same whatever the regional settings.
        SQL = SQL & Str(NodeNo) & ","
        ' The paper name is the only value sent as a parameter, and it fills this single
        ' placeholder.
        SQL = SQL & "?,"
        SQL = SQL & Str(CVal(紙張上邊界.Text)) & ","
        SQL = SQL & Str(CVal(紙張左邊界.Text)) & ","
        SQL = SQL & Str(CVal(橫向列印張數.Text)) & ","
        SQL = SQL & Str(CVal(縱向列印張數.Text)) & ","
        SQL = SQL & Str(CVal(紙張橫向間距.Text)) & ","
        SQL = SQL & Str(CVal(紙張縱向間距.Text)) & ","
        SQL = SQL & Str(CVal(郵遞區號X位置.Text)) & ","
        SQL = SQL & Str(CVal(郵遞區號Y位置.Text)) & ",'"    ' 郵遞區號寫入資料
        ' The font name for each text block is a fixed literal here. The sizes start at 12 and
        ' take the chosen 字體大小 after the INSERT.
        SQL = SQL & "標楷體',"
        SQL = SQL & "12,"
        SQL = SQL & Str(CVal(記錄名稱X位置.Text)) & ","
        SQL = SQL & Str(CVal(記錄名稱Y位置.Text)) & ",'"    ' 記錄名稱寫入資料
        SQL = SQL & "標楷體',"
        SQL = SQL & "12,"
        SQL = SQL & Str(CVal(聯絡地址X位置.Text)) & ","
        SQL = SQL & Str(CVal(聯絡地址Y位置.Text)) & ",'"    ' 聯絡地址寫入資料
        SQL = SQL & "標楷體',"
        SQL = SQL & "12,"
        ' Each CheckState goes in as its number: 0 for unchecked, 1 for checked, 2 for
        ' indeterminate. This first flag is left unquoted, while the following ones are wrapped in
        ' quotes as text.
        SQL = SQL & Trim(Str(列印記錄編號記錄名稱前方.CheckState)) & ",'"
        SQL = SQL & Trim(Str(列印記錄編號記錄名稱後方.CheckState)) & "',"
        ' ADDRESS_CONNT is always stored as 0.
        SQL = SQL & "0,'"
        SQL = SQL & Trim(Str(列印郵遞區號.CheckState)) & "','"
        SQL = SQL & Trim(Str(列印記錄名稱.CheckState)) & "','"
        SQL = SQL & Trim(Str(列印聯絡地址.CheckState)) & "',"
        SQL = SQL & Str(CVal(公司名稱X位置.Text)) & ","
        SQL = SQL & Str(CVal(公司名稱Y位置.Text)) & ",'標楷體',12)"
        cmd = New OleDb.OleDbCommand(SQL, DataDB)
        ' OLE DB matches parameters by position, not by name, so this value binds to the one ? in
        ' the INSERT.
        cmd.Parameters.AddWithValue("@PAPER_NAME", 紙張格式名稱.Text)
        cmd.ExecuteNonQuery()
        ' As in the edit window, the chosen 字體大小 sets all four font sizes.
        cmd = New OleDb.OleDbCommand("UPDATE PAPER_SET SET POSTAL_FONT_SIZE = ?,NAME_FONT_SIZE = ?,ADDRESS_FONT_SIZE = ?,COMPANY_FONT_SIZE = ? WHERE MAKE_NO = ?", DataDB)
        ' The four sizes must be added before MAKE_NO because the placeholders are filled in
        ' order. Swapping them would write the row number as a size and look up the wrong row.
        For Each Field As String In {"@POSTAL_FONT_SIZE", "@NAME_FONT_SIZE", "@ADDRESS_FONT_SIZE", "@COMPANY_FONT_SIZE"}
            cmd.Parameters.AddWithValue(Field, CVal(字體大小.Text))
        Next
        ' NodeNo is the number just inserted, so the WHERE clause reaches the new row.
        cmd.Parameters.AddWithValue("@MAKE_NO", NodeNo)
        cmd.ExecuteNonQuery()
        標籤設定_標籤列印位置設定.LoadPaperSet(NodeNo)
        ' 讀取資料設定 is called only when the settings form's 資料顯示 grid holds at least one row after
        ' LoadPaperSet. With an empty grid, that form is left as LoadPaperSet made it.
        If 標籤設定_標籤列印位置設定.資料顯示.Rows.Count > 0 Then
            標籤設定_標籤列印位置設定.讀取資料設定()
        End If
        ' After Close, Dispose releases the dialog's controls, so this object cannot be shown
        ' again.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Leaves without writing anything, and values typed so far are discarded.
    ''' </summary>
    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The company-name position follows the same one-decimal, minimum-1.0 rule. These two boxes
    ''' have no Enter handler, so their text is not preselected.
    ''' </summary>
    Private Sub 公司名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱X位置.LostFocus
        公司名稱X位置.Text = Format(CVal(公司名稱X位置.Text), "#,##0.0")
        If CVal(公司名稱X位置.Text) < 1 Then 公司名稱X位置.Text = "1.0"
    End Sub

    Private Sub 公司名稱X位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱X位置.TextChanged

    End Sub

    Private Sub 公司名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱Y位置.LostFocus
        公司名稱Y位置.Text = Format(CVal(公司名稱Y位置.Text), "#,##0.0")
        If CVal(公司名稱Y位置.Text) < 1 Then 公司名稱Y位置.Text = "1.0"
    End Sub

    Private Sub 公司名稱Y位置_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱Y位置.TextChanged

    End Sub
End Class
