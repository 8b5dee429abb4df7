' Adds a customer category for the current user and account book to the CLASSSET table. Both text
' boxes must be non-blank, and the code must not already exist under CLASS_NAME '客戶類別' for 使用者代號
' and 帳本編號. It then inserts the row and asks 基本資料_客戶類別設定 to reload. It runs its commands on the
' shared DataDB connection.
Imports System.Data.OleDb
Public Class 基本資料_客戶類別新增視窗

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 基本資料_客戶類別新增視窗_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.類別代號.Focus()
    End Sub

    Private Sub 基本資料_客戶類別新增視窗_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is sent on as a Tab keystroke, so Enter moves to the next field; Escape closes the
        ' form.
        If Asc(e.KeyChar) = Keys.Enter Then
            My.Computer.Keyboard.SendKeys("{TAB}")
        End If
        If Asc(e.KeyChar) = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub 基本資料_客戶類別新增視窗_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub 新增加入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新增加入.Click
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

        '檢查不可重複使用
        Dim SqlString As String = "SELECT * FROM CLASSSET WHERE USER_ID = ?" & _
                                  " AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別'" & _
                                  " AND CLASS_ID = ?"
        ' OleDb binds parameters by position, not by name, so the AddWithValue calls must follow
        ' the order of the question marks.
        Dim SqlCmd As OleDbCommand = New OleDbCommand(SqlString, DataDB)
        SqlCmd.Parameters.AddWithValue("@USER_ID", 使用者代號)
        SqlCmd.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
        SqlCmd.Parameters.AddWithValue("@CLASS_ID", Me.類別代號.Text)
        Dim SqlReader As OleDb.OleDbDataReader
        SqlReader = SqlCmd.ExecuteReader
        ' Any returned row means this code is already taken for this user and book, so the reader
        ' and command are released and nothing is inserted.
        If SqlReader.Read = True Then
            MsgBox("此客戶類別代號已使用過,請重新輸入!", MsgBoxStyle.Information)
            SqlReader.Dispose()
            SqlCmd.Dispose()
            Me.類別代號.Focus()
            Exit Sub
        End If
        SqlReader.Dispose()

        SqlCmd.Dispose()
        ' The category kind is fixed as the literal '客戶類別', and the name typed by the user is
        ' stored in CLASS_NOTE.
        SqlString = "INSERT INTO CLASSSET (USER_ID,ACCOUNT_ID,CLASS_NAME,CLASS_ID,CLASS_NOTE) " & _
                    "VALUES (?,?,'客戶類別',?,?)"
        SqlCmd = New OleDbCommand(SqlString, DataDB)
        SqlCmd.Parameters.AddWithValue("@USER_ID", 使用者代號)
        SqlCmd.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
        SqlCmd.Parameters.AddWithValue("@CLASS_ID", Me.類別代號.Text)
        SqlCmd.Parameters.AddWithValue("@CLASS_NOTE", Me.類別名稱.Text)
        ' The settings list is reloaded only when exactly one row was inserted, and the new code
        ' is passed to LoadData.
        If SqlCmd.ExecuteNonQuery = 1 Then
            基本資料_客戶類別設定.LoadData(RepString(Me.類別代號.Text))
        End If
        SqlCmd.Dispose()

        ' The fields are cleared and focus returns to the code box, so further categories can be
        ' added without reopening the form.
        Me.類別代號.Text = ""
        Me.類別名稱.Text = ""
        Me.類別代號.Focus()
    End Sub

    Private Sub 類別代號_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 類別代號.Enter
        Me.類別代號.SelectAll()
    End Sub

    Private Sub 類別代號_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 類別代號.GotFocus
        On Error Resume Next
        ' The On Error Resume Next lets the box keep working if setting half-width IME mode fails.
        Me.類別代號.ImeMode = Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 類別代號_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別代號.TextChanged

    End Sub

    Private Sub 類別名稱_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 類別名稱.Enter
        Me.類別名稱.SelectAll()
    End Sub

    Private Sub 類別名稱_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles 類別名稱.GotFocus
        On Error Resume Next
        Me.類別名稱.ImeMode = Windows.Forms.ImeMode.OnHalf
    End Sub

    Private Sub 類別名稱_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 類別名稱.TextChanged

    End Sub
End Class
