''' <summary>
''' Reassigns one customer class to a batch of records picked on the main form. On load it copies
''' the selected rows' CV_ID and CV_NAME into its own grid, then fills two parallel combo boxes with
''' class notes and their IDs from CLASSSET. The import button writes the chosen ID and note to each
''' listed CUSTOMS row, sets the main form's class filter to that note, and closes.
''' </summary>
Public Class 記錄管理_批次修改資料類別
    Private Sub 記錄管理_批次修改資料類別_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        資料顯示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料顯示.ColumnHeadersHeight = 30
        資料顯示.RowTemplate.Height = 28

        資料顯示.Rows.Clear()
        資料顯示.Columns.Clear()
        資料顯示.Columns.Add("記錄編號", "記錄編號")
        資料顯示.Columns.Add("記錄名稱", "記錄名稱")
        資料顯示.Columns(0).Width = 140
        資料顯示.Columns(1).Width = 320

        For Each sr As DataGridViewRow In 主畫面_郵寄小幫手.資料顯示.SelectedRows
            Dim RecID As String = sr.Cells("CV_ID").Value
            Dim RecName As String = sr.Cells("CV_NAME").Value

            ' Rows whose CV_ID is blank after trimming are skipped, so the grid holds only records
            ' the update can match.
            If Trim(RecID) <> "" Then
                資料顯示.Rows.Add()
                Dim RowIndex As Double = 資料顯示.Rows.Count - 1
                資料顯示.Rows(RowIndex).Cells("記錄編號").Value = Trim(RecID)
                資料顯示.Rows(RowIndex).Cells("記錄名稱").Value = Trim(RecName)
            End If
        Next

        LoadCustomsClass()

    End Sub

    ''' <summary>
    ''' Index 0 of both lists pairs the all-classes entry with an empty ID. If it stays selected,
    ''' the import writes an empty class ID and the text 全部的分類 as the note.
    ''' </summary>
    Sub LoadCustomsClass()
        SQL = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"
        Dim sqlcom As New OleDb.OleDbCommand(SQL, DataDB)
        ' OleDb binds ? placeholders by the order parameters are added, not by their names, so
        ' this order must follow the query.
        sqlcom.Parameters.AddWithValue("@USER_ID", 使用者代號)
        sqlcom.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
        Dim Reader As OleDb.OleDbDataReader = sqlcom.ExecuteReader()

        分類查詢名稱.Items.Clear()
        分類查詢代號.Items.Clear()
        分類查詢名稱.Items.Add("全部的分類")
        分類查詢代號.Items.Add("")

        Do While Reader.Read
            分類查詢名稱.Items.Add(Trim(Reader.Item("CLASS_NOTE")))
            分類查詢代號.Items.Add(Trim(Reader.Item("CLASS_ID")))
        Loop

        分類查詢名稱.SelectedIndex = 0

        Reader.Close()
    End Sub

    ''' <summary>
    ''' Keeping both indexes equal lets the import read the matching ID from 分類查詢代號.Text.
    ''' </summary>
    Private Sub 分類查詢名稱_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分類查詢名稱.SelectedIndexChanged
        分類查詢代號.SelectedIndex = 分類查詢名稱.SelectedIndex
    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

    Private Sub 資料匯入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料匯入.Click
        Dim I As Integer
        For I = 0 To 資料顯示.Rows.Count - 1
            Dim RecID As String = Trim(資料顯示.Rows(I).Cells("記錄編號").Value)
            SQL = "UPDATE CUSTOMS SET CV_CLASS_ID = ?,CV_CLASS_NOTE = ? WHERE CV_ID = ? AND  USER_ID = ? AND ACCOUNT_ID = ? "
            Dim sqlcom As New OleDb.OleDbCommand(SQL, DataDB)
            sqlcom.Parameters.AddWithValue("@CV_CLASS_ID", 分類查詢代號.Text)
            sqlcom.Parameters.AddWithValue("@CV_CLASS_NOTE", 分類查詢名稱.Text)
            sqlcom.Parameters.AddWithValue("@CV_ID", RecID)
            sqlcom.Parameters.AddWithValue("@USER_ID", 使用者代號)
            sqlcom.Parameters.AddWithValue("@ACCOUNT_ID", 帳本編號)
            ' Each record is its own UPDATE, so an exception here ends the loop with earlier rows
            ' already changed.
            sqlcom.ExecuteNonQuery()
        Next

        主畫面_郵寄小幫手.分類查詢名稱.Text = Trim(分類查詢名稱.Text)
        Me.Close()
    End Sub
End Class
