''' <summary>
''' Exports the CUSTOMS records whose CV_ID lies between a start code and an end code to a CSV file
''' that the user chooses. The file name comes from a save dialog. The two codes can be typed or
''' picked in 視窗管理_客戶資料視窗, which returns its choice through 客戶編號傳回. The export first counts the
''' matching rows to size the progress bar, then reads them again ordered by CV_ID and writes one
''' line per row. The buttons are disabled during the export and enabled again at the end, whether
''' or not it failed.
''' </summary>
Public Class 記錄管理_記錄資料匯出

    Private Sub 檔案倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 檔案倒三角.Click
        檔案對話盒.Filter = ".CSV文字檔|*.csv"
        檔案對話盒.FileName = "*.csv"
        ' Only OK copies the chosen path into the text box, so cancelling keeps the earlier name.
        If 檔案對話盒.ShowDialog() = Windows.Forms.DialogResult.OK Then
            匯出檔案名稱.Text = 檔案對話盒.FileName
        End If
    End Sub

    Private Sub 記錄管理_記錄資料匯出_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Pressing Enter moves focus to the next field as Tab would, because Keys.Enter equals 13,
        ' the code Asc returns for the Enter character.
        If Asc(e.KeyChar) = Keys.Enter Then My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub

    Private Sub 記錄管理_記錄資料匯出_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 資料匯出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料匯出.Click
        Dim A(20) As String
        Dim LS, DN As String
        Dim I, X, Y, Z As Integer
        Dim J, K As Double
        Dim Command As System.Data.OleDb.OleDbCommand
        Dim DataReader As System.Data.OleDb.OleDbDataReader
        ' A blank or all-space file name stops the export before any control is disabled or the
        ' database is used.
        If Trim(匯出檔案名稱.Text) = "" Then
            MsgBox("您尚未選擇欲匯出的資料檔!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        DN = Trim(匯出檔案名稱.Text)
        檔案倒三角.Enabled = False
        客戶起倒三角.Enabled = False
        客戶止倒三角.Enabled = False
        資料匯出.Enabled = False
        關閉退出.Enabled = False

        ' The count is used only as the progress bar's maximum.
        SQL = "SELECT COUNT(*) AS ACOUNT FROM CUSTOMS WHERE CV_ID BETWEEN ? AND ?"
        Command = New System.Data.OleDb.OleDbCommand(SQL, DataDB)
        ' OleDb placeholders are positional, so the start code must be added before the end code,
        ' and BETWEEN includes both ends.
        Command.Parameters.AddWithValue("?", Trim(記錄編號起.Text))
        Command.Parameters.AddWithValue("?", Trim(記錄編號止.Text))
        DataReader = Command.ExecuteReader()
        If DataReader.Read() = True Then
            K = DataReader.Item("ACOUNT")
        Else
            K = 0
        End If
        DataReader.Close()


        SQL = "SELECT * FROM CUSTOMS WHERE CV_ID BETWEEN ? AND ? ORDER BY CV_ID"
        Command = New System.Data.OleDb.OleDbCommand(SQL, DataDB)
        Command.Parameters.AddWithValue("?", Trim(記錄編號起.Text))
        Command.Parameters.AddWithValue("?", Trim(記錄編號止.Text))
        DataReader = Command.ExecuteReader()
        ' An error while the file is opened or written jumps to 匯出結束, which still closes the
        ' reader and the file and enables the buttons, and shows the error instead of the
        ' completion message.
        On Error GoTo 匯出結束
        ' File number 1 is shared with Print and FileClose below, and Output mode replaces any
        ' existing file.
        FileOpen(1, DN, OpenMode.Output, , )
        For I = 1 To 20 Step 1
            A(I) = ""
        Next
        J = 0
        進度條.Minimum = 0
        進度條.Maximum = K
        While DataReader.Read() = True
            A(1) = ""
            A(2) = ""
            A(3) = ""
            A(4) = ""
            A(5) = ""
            A(6) = ""
            A(7) = ""
            A(8) = ""
            A(9) = ""
            ' J counts the rows written and drives the bar. For example, with K = 50 the bar is
            ' full after the 50th row.
            J = J + 1
            進度條.Value = J
            ' The order of these nine assignments is the order of the fields in each CSV line.
            A(1) = RepString(DataReader.Item("CV_ID"))
            A(2) = RepString(DataReader.Item("CV_NAME"))
            A(3) = RepString(DataReader.Item("COMPANY_NAME"))
            A(4) = RepString(DataReader.Item("CV_ADDRESS"))
            A(5) = RepString(DataReader.Item("CV_ADDRESS_ZIP"))
            A(6) = RepString(DataReader.Item("CV_MAIL"))
            A(7) = RepString(DataReader.Item("CV_CLASS_ID"))
            A(8) = RepString(DataReader.Item("CV_CLASS_NOTE"))
            A(9) = RepString(DataReader.Item("CV_NOTE"))
            LS = ""
            ' Every field, the last one included, is followed by a comma, so a nine-field row ends
            ' with a comma.
            For X = 1 To 9 Step 1
                LS = LS & A(X) & ","
            Next
            ' Each line ends with a line feed only.
            Print(1, LS & ControlChars.Lf)
        End While
匯出結束:
        DataReader.Close()
        FileClose(1)
        檔案倒三角.Enabled = True
        客戶起倒三角.Enabled = True
        客戶止倒三角.Enabled = True
        資料匯出.Enabled = True
        關閉退出.Enabled = True
        ' Err.Number is non-zero only when the jump came from an error, so a normal run goes on to
        ' the completion message.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If
        MsgBox("記錄資料匯出完成!", MsgBoxStyle.Information)
    End Sub

    Private Sub 股票代號_ImeModeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 股票代號_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 客戶止倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶止倒三角.Click
        記錄編號止.Focus()
        視窗管理_客戶資料視窗.客戶編號.Text = Trim(記錄編號止.Text)
        視窗管理_客戶資料視窗.ShowDialog()
        ' The picker opens with the current end code filled in, and a blank return leaves the
        ' field unchanged.
        If Trim(客戶編號傳回) <> "" Then 記錄編號止.Text = Trim(客戶編號傳回)
        記錄編號止.SelectAll()
    End Sub

    Private Sub 客戶起倒三角_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶起倒三角.Click
        記錄編號起.Focus()
        視窗管理_客戶資料視窗.客戶編號.Text = Trim(記錄編號起.Text)
        視窗管理_客戶資料視窗.ShowDialog()
        ' This does the same as the end-code picker, but for the start code.
        If Trim(客戶編號傳回) <> "" Then 記錄編號起.Text = Trim(客戶編號傳回)
        記錄編號起.SelectAll()
    End Sub

    ''' <summary>
    ''' Selecting the text on entry lets typing replace the whole code.
    ''' </summary>
    Private Sub 記錄編號起_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles 記錄編號起.Enter
        記錄編號起.SelectAll()
    End Sub

    Private Sub 記錄編號起_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄編號起.TextChanged

    End Sub

    Private Sub 記錄編號止_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄編號止.Enter
        記錄編號止.SelectAll()
    End Sub

    Private Sub 記錄編號止_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄編號止.TextChanged

    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

End Class
