''' <summary>
''' Imports customer records from a CSV file into the CUSTOMS table for the current user and ledger,
''' then closes itself. The picker button fills the path text box, and the import button reads that
''' path, turns each line into nine fields and inserts or updates one row per line. Rows are matched
''' on user, ledger and CV_ID, and the module values SQL, DataDB, 使用者代號 and 帳本編號 are shared with the
''' rest of the program. After the loop the main form's customer list is reloaded and the failure
''' count is reported.
''' </summary>
Public Class 記錄管理_記錄資料匯入

    Private Sub 資料匯入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料匯入.Click
        ' Errors are skipped, so a line with fewer than nine fields leaves the missing fields as
        ' the empty strings set just before they are read, instead of stopping the import. A
        ' failed write is counted and reported at the end.
        On Error Resume Next
        ' Counts only failed INSERT or UPDATE calls; lines skipped for a blank ID or name are not
        ' counted.
        Dim 失敗筆數 As Integer = 0
        Dim FileData As String
        Dim arData(0 To 20) As String
        Dim cv_ID As String
        Dim cv_NAME As String
        Dim COMPANY_NAME As String
        Dim CV_ADDRESS As String
        Dim CV_ADDRESS_ZIP As String
        Dim CV_MAIL As String
        Dim CV_CLASS_ID As String
        Dim CV_CLASS_NOTE As String
        Dim CV_NOTE As String
        ' Checked before the buttons are disabled and the file is opened, so an empty path leaves
        ' the form usable.
        If Trim(匯入檔案名稱.Text) = "" Then
            MsgBox("您尚未選擇欲匯入的資料檔!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        FileData = ""
        資料匯入.Enabled = False
        關閉退出.Enabled = False
        Dim OLDBcmd As OleDb.OleDbCommand
        Dim FileName As String
        FileName = Trim(匯入檔案名稱.Text)
        ' File number 1 stays open for the whole loop and is closed only after it ends.
        FileOpen(1, FileName, OpenMode.Input)
        Dim OLDBrd As OleDb.OleDbDataReader
        Do While Not EOF(1)
            FileData = LineInput(1)
            ' Only commas outside double quotes split fields; the quotes are removed afterwards.
            arData = System.Text.RegularExpressions.Regex.Split(FileData, ",(?=(?:[^""]*""[^""]*"")*[^""]*$)")
            ' For example, A1,"Lee, Ann",Co splits into three fields, because the comma inside the
            ' quotes is followed by an odd number of quotes; after the quotes are removed the name
            ' is Lee, Ann.
            For 欄位 As Integer = 0 To UBound(arData)
                arData(欄位) = Replace(arData(欄位), Chr(34), "") '去除雙引號
            Next
            cv_ID = ""
            cv_NAME = ""
            COMPANY_NAME = ""
            CV_ADDRESS = ""
            CV_ADDRESS_ZIP = ""
            CV_MAIL = ""
            CV_CLASS_ID = ""
            CV_CLASS_NOTE = ""
            CV_NOTE = ""
            ' Fields map by position, from 0 for the ID to 8 for the note; any fields after the
            ' ninth are ignored.
            cv_ID = arData(0)
            cv_NAME = arData(1)
            COMPANY_NAME = arData(2)
            CV_ADDRESS = arData(3)
            CV_ADDRESS_ZIP = arData(4)
            CV_MAIL = arData(5)
            CV_CLASS_ID = arData(6)
            CV_CLASS_NOTE = arData(7)
            CV_NOTE = arData(8)
            ' The window title shows which ID is being written, as progress.
            Me.Text = "正在記錄編號：" & Trim(cv_ID)
            ' A line with a blank ID or name is skipped with no database call.
            If Trim(cv_ID) <> "" And Trim(cv_NAME) <> "" Then
                ' Looks for an existing row with the same user, ledger and CV_ID; a row found
                ' leads to an UPDATE, none leads to an INSERT.
                SQL = "SELECT * FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(cv_ID) & "'"
                OLDBcmd = New OleDb.OleDbCommand(SQL, DataDB)
                OLDBrd = OLDBcmd.ExecuteReader
                If Not OLDBrd.Read Then
                    SQL = "INSERT INTO CUSTOMS (USER_ID,ACCOUNT_ID,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS,CV_ADDRESS_ZIP,CV_MAIL,CV_CLASS_ID,CV_CLASS_NOTE,CV_NOTE) VALUES ("
                    SQL = SQL & "'" & RepString(使用者代號) & "',"
                    SQL = SQL & Str(帳本編號) & ","
                    SQL = SQL & "'" & RepString(cv_ID) & "',"
                    SQL = SQL & "'" & RepString(cv_NAME) & "',"
                    SQL = SQL & "'" & RepString(COMPANY_NAME) & "',"
                    SQL = SQL & "'" & RepString(CV_ADDRESS) & "',"
                    SQL = SQL & "'" & RepString(CV_ADDRESS_ZIP) & "',"
                    SQL = SQL & "'" & RepString(CV_MAIL) & "',"
                    SQL = SQL & "'" & RepString(CV_CLASS_ID) & "',"
                    SQL = SQL & "'" & RepString(CV_CLASS_NOTE) & "',"
                    SQL = SQL & "'" & RepString(CV_NOTE) & "')"
                Else
                    SQL = "UPDATE CUSTOMS SET "
                    SQL = SQL & "CV_ID = '" & RepString(cv_ID) & "',"
                    SQL = SQL & "CV_NAME = '" & RepString(cv_NAME) & "',"
                    SQL = SQL & "COMPANY_NAME = '" & RepString(COMPANY_NAME) & "',"
                    SQL = SQL & "CV_ADDRESS = '" & RepString(CV_ADDRESS) & "',"
                    SQL = SQL & "CV_ADDRESS_ZIP = '" & RepString(CV_ADDRESS_ZIP) & "',"
                    SQL = SQL & "CV_MAIL = '" & RepString(CV_MAIL) & "',"
                    SQL = SQL & "CV_CLASS_ID = '" & RepString(CV_CLASS_ID) & "',"
                    SQL = SQL & "CV_CLASS_NOTE = '" & RepString(CV_CLASS_NOTE) & "',"
                    SQL = SQL & "CV_NOTE = '" & RepString(CV_NOTE) & "'"
                    ' The WHERE clause uses the same three keys as the lookup, so CV_ID is
                    ' rewritten with its own value.
                    SQL = SQL & " WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(cv_ID) & "'"
                End If
                ' The reader is closed before the write is run on the same DataDB connection.
                OLDBrd.Close()
                OLDBcmd = New OleDb.OleDbCommand(SQL, DataDB)
                ' Clearing first means only an error from this write can raise the failure count.
                Err.Clear()
                OLDBcmd.ExecuteNonQuery()
                If Err.Number <> 0 Then 失敗筆數 = 失敗筆數 + 1
            End If
        Loop
        資料匯入.Enabled = True
        關閉退出.Enabled = True
        FileClose(1)
        ' The list is reloaded with an empty argument so the main form shows the imported rows.
        My.Forms.主畫面_郵寄小幫手.LoadCustomsList("")
        If 失敗筆數 > 0 Then
            MsgBox("資料匯入完成，但有 " & 失敗筆數 & " 筆記錄無法寫入!", MsgBoxStyle.Exclamation)
        Else
            MsgBox("資料匯入完成!", MsgBoxStyle.Information)
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub 檔案倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 檔案倒三角.Click
        檔案對話盒.Filter = ".CSV文字檔|*.csv"
        檔案對話盒.FileName = "*.csv"
        ' Cancelling keeps any path already in the text box.
        If 檔案對話盒.ShowDialog() = Windows.Forms.DialogResult.OK Then
            匯入檔案名稱.Text = 檔案對話盒.FileName
        End If
        資料匯入.Focus()
    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

End Class
