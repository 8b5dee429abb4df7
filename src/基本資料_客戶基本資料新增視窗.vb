' A Windows Forms dialog that adds one customer row to the CUSTOMS table, scoped by 使用者代號 and
' 帳本編號, over the shared DataDB connection. Load fills two parallel combo boxes from CLASSSET, one
' with class IDs and one with class notes, so that equal indexes refer to the same class. Both
' save buttons run the same checks in the same order: the ID must not be empty, the ID must not
' already exist, and a duplicate name needs confirmation. They then call SaveCustomData, which
' inserts the row and passes the new ID to 主畫面_郵寄小幫手.LoadCustomsList.
Imports System.Data.OleDb

Public Class 基本資料_客戶基本資料新增視窗

    ''' <summary>
    ''' Each time the form becomes active, focus goes back to the ID box, so typing starts at the
    ''' first field.
    ''' </summary>
    Private Sub 基本資料_客戶基本資料新增視窗_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        客戶編號.Focus()
    End Sub

    ''' <summary>
    ''' Load resets the other text boxes but not 公司名稱, so that field is emptied here when the form
    ''' closes.
    ''' </summary>
    Private Sub 基本資料_客戶基本資料新增視窗_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        公司名稱.Text = ""
    End Sub

    ''' <summary>
    ''' Keys.Enter has the value 13, the carriage-return code, so pressing Enter sends a Tab and
    ''' moves to the next control in tab order.
    ''' </summary>
    Private Sub 基本資料_客戶基本資料新增視窗_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        'Asc() 函數用來返回字符串“首字符”的ASCII值
        If Asc(e.KeyChar) = Keys.Enter Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub

    ''' <summary>
    ''' Confirmation is asked only when 客戶編號 has text. If the other fields are filled but the ID is
    ''' blank, the form closes without a prompt.
    ''' </summary>
    Private Sub 關閉退出_Click(sender As System.Object, e As System.EventArgs) Handles 關閉退出.Click
        Dim 回應 As MsgBoxStyle = MsgBoxStyle.YesNo
        If RepString(客戶編號.Text) <> "" Then
            回應 = MsgBox("您輸入的資料尚未存入,您是否確定要離開本新增資料視窗?", MsgBoxStyle.YesNo)
            If 回應 = vbYes Then Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Validates, inserts, then closes the form. Any failed check exits with the form still open so
    ''' the user can correct the input.
    ''' </summary>
    Private Sub 存入離開_Click(sender As System.Object, e As System.EventArgs) Handles 存入離開.Click
        Dim 回應 As MsgBoxStyle = MsgBoxStyle.YesNo

        If RepString(客戶編號.Text) = "" Then
            MsgBox("客戶編號不可為空白!", MsgBoxStyle.Information)
            客戶編號.Focus()
            Exit Sub
        End If

        ' Str() puts a leading space before a non-negative number, e.g. Str(3) gives " 3", which
        ' the SQL parser accepts as the literal 3.
        SQL = "SELECT * FROM CUSTOMS WHERE " & _
                "USER_ID = '" & RepString(使用者代號) & "' AND " & _
                "ACCOUNT_ID = " & Str(帳本編號) & " AND " & _
                "CV_ID = '" & RepString(客戶編號.Text) & "'"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        Dim DataReader As OleDbDataReader = DataCmd.ExecuteReader

        ' Any returned row means the ID is already taken. The reader is closed before leaving
        ' because a connection serves only one open data reader at a time.
        If DataReader.Read Then
            MsgBox("客戶編號輸入重覆,請重新輸入!", MsgBoxStyle.Information)
            客戶編號.Focus()
            DataReader.Close()
            Exit Sub
        End If

        DataReader.Close()

        ' The name is passed through Utf8ToBig5 before comparing, the same conversion
        ' SaveCustomData applies to CV_NAME, so the lookup matches the form in which names are
        ' stored.
        SQL = "SELECT * FROM CUSTOMS WHERE " & _
                "USER_ID = '" & RepString(使用者代號) & "' AND " & _
                "ACCOUNT_ID = " & Str(帳本編號) & " AND " & _
                "CV_NAME = '" & RepString(Utf8ToBig5(客戶名稱.Text)) & "'"
        DataCmd = New OleDbCommand(SQL, DataDB)
        DataReader = DataCmd.ExecuteReader

        ' A duplicate name is only a warning. Answering Yes continues to the insert, and answering
        ' No aborts without saving.
        If DataReader.Read Then
            回應 = MsgBox("在資料庫內發現相同的客戶名稱，您是否要在建立新的客戶名稱相同的客戶?", MsgBoxStyle.YesNo)
            DataReader.Close()
            If 回應 = vbNo Then Exit Sub
        End If

        DataReader.Close()

        SaveCustomData()
        MsgBox("客戶資料新增完成!", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same checks as 存入離開, but keeps the form open and clears it so the next customer can
    ''' be entered.
    ''' </summary>
    Private Sub 新增加入_Click(sender As System.Object, e As System.EventArgs) Handles 新增加入.Click
        Dim 回應 As MsgBoxStyle = MsgBoxStyle.YesNo

        If RepString(客戶編號.Text) = "" Then
            MsgBox("客戶編號不可為空白!", MsgBoxStyle.Information)
            客戶編號.Focus()
            Exit Sub
        End If

        SQL = "SELECT * FROM CUSTOMS WHERE " & _
                "USER_ID = '" & RepString(使用者代號) & "' AND " & _
                "ACCOUNT_ID = " & Str(帳本編號) & " AND " & _
                "CV_ID = '" & RepString(客戶編號.Text) & "'"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        Dim DataReader As OleDbDataReader = DataCmd.ExecuteReader

        If DataReader.Read Then
            MsgBox("客戶編號輸入重覆，請重新輸入!", MsgBoxStyle.Information)
            客戶編號.Focus()
            DataReader.Close()
            Exit Sub
        End If

        DataReader.Close()

        SQL = "SELECT * FROM CUSTOMS WHERE " & _
                "USER_ID = '" & RepString(使用者代號) & "' AND " & _
                "ACCOUNT_ID = " & Str(帳本編號) & " AND " & _
                "CV_NAME = '" & RepString(Utf8ToBig5(客戶名稱.Text)) & "'"
        DataCmd = New OleDbCommand(SQL, DataDB)
        DataReader = DataCmd.ExecuteReader

        If DataReader.Read Then
            回應 = MsgBox("在資料庫內發現相同的客戶名稱，您是否要在建立新的客戶名稱相同的客戶?", MsgBoxStyle.YesNo)
            DataReader.Close()
            If 回應 = vbNo Then Exit Sub
        End If

        DataReader.Close()

        ' After the insert, every input field is reset. Index 0 in both combo boxes is the blank
        ' entry that Load adds.
        SaveCustomData()

        客戶編號.Text = ""
        客戶名稱.Text = ""
        公司名稱.Text = ""
        聯絡地址.Text = ""
        郵遞區號.Text = ""
        電子信箱.Text = ""
        客戶分類.SelectedIndex = 0
        客戶分類代號.SelectedIndex = 0
        備註說明.Text = ""
        客戶編號.Focus()
    End Sub

    ''' <summary>
    ''' Each combo box gets a blank first item before the class rows, so index 0 means no class in
    ''' both lists.
    ''' </summary>
    Private Sub 基本資料_客戶基本資料新增視窗_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        客戶編號.Text = ""
        客戶名稱.Text = ""
        聯絡地址.Text = ""
        郵遞區號.Text = ""
        電子信箱.Text = ""
        備註說明.Text = ""

        客戶分類.Items.Clear()
        客戶分類.Items.Add("")


        客戶分類代號.Items.Clear()
        客戶分類代號.Items.Add("")

        '-------------------------
        SQL = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE " & _
                "USER_ID = '" & RepString(使用者代號) & "' AND " & _
                "ACCOUNT_ID = " & Str(帳本編號) & " AND " & _
                "CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"
        ' Rows come back ordered by CLASS_ID. Each row adds its ID and its note in the same pass,
        ' so index n in 客戶分類代號 and index n in 客戶分類 describe the same class.
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        Dim DataReader As OleDbDataReader = DataCmd.ExecuteReader

        Do While DataReader.Read
            客戶分類代號.Items.Add(DataReader("CLASS_ID"))
            客戶分類.Items.Add(DataReader("CLASS_NOTE"))
        Loop

        DataReader.Close()

    End Sub

    ''' <summary>
    ''' Text values are quoted and passed through RepString, and 帳本編號 goes in unquoted as a number.
    ''' Of the text values, only 客戶名稱 is converted with Utf8ToBig5. The class ID and note come from
    ''' the combo boxes' current Text.
    ''' </summary>
    Sub SaveCustomData()
        SQL = "INSERT INTO CUSTOMS " & _
                "(USER_ID,ACCOUNT_ID,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS,CV_ADDRESS_ZIP,CV_MAIL,CV_CLASS_ID,CV_CLASS_NOTE,CV_NOTE)" & _
                " VALUES ("
        SQL = SQL & "'" & RepString(使用者代號) & "',"
        SQL = SQL & Str(帳本編號) & ","
        SQL = SQL & "'" & RepString(客戶編號.Text) & "',"
        SQL = SQL & "'" & RepString(Utf8ToBig5(客戶名稱.Text)) & "',"
        SQL = SQL & "'" & RepString(公司名稱.Text) & "',"
        SQL = SQL & "'" & RepString(聯絡地址.Text) & "',"
        SQL = SQL & "'" & RepString(郵遞區號.Text) & "',"
        SQL = SQL & "'" & RepString(電子信箱.Text) & "',"
        SQL = SQL & "'" & RepString(客戶分類代號.Text) & "',"
        SQL = SQL & "'" & RepString(客戶分類.Text) & "',"
        SQL = SQL & "'" & RepString(備註說明.Text) & "')"

        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        ' After the row is written, the trimmed ID is handed to the main window's list loader.
        DataCmd.ExecuteNonQuery()

        主畫面_郵寄小幫手.LoadCustomsList(Trim(客戶編號.Text))
    End Sub


    Private Sub 客戶編號_Enter(sender As Object, e As System.EventArgs) Handles 客戶編號.Enter
        客戶編號.SelectAll()
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets focus proceed even if the IME mode cannot be set. The same pattern
    ''' repeats for each text field below.
    ''' </summary>
    Private Sub 客戶編號_GotFocus(sender As Object, e As System.EventArgs) Handles 客戶編號.GotFocus
        On Error Resume Next
        客戶編號.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 客戶編號_TextChanged(sender As System.Object, e As System.EventArgs) Handles 客戶編號.TextChanged

    End Sub

    Private Sub 客戶名稱_Enter(sender As Object, e As System.EventArgs) Handles 客戶名稱.Enter
        客戶名稱.SelectAll()
    End Sub

    Private Sub 客戶名稱_GotFocus(sender As Object, e As System.EventArgs) Handles 客戶名稱.GotFocus
        On Error Resume Next
        客戶名稱.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 客戶名稱_TextChanged(sender As System.Object, e As System.EventArgs) Handles 客戶名稱.TextChanged

    End Sub

    Private Sub 聯絡地址_Enter(sender As Object, e As System.EventArgs) Handles 聯絡地址.Enter
        聯絡地址.SelectAll()
    End Sub

    Private Sub 聯絡地址_GotFocus(sender As Object, e As System.EventArgs) Handles 聯絡地址.GotFocus
        On Error Resume Next
        聯絡地址.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 郵遞區號_Enter(sender As Object, e As System.EventArgs) Handles 郵遞區號.Enter
        郵遞區號.SelectAll()
    End Sub

    Private Sub 郵遞區號_GotFocus(sender As Object, e As System.EventArgs) Handles 郵遞區號.GotFocus
        On Error Resume Next
        郵遞區號.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 郵遞區號_TextChanged(sender As System.Object, e As System.EventArgs) Handles 郵遞區號.TextChanged

    End Sub

    Private Sub 電子信箱_Enter(sender As Object, e As System.EventArgs) Handles 電子信箱.Enter
        電子信箱.SelectAll()
    End Sub

    Private Sub 電子信箱_GotFocus(sender As Object, e As System.EventArgs) Handles 電子信箱.GotFocus
        On Error Resume Next
        電子信箱.ImeMode = ImeMode.OnHalf
    End Sub


    Private Sub 客戶分類_GotFocus(sender As Object, e As System.EventArgs) Handles 客戶分類.GotFocus
        On Error Resume Next
        客戶分類.ImeMode = ImeMode.OnHalf
    End Sub

    ''' <summary>
    ''' Keeps the ID list in step with the note list. For example, choosing the note at index 2
    ''' selects the CLASS_ID at index 2, which is the value SaveCustomData stores in CV_CLASS_ID.
    ''' </summary>
    Private Sub 客戶分類_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles 客戶分類.SelectedIndexChanged
        客戶分類代號.SelectedIndex = 客戶分類.SelectedIndex
    End Sub


    Private Sub 備註說明_Enter(sender As Object, e As System.EventArgs) Handles 備註說明.Enter
        備註說明.SelectAll()
    End Sub

    Private Sub 備註說明_GotFocus(sender As Object, e As System.EventArgs) Handles 備註說明.GotFocus
        On Error Resume Next
        備註說明.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 備註說明_TextChanged_1(sender As System.Object, e As System.EventArgs) Handles 備註說明.TextChanged

    End Sub

    Private Sub 公司名稱_Enter(sender As Object, e As System.EventArgs) Handles 公司名稱.Enter
        公司名稱.SelectAll()
    End Sub

    Private Sub 公司名稱_GotFocus(sender As Object, e As System.EventArgs) Handles 公司名稱.GotFocus
        On Error Resume Next
        公司名稱.ImeMode = ImeMode.OnHalf
    End Sub

    Private Sub 公司名稱_TextChanged(sender As System.Object, e As System.EventArgs) Handles 公司名稱.TextChanged

    End Sub

    Private Sub 基本資料_客戶基本資料新增視窗_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus

    End Sub

    ''' <summary>
    ''' The postal code is recomputed from the address every time the address box loses focus, which
    ''' replaces anything typed into 郵遞區號 by hand.
    ''' </summary>
    Private Sub 聯絡地址_LostFocus(sender As Object, e As System.EventArgs) Handles 聯絡地址.LostFocus
        郵遞區號.Text = 取得郵遞區號(聯絡地址.Text)
    End Sub

    Private Sub 聯絡地址_TextChanged(sender As System.Object, e As System.EventArgs) Handles 聯絡地址.TextChanged

    End Sub
End Class
