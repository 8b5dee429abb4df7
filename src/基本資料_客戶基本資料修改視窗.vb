''' <summary>
''' A form for editing one existing customer record. The record's original ID and name are kept in
''' 客戶編號記錄 and 客戶名稱記錄. The save button first checks that the ID and name are filled in. It then
''' checks the new ID, or asks about the new name, against other customers in the same user and
''' account. Finally it calls SaveCustomData, which writes every field back and reloads the main
''' window's list. The Enter key moves focus as Tab does, and the two category lists keep the same
''' selected index.
''' </summary>
Public Class 基本資料_客戶基本資料修改視窗

    Private Sub 基本資料_客戶基本資料修改視窗_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        客戶編號.Focus()
    End Sub

    ''' <summary>
    ''' Turning Enter into a Tab keystroke lets the user move through the fields with Enter.
    ''' </summary>
    Private Sub 基本資料_客戶基本資料修改視窗_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ''當使用者於表單中，按下enter時

        ''將e.keysapce帶入。比較按下的keypress事件是否為enter。
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If

    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' This method does no checking of its own, so it relies on 存入離開_Click to have validated the ID
    ''' and name. Only the name goes through Utf8ToBig5 before quoting. This is the same form the
    ''' duplicate-name check searches for, so the stored and compared values match.
    ''' </summary>
    Sub SaveCustomData()
        Dim DataCmd As OleDb.OleDbCommand

        SQL = "UPDATE CUSTOMS SET "
        SQL = SQL & "CV_ID = '" & RepString(客戶編號.Text) & "',"
        SQL = SQL & "CV_NAME = '" & RepString(Utf8ToBig5(客戶名稱.Text)) & "',"
        SQL = SQL & "COMPANY_NAME = '" & RepString(公司名稱.Text) & "',"
        SQL = SQL & "CV_ADDRESS = '" & RepString(聯絡地址.Text) & "',"
        SQL = SQL & "CV_ADDRESS_ZIP = '" & RepString(郵遞區號.Text) & "',"
        SQL = SQL & "CV_MAIL = '" & RepString(電子信箱.Text) & "',"
        SQL = SQL & "CV_CLASS_ID = '" & RepString(客戶分類代號.Text) & "',"
        SQL = SQL & "CV_CLASS_NOTE = '" & RepString(客戶分類.Text) & "',"
        SQL = SQL & "CV_NOTE = '" & RepString(備註說明.Text) & "'"

        ' The row is found by the original ID in 客戶編號記錄, not by the edited one. Changing 客戶編號
        ' therefore renames the row instead of adding one.
        SQL = SQL & " WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(客戶編號記錄.Text) & "'"

        DataCmd = New OleDb.OleDbCommand(SQL, DataDB)

        DataCmd.ExecuteNonQuery()

        主畫面_郵寄小幫手.LoadCustomsList(RepString(客戶編號.Text))

    End Sub

    Private Sub 存入離開_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 存入離開.Click

        Dim 回應 As MsgBoxStyle = MsgBoxStyle.YesNo

        Dim DataCmd As OleDb.OleDbCommand
        Dim DataReader As OleDb.OleDbDataReader

        If RepString(客戶編號.Text) = "" Then
            MsgBox("客戶編號不可為空白!", MsgBoxStyle.Information)
            客戶編號.Focus()


        ElseIf RepString(客戶名稱.Text) = "" Then
            MsgBox("客戶名稱不可為空白!", MsgBoxStyle.Information)
            客戶名稱.Focus()

        Else

            ' The ID is checked only when it has changed. An unchanged ID would always find the
            ' record being edited.
            If RepString(客戶編號記錄.Text) <> RepString(客戶編號.Text) Then
                SQL = "SELECT * FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(客戶編號.Text) & "'"
                DataCmd = New OleDb.OleDbCommand(SQL, DataDB)
                DataReader = DataCmd.ExecuteReader
                If DataReader.Read Then
                    MsgBox("此客戶編號已有使用記錄，請重新輸入!", MsgBoxStyle.Information)
                    客戶編號.Focus()
                    客戶編號.SelectAll()
                    ' The reader is closed before leaving, so later commands can run on the shared
                    ' connection.
                    DataReader.Close()
                    Exit Sub
                End If

                DataReader.Close()


            End If

            If RepString(客戶名稱.Text) <> RepString(客戶名稱記錄.Text) Then
                ' The name is converted with Utf8ToBig5 here, exactly as SaveCustomData stores it.
                SQL = "SELECT * FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_NAME = '" & RepString(Utf8ToBig5(客戶名稱.Text)) & "'"
                DataCmd = New OleDb.OleDbCommand(SQL, DataDB)
                DataReader = DataCmd.ExecuteReader
                If DataReader.Read Then
                    回應 = MsgBox("在資料庫內發現相同的客戶名稱，您是否要在建立新的客戶名稱相同的客戶?", MsgBoxStyle.YesNo)
                    DataReader.Close()
                    ' No leaves the form open with nothing saved. Yes goes on to update this same
                    ' record.
                    If 回應 = vbNo Then
                        '不做任何事情直接離開
                        Exit Sub
                    End If

                End If
                DataReader.Close()

            End If


            ' The save runs before the message and the close, so the main list is already reloaded
            ' when the form goes away.
            SaveCustomData()
            MsgBox("客戶資料修改完成!", MsgBoxStyle.Information)
            Me.Close()

        End If
    End Sub

    Private Sub 基本資料_客戶基本資料修改視窗_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        客戶編號.Focus()
        客戶編號.SelectAll()

    End Sub

    Private Sub 出生日期_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each GotFocus handler switches the control to half-width IME mode. Any error from that is
    ''' ignored.
    ''' </summary>
    Private Sub 客戶分類_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 客戶分類.GotFocus
        On Error Resume Next
        客戶分類.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    ''' <summary>
    ''' The two category lists mirror each other's index, so their items must be in the same order.
    ''' Setting an index a list already has does not raise the event again, so the pair does not
    ''' loop.
    ''' </summary>
    Private Sub 客戶分類_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶分類.SelectedIndexChanged
        客戶分類代號.SelectedIndex = 客戶分類.SelectedIndex
    End Sub

    Private Sub 客戶分類代號_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶分類代號.SelectedIndexChanged
        客戶分類.SelectedIndex = 客戶分類代號.SelectedIndex
    End Sub

    Private Sub 客戶編號_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 客戶編號.GotFocus
        On Error Resume Next
        客戶編號.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    Private Sub 客戶編號_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶編號.TextChanged

    End Sub

    Private Sub 客戶名稱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 客戶名稱.GotFocus
        On Error Resume Next
        客戶名稱.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    Private Sub 客戶名稱_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶名稱.TextChanged

    End Sub

    Private Sub 聯絡地址_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址.GotFocus
        On Error Resume Next
        聯絡地址.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    ''' <summary>
    ''' Leaving the address replaces whatever is in the postal code box with the code derived from
    ''' the address.
    ''' </summary>
    Private Sub 聯絡地址_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 聯絡地址.LostFocus '用於失去焦點時取得該交易記錄的郵遞區號

        郵遞區號.Text = 取得郵遞區號(聯絡地址.Text)

    End Sub

    Private Sub 聯絡地址_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 聯絡地址.TextChanged

    End Sub
    Private Sub 郵遞區號_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 郵遞區號.GotFocus
        On Error Resume Next
        郵遞區號.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    Private Sub 郵遞區號_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 郵遞區號.TextChanged

    End Sub

    Private Sub 電子信箱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 電子信箱.GotFocus
        On Error Resume Next
        電子信箱.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 備註說明_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 備註說明.GotFocus
        On Error Resume Next
        備註說明.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    Private Sub 公司名稱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 公司名稱.GotFocus
        On Error Resume Next
        公司名稱.ImeMode = System.Windows.Forms.ImeMode.OnHalf
    End Sub
    Private Sub 公司名稱_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 公司名稱.TextChanged

    End Sub

End Class
