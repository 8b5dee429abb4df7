' Edits one customer-category record in the CLASSSET table. It checks that the code and name are
' filled, and checks a changed code against existing customer categories for the same user and
' account. It then updates the row keyed by the original code held in 類別代號記錄 and copies the new
' values into the current row of 基本資料_客戶類別設定's grid. 類別代號記錄 must already hold the code being
' edited before saving, since it is both the comparison baseline and the UPDATE key.
Imports System.Data.OleDb

Public Class 基本資料_客戶類別修改視窗

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 基本資料_客戶類別修改視窗_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.類別代號.Focus()
    End Sub

    Private Sub 基本資料_客戶類別修改視窗_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into a Tab keystroke so the user advances through the fields, and Escape
        ' closes the window without saving.
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
        If Asc(e.KeyChar) = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub 修改存入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改存入.Click
        Dim strSQL As String
        Dim thisCommand As OleDbCommand
        Dim thisData As OleDbDataReader

        If RepString(Me.類別代號.Text) = "" Then
            MsgBox("客戶類別代號不可為空白!", MsgBoxStyle.Information)
            Me.類別代號.Focus()
            Exit Sub
        End If

        If RepString(Me.類別名稱.Text) = "" Then
            MsgBox("客戶類別名稱不可為空白!", MsgBoxStyle.Information)
            Me.類別名稱.Focus()
            Exit Sub
        End If

        ' The duplicate check runs only when the code was changed, because keeping the same code
        ' would otherwise find the record's own row and block the save.
        If RepString(Me.類別代號.Text) <> RepString(Me.類別代號記錄.Text) Then
            strSQL = "SELECT * FROM CLASSSET WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別' AND CLASS_ID = ?"
            thisCommand = New OleDbCommand(strSQL, DataDB)
            thisCommand.Parameters.AddWithValue("@USER_ID", RepString(使用者代號))
            thisCommand.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
            thisCommand.Parameters.AddWithValue("@CLASS_ID", RepString(Me.類別代號.Text))
            thisData = thisCommand.ExecuteReader()
            thisCommand.Dispose()

            If thisData.Read() Then
                MsgBox("此客戶類別代號已使用過,請重新輸入!", MsgBoxStyle.Information)
                thisData.Close()
                thisCommand.Dispose()
                Me.類別代號.Focus()
                Exit Sub
            Else
                thisData.Close()
            End If
        End If

        ' The row is found by the original code rather than the edited one, so changing the code
        ' works, and the category kind is fixed to customer categories.
        strSQL = "UPDATE CLASSSET SET CLASS_ID = ?,CLASS_NOTE = ? WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別' AND CLASS_ID = ?"
        thisCommand = New OleDbCommand(strSQL, DataDB)
        ' OleDb binds ? placeholders by position, so these must be added in the SQL's order: new
        ' code, name, user, account, then the original code.
        thisCommand.Parameters.AddWithValue("@NEW_CLASS_ID", RepString(Me.類別代號.Text))
        thisCommand.Parameters.AddWithValue("@CLASS_NOTE", RepString(Me.類別名稱.Text))
        thisCommand.Parameters.AddWithValue("@USER_ID", RepString(使用者代號))
        thisCommand.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
        thisCommand.Parameters.AddWithValue("@CLASS_ID", RepString(Me.類別代號記錄.Text))
        ' The grid cells are updated only when exactly one row changed. If zero rows match, the
        ' grid is left alone but the window still closes below.
        If thisCommand.ExecuteNonQuery() = 1 Then
            基本資料_客戶類別設定.資料顯示.Rows(基本資料_客戶類別設定.資料顯示.CurrentCell.RowIndex).Cells(0).Value = RepString(Me.類別代號.Text)
            基本資料_客戶類別設定.資料顯示.Rows(基本資料_客戶類別設定.資料顯示.CurrentCell.RowIndex).Cells(1).Value = RepString(Me.類別名稱.Text)
        End If
        thisCommand.Dispose()
        ' After a code change the settings list is reloaded through LoadData with the new code,
        ' besides the in-place cell edit above.
        If RepString(Me.類別代號.Text) <> RepString(Me.類別代號記錄.Text) Then
            基本資料_客戶類別設定.LoadData(RepString(Me.類別代號.Text))
        End If
        Me.Close()
    End Sub

    Private Sub 類別代號_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別代號.Enter
        Me.類別代號.SelectAll()
    End Sub

    Private Sub 類別代號_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別代號.GotFocus
        On Error Resume Next
        ' On Error Resume Next discards any failure while setting the input method. OnHalf asks
        ' for half-width input in this field.
        Me.類別代號.ImeMode = Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 類別代號_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別代號.TextChanged

    End Sub

    Private Sub 類別名稱_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別名稱.Enter
        Me.類別名稱.SelectAll()
    End Sub

    Private Sub 類別名稱_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別名稱.GotFocus
        On Error Resume Next
        Me.類別名稱.ImeMode = Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 類別名稱_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別名稱.TextChanged

    End Sub

    Private Sub 基本資料_客戶類別修改視窗_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
