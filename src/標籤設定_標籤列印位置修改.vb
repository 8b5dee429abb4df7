' Lets the user edit one saved label paper layout: margins, label counts across and down, spacing,
' and X/Y positions for the postal code, record name, company name and address. Each numeric box
' selects its text on entry and is reformatted and clamped to a minimum when it loses focus, so
' the save step reads already-normalised text. Saving writes the fields to the PAPER_SET row whose
' MAKE_NO matches the MAKE_NO box, using two UPDATE statements. It then asks the 標籤設定_標籤列印位置設定
' form to reload that row before closing.
Imports System.Data.OleDb

Public Class 標籤設定_標籤列印位置修改
    ''' <summary>
    ''' Selecting all on entry lets a typed value replace the old one outright; most numeric boxes
    ''' and the name box below do the same.
    ''' </summary>
    Private Sub 紙張上邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.Enter
        紙張上邊界.SelectAll()
    End Sub

    ''' <summary>
    ''' Reformats to one decimal with thousands grouping, then floors the margin at 0.0: an entry
    ''' reading as -3 becomes "-3.0" and then "0.0", while 12.34 becomes "12.3". The top and left
    ''' margins are the only boxes allowed to reach zero.
    ''' </summary>
    Private Sub 紙張上邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張上邊界.LostFocus
        紙張上邊界.Text = Format(CVal(紙張上邊界.Text), "#,##0.0") : If CVal(紙張上邊界.Text) <= 0 Then 紙張上邊界.Text = "0.0"
    End Sub

    Private Sub 紙張上邊界_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 紙張上邊界.TextChanged

    End Sub

    Private Sub 紙張左邊界_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.Enter
        紙張左邊界.SelectAll()
    End Sub

    Private Sub 紙張左邊界_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張左邊界.LostFocus
        紙張左邊界.Text = Format(CVal(紙張左邊界.Text), "#,##0.0") : If CVal(紙張左邊界.Text) <= 0 Then 紙張左邊界.Text = "0.0"
    End Sub

    Private Sub 紙張左邊界_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 紙張左邊界.TextChanged

    End Sub

    Private Sub 橫向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.Enter
        橫向列印張數.SelectAll()
    End Sub

    ''' <summary>
    ''' Label counts are whole numbers with a floor of 1, so 0 or a negative entry becomes "1"; a
    ''' fractional entry such as 2.6 is rounded by the format to "3" before the check.
    ''' </summary>
    Private Sub 橫向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 橫向列印張數.LostFocus
        橫向列印張數.Text = Format(CVal(橫向列印張數.Text), "#,##0") : If CVal(橫向列印張數.Text) < 1 Then 橫向列印張數.Text = "1"
    End Sub

    Private Sub 橫向列印張數_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 橫向列印張數.TextChanged

    End Sub

    Private Sub 縱向列印張數_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.Enter
        縱向列印張數.SelectAll()
    End Sub

    Private Sub 縱向列印張數_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 縱向列印張數.LostFocus
        縱向列印張數.Text = Format(CVal(縱向列印張數.Text), "#,##0") : If CVal(縱向列印張數.Text) < 1 Then 縱向列印張數.Text = "1"
    End Sub

    Private Sub 縱向列印張數_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 縱向列印張數.TextChanged

    End Sub

    Private Sub 紙張橫向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.Enter
        紙張橫向間距.SelectAll()
    End Sub

    ''' <summary>
    ''' Spacing uses one decimal but a floor of 1.0 rather than 0.0, so 0.5 formats as "0.5" and is
    ''' then raised to "1.0".
    ''' </summary>
    Private Sub 紙張橫向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.LostFocus
        紙張橫向間距.Text = Format(CVal(紙張橫向間距.Text), "#,##0.0") : If CVal(紙張橫向間距.Text) < 1 Then 紙張橫向間距.Text = "1.0"
    End Sub

    Private Sub 紙張橫向間距_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 紙張橫向間距.TextChanged

    End Sub

    Private Sub 紙張縱向間距_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.Enter
        紙張縱向間距.SelectAll()
    End Sub

    Private Sub 紙張縱向間距_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.LostFocus
        紙張縱向間距.Text = Format(CVal(紙張縱向間距.Text), "#,##0.0") : If CVal(紙張縱向間距.Text) < 1 Then 紙張縱向間距.Text = "1.0"
    End Sub

    Private Sub 紙張縱向間距_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 紙張縱向間距.TextChanged

    End Sub

    Private Sub 郵遞區號X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.Enter
        郵遞區號X位置.SelectAll()
    End Sub

    ''' <summary>
    ''' Each X/Y position box, including the company-name pair at the end of the class, uses this
    ''' same one-decimal format with a 1.0 floor.
    ''' </summary>
    Private Sub 郵遞區號X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.LostFocus
        郵遞區號X位置.Text = Format(CVal(郵遞區號X位置.Text), "#,##0.0") : If CVal(郵遞區號X位置.Text) < 1 Then 郵遞區號X位置.Text = "1.0"
    End Sub

    Private Sub 郵遞區號X位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 郵遞區號X位置.TextChanged

    End Sub

    Private Sub 郵遞區號Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.Enter
        郵遞區號Y位置.SelectAll()
    End Sub

    Private Sub 郵遞區號Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.LostFocus
        郵遞區號Y位置.Text = Format(CVal(郵遞區號Y位置.Text), "#,##0.0") : If CVal(郵遞區號Y位置.Text) < 1 Then 郵遞區號Y位置.Text = "1.0"
    End Sub

    Private Sub 郵遞區號Y位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 郵遞區號Y位置.TextChanged

    End Sub

    Private Sub 記錄名稱X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.Enter
        記錄名稱X位置.SelectAll()
    End Sub

    Private Sub 記錄名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.LostFocus
        記錄名稱X位置.Text = Format(CVal(記錄名稱X位置.Text), "#,##0.0") : If CVal(記錄名稱X位置.Text) < 1 Then 記錄名稱X位置.Text = "1.0"
    End Sub

    Private Sub 記錄名稱X位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄名稱X位置.TextChanged

    End Sub

    Private Sub 記錄名稱Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.Enter
        記錄名稱Y位置.SelectAll()
    End Sub

    Private Sub 記錄名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.LostFocus
        記錄名稱Y位置.Text = Format(CVal(記錄名稱Y位置.Text), "#,##0.0") : If CVal(記錄名稱Y位置.Text) < 1 Then 記錄名稱Y位置.Text = "1.0"
    End Sub

    Private Sub 記錄名稱Y位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄名稱Y位置.TextChanged

    End Sub

    Private Sub 聯絡地址X位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.Enter
        聯絡地址X位置.SelectAll()
    End Sub

    Private Sub 聯絡地址X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.LostFocus
        聯絡地址X位置.Text = Format(CVal(聯絡地址X位置.Text), "#,##0.0") : If CVal(聯絡地址X位置.Text) < 1 Then 聯絡地址X位置.Text = "1.0"
    End Sub

    Private Sub 聯絡地址X位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 聯絡地址X位置.TextChanged

    End Sub

    Private Sub 聯絡地址Y位置_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.Enter
        聯絡地址Y位置.SelectAll()
    End Sub

    Private Sub 聯絡地址Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.LostFocus
        聯絡地址Y位置.Text = Format(CVal(聯絡地址Y位置.Text), "#,##0.0") : If CVal(聯絡地址Y位置.Text) < 1 Then 聯絡地址Y位置.Text = "1.0"
    End Sub

    Private Sub 聯絡地址Y位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 聯絡地址Y位置.TextChanged

    End Sub

    Private Sub 紙張格式名稱_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.Enter
        紙張格式名稱.SelectAll()
    End Sub

    Private Sub 紙張格式名稱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.GotFocus
        ' On Error Resume Next lets focus continue if the IME mode cannot be set; the half-width
        ' IME setting applies only to the name box.
        On Error Resume Next : 紙張格式名稱.ImeMode = Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 紙張格式名稱_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 紙張格式名稱.TextChanged

    End Sub

    ''' <summary>
    ''' Focus goes to the name box on every activation, not just the first, so the user returns to
    ''' the first field whenever the form comes back to the front.
    ''' </summary>
    Private Sub 標籤設定_標籤列印位置修改_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        紙張格式名稱.Focus()
    End Sub

    Private Sub 標籤設定_標籤列印位置修改_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter (character code 13, equal to Keys.Enter) is turned into a Tab keystroke, so
        ' pressing Enter advances focus to the next control in tab order.
        If Asc(e.KeyChar) = Keys.Enter Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub

    Private Sub 標籤設定_標籤列印位置修改_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' With On Error Resume Next, statements keep running after a failure, and the single Err check
    ''' after both UPDATEs decides whether the form closes.
    ''' </summary>
    Private Sub 存入離開_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 存入離開.Click
        On Error Resume Next

        ' A blank or all-space name stops the save before any SQL runs.
        If Trim(紙張格式名稱.Text) = "" Then
            MsgBox("紙張格式名稱不可為空白!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The paper name goes in as an OleDb positional parameter (the ?), while the numeric
        ' fields are written into the statement text.
        SQL = "UPDATE PAPER_SET SET "
        SQL = SQL & "PAPER_NAME = ?,"
        ' Str always uses a period as decimal separator whatever the regional settings, so 12.5
        ' enters the SQL as " 12.5"; the leading space Str adds for positive numbers is just
        ' whitespace in the statement.
        SQL = SQL & "TOP_BORDER = " & Str(CVal(紙張上邊界.Text)) & ","
        SQL = SQL & "LEFT_BORDER = " & Str(CVal(紙張左邊界.Text)) & ","
        SQL = SQL & "CRABWISE_COUNT = " & Str(CVal(橫向列印張數.Text)) & ","
        SQL = SQL & "VERTICAL_COUNT = " & Str(CVal(縱向列印張數.Text)) & ","
        SQL = SQL & "CRABWISE_RANGE = " & Str(CVal(紙張橫向間距.Text)) & ","
        SQL = SQL & "VERTICAL_RANGE = " & Str(CVal(紙張縱向間距.Text)) & ","

        SQL = SQL & "POSTAL_NUMBER_X = " & Str(CVal(郵遞區號X位置.Text)) & ","
        SQL = SQL & "POSTAL_NUMBER_Y = " & Str(CVal(郵遞區號Y位置.Text)) & ","
        ' Font names and sizes are fixed at this point; the three font sizes are overwritten by
        ' the second UPDATE below.
        SQL = SQL & "POSTAL_FONT_NAME = '標楷體',"
        SQL = SQL & "POSTAL_FONT_SIZE = 12,"

        SQL = SQL & "DATA_NAME_X = " & Str(CVal(記錄名稱X位置.Text)) & ","
        SQL = SQL & "DATA_NAME_Y = " & Str(CVal(記錄名稱Y位置.Text)) & ","

        SQL = SQL & "COMPANY_NUMBER_X = " & Str(CVal(公司名稱X位置.Text)) & ","
        SQL = SQL & "COMPANY_NUMBER_Y = " & Str(CVal(公司名稱Y位置.Text)) & ","
        SQL = SQL & "NAME_FONT_NAME = '標楷體',"
        SQL = SQL & "NAME_FONT_SIZE = 12,"

        SQL = SQL & "DATA_ADDRESS_X = " & Str(CVal(聯絡地址X位置.Text)) & ","
        SQL = SQL & "DATA_ADDRESS_Y = " & Str(CVal(聯絡地址Y位置.Text)) & ","
        SQL = SQL & "ADDRESS_FONT_NAME = '標楷體',"
        SQL = SQL & "ADDRESS_FONT_SIZE = '12',"
        ' The two check boxes are stored as their CheckState numbers (0 unchecked, 1 checked, 2
        ' indeterminate); Trim removes the leading space Str adds.
        SQL = SQL & "PRINT_ADDRESS_A = " & Trim(Str(列印記錄編號記錄名稱後方.CheckState)) & ","
        SQL = SQL & "PRINT_ADDRESS_B = " & Trim(Str(列印記錄編號記錄名稱前方.CheckState))

        ' The row is chosen by the value in the form's MAKE_NO box.
        SQL = SQL & " WHERE MAKE_NO = " & Str(CVal(MAKE_NO.Text))

        ' Only one parameter is added, matching the single ? placeholder in the statement.
        Dim Cmd As New OleDbCommand(SQL, DataDB) : Cmd.Parameters.AddWithValue("@PAPER_NAME", 紙張格式名稱.Text) : Cmd.ExecuteNonQuery()

        ' Runs after the first UPDATE, so the size typed in 字體大小 replaces the fixed 12 in all
        ' three font-size columns and also sets COMPANY_FONT_SIZE, which the first statement does
        ' not touch. 字體大小's text goes into the SQL as typed, without CVal or Str.
        SQL = "UPDATE PAPER_SET SET POSTAL_FONT_SIZE = " & 字體大小.Text & ",NAME_FONT_SIZE = " & 字體大小.Text & ",ADDRESS_FONT_SIZE = " & 字體大小.Text & ",COMPANY_FONT_SIZE = " & 字體大小.Text & " WHERE MAKE_NO = " & Str(CVal(MAKE_NO.Text))
        Cmd = New OleDbCommand(SQL, DataDB) : Cmd.ExecuteNonQuery()
        ' A failed statement is shown and the form stays open, so the values can be corrected.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If


        標籤設定_標籤列印位置設定.LoadPaperSet(CVal(MAKE_NO.Text))
        ' The other form reloads the saved MAKE_NO, and 讀取資料設定 runs only when its grid 資料顯示 then
        ' has rows; it is skipped when the grid is empty.
        If 標籤設定_標籤列印位置設定.資料顯示.Rows.Count > 0 Then
            標籤設定_標籤列印位置設定.讀取資料設定()
        End If
        ' Reached only when neither UPDATE raised an error.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling writes nothing; the form is closed and disposed, whereas the save path only
    ''' closes it.
    ''' </summary>
    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The company-name position boxes have no Enter handler, so unlike the other numeric boxes
    ''' their text is not selected on entry; their values feed COMPANY_NUMBER_Y and COMPANY_NUMBER_X
    ''' in the save.
    ''' </summary>
    Private Sub 公司名稱Y位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱Y位置.LostFocus
        公司名稱Y位置.Text = Format(CVal(公司名稱Y位置.Text), "#,##0.0") : If CVal(公司名稱Y位置.Text) < 1 Then 公司名稱Y位置.Text = "1.0"
    End Sub

    Private Sub 公司名稱Y位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 公司名稱Y位置.TextChanged

    End Sub

    Private Sub 公司名稱X位置_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱X位置.LostFocus
        公司名稱X位置.Text = Format(CVal(公司名稱X位置.Text), "#,##0.0") : If CVal(公司名稱X位置.Text) < 1 Then 公司名稱X位置.Text = "1.0"
    End Sub

    Private Sub 公司名稱X位置_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 公司名稱X位置.TextChanged

    End Sub
End Class
