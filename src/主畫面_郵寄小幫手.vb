' Runs the main window of an address-label tool. On load it writes a dated, compacted backup of
' the Jet database in the startup folder and applies one-time schema additions. It then opens the
' shared OleDb connection and fills the customer grid. LoadCustomsList queries CUSTOMS for the
' current user and account, optionally narrowed to the selected class, and binds the result
' through the field dv; the name search filters dv in memory and DataDelete removes rows from it
' directly. Toolbar buttons, menu items, F2 to F4 and double-clicks all route to the same add,
' edit, delete and dialog calls, and column widths are read from system settings on each load and
' written back when the form closes.
Imports dao
Imports System.Data.OleDb
Imports System.IO

Public Class 主畫面_郵寄小幫手
    ''' <summary>
    ''' Each LoadCustomsList call replaces this with the new table's DefaultView, so a RowFilter set
    ''' by the name search is dropped on every reload. DataDelete removes rows from it by grid row
    ''' index, and those indexes line up because the grid is bound to this view.
    ''' </summary>
    Dim dv As New DataView

    Private Sub 主畫面_郵寄小幫手_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    ''' <summary>
    ''' Stores the current grid column widths so that the next LoadCustomsList restores them.
    ''' </summary>
    Private Sub 主畫面_郵寄小幫手_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        記錄欄位寬度設定()
    End Sub

    Private Sub 主畫面_郵寄小幫手_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F2 opens the add dialog, F3 edits the row holding the current cell and F4 deletes it,
        ' using the same calls as the toolbar and the menu.
        If e.KeyCode = Keys.F2 Then
            基本資料_客戶基本資料新增視窗.ShowDialog()
            資料顯示.Focus()
        End If

        If e.KeyCode = Keys.F3 Then
            DataEdit()
        End If

        If e.KeyCode = Keys.F4 Then
            DataDelete()
        End If

    End Sub

    Private Sub 主畫面_郵寄小幫手_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With Resume Next, any step in this handler that fails is skipped and the next one runs,
        ' so a missing folder, file or column does not stop startup.
        On Error Resume Next

        Dim DBEngine As dao.DBEngine, DataDBCopyFile As String, CopyFolder As String, FileDirectory As DirectoryInfo
        Dim FilesList As System.IO.FileInfo()
        Dim SourceList As System.IO.FileInfo, ForDBCount As Integer
        DBEngine = New DBEngineClass

        CopyFolder = Trim(Application.StartupPath)
        ' Appends a backslash when the last character is not one, so every later concatenation
        ' such as "database.ddb" or "DataBack\" forms a path inside the startup folder.
        If StrRight(CopyFolder, 1) <> "\" Then CopyFolder = CopyFolder & "\"

        ' Each call names the same database file and PAPER_SET table with a different field; the
        ' change itself is made inside ChangeFieldType.
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "TOP_BORDER")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "LEFT_BORDER")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "CRABWISE_RANGE")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "VERTICAL_RANGE")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "POSTAL_NUMBER_X")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "POSTAL_NUMBER_Y")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "DATA_NAME_X")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "DATA_NAME_Y")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "COMPANY_NUMBER_X")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "COMPANY_NUMBER_Y")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "DATA_ADDRESS_X")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "DATA_ADDRESS_Y")
        Call ChangeFieldType(Trim(CopyFolder) & "database.ddb", "PAPER_SET", "LEFT_BORDER")

        ' When the folder already exists, Resume Next passes over the error from MkDir.
        MkDir(CopyFolder & "DataBack")

        FileDirectory = New DirectoryInfo(CopyFolder & "DataBack")
        FilesList = FileDirectory.GetFiles("*.ddb", System.IO.SearchOption.TopDirectoryOnly)
        ' An ordinal comparison sorts by the raw character codes of the names, so index 0 in the
        ' list holds the lowest name.
        Array.Sort(FilesList, Function(A, B) String.CompareOrdinal(A.Name, B.Name))
        For Each SourceList In FilesList
            '建立查詢檔案的列表
            檔案列表.Items.Add(SourceList.Name)
        Next SourceList
        ' Today's backup name is the value of GetNowDate with its slashes removed, plus the .ddb
        ' extension.
        DataDBCopyFile = CopyFolder & "DataBack\" & Replace(GetNowDate(), "/", "") & ".ddb"
        ' With more than seven backups, indices Count-7 down to 0 are deleted, in name order,
        ' which is date order. For example, 9 files delete indices 2, 1 and 0, the three oldest,
        ' which leaves 6 plus today's copy, 7 in all.
        If 檔案列表.Items.Count > 7 Then
            '超過七個檔案的時候會刪除它
            For ForDBCount = 檔案列表.Items.Count - 7 To 0 Step -1
                '執行同一個日期資料庫會做刪除
                檔案列表.SelectedIndex = ForDBCount
                Kill(CopyFolder & "DataBack\" & 檔案列表.Text)
            Next ForDBCount
            ' DAO CompactDatabase will not write over an existing destination file, so any backup
            ' already made today is deleted first. When no such file exists, the Kill error is
            ' skipped. Running the program again on the same day therefore replaces that day's
            ' copy.
            Kill(DataDBCopyFile)
            ' The copy is compacted from the live database before DataDB opens the same file
            ' below, because compacting needs a source that is not open.
            DBEngine.CompactDatabase(CopyFolder & "database.ddb", DataDBCopyFile)
        Else
            Kill(DataDBCopyFile)
            DBEngine.CompactDatabase(CopyFolder & "database.ddb", DataDBCopyFile)
        End If

        ' conn and DataDB are shared beyond this class. The connection stays open, and every query
        ' in this form runs on it.
        conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Trim(CopyFolder) & "database.ddb"

        DataDB = New OleDbConnection(conn)
        DataDB.Open()


        資料顯示.RowHeadersWidth = 24
        資料顯示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料顯示.ColumnHeadersHeight = 30
        資料顯示.RowTemplate.Height = 30

        On Error Resume Next
        ' The flag is written before the schema statements run, so they are tried once only, even
        ' if one of them fails. A database without the flag reads 0, so its first start runs them.
        If CVal(GetAdminSystemSet("版本檢查", 0)) <> 1 Then

            WriteAdminSystemSet("版本檢查", 1)

            Dim TempCmd As OleDbCommand

            ' If the column already exists, the ALTER fails and Resume Next moves on. The UPDATE
            ' after it still turns every NULL COMPANY_NAME into an empty string, so later reads
            ' get text rather than DBNull.
            SQL = "ALTER TABLE CUSTOMS ADD COLUMN COMPANY_NAME VARCHAR(60)"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            SQL = "UPDATE CUSTOMS SET COMPANY_NAME = '' WHERE COMPANY_NAME IS NULL"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            ' Adds four columns in one statement. The UPDATEs that follow give rows holding NULL
            ' in them the defaults 0, 0, the font name and 12.
            SQL = "ALTER TABLE PAPER_SET ADD COLUMN COMPANY_NUMBER_X Integer,COMPANY_NUMBER_Y Integer,COMPANY_FONT_NAME VARCHAR(40),COMPANY_FONT_SIZE Integer"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            SQL = "UPDATE PAPER_SET SET COMPANY_NUMBER_X = 0 WHERE COMPANY_NUMBER_X IS NULL"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            SQL = "UPDATE PAPER_SET SET COMPANY_NUMBER_Y = 0 WHERE COMPANY_NUMBER_Y IS NULL"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            SQL = "UPDATE PAPER_SET SET COMPANY_FONT_NAME = '標楷體' WHERE COMPANY_FONT_NAME IS NULL"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

            SQL = "UPDATE PAPER_SET SET COMPANY_FONT_SIZE = 12 WHERE COMPANY_FONT_SIZE IS NULL"
            TempCmd = New OleDbCommand(SQL, DataDB)
            TempCmd.ExecuteNonQuery()

        End If

        ' LoadCustomsClass ends by setting 分類查詢名稱.SelectedIndex to 0, which raises
        ' SelectedIndexChanged and already reloads the list with the class code in place. The
        ' direct call after it loads the list again with no record to select.
        Call LoadCustomsClass()
        Call LoadCustomsList("")

        公釐 = 3.95

        官方網站.BackColor = Color.Transparent

    End Sub

    Private Sub 主畫面_郵寄小幫手_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The grid keeps the form's width minus 25. For height, a form 700 high with a logo 80
        ' high and a panel 60 high gives the grid 700 - 135 - 80 - 60 = 425.
        On Error Resume Next

        '讓整個畫面的尺寸自動調整大小
        上橫條.Width = Me.Width
        資料顯示.Width = Me.Width - 25
        資料顯示.Height = Me.Height - 135 - 標題LOGO.Height - 功能框.Height
        標題LOGO.Width = Me.Width
        功能框.Width = Me.Width

    End Sub

    ''' <summary>
    ''' Sets the same default widths that LoadCustomsList uses, without saving them; they are stored
    ''' like any other width when the form closes.
    ''' </summary>
    Private Sub 回復預設的欄位寬度_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 回復預設的欄位寬度.Click

        資料顯示.Columns("CV_CLASS_NOTE").Width = 120 'CV_CLASS_NOTE
        資料顯示.Columns("CV_ID").Width = 120 '記錄編號
        資料顯示.Columns("CV_NAME").Width = 280 '記錄名稱
        資料顯示.Columns("COMPANY_NAME").Width = 320 '公司名稱
        資料顯示.Columns("CV_ADDRESS_ZIP").Width = 100 '郵遞區號
        資料顯示.Columns("CV_ADDRESS").Width = 440 '聯絡地址
        資料顯示.Columns("CV_NOTE").Width = 400 '備註說明

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        On Error Resume Next

        ' The layout holds two cells across (CntXMax) and five down (CntMax) per page, so a page
        ' takes ten cells.
        Dim Move_X As Integer = 0, Move_Y As Integer = 0, CntX As Integer = 0, CntXMax As Integer = 2, CntY As Integer = 0, CntMax As Integer = 5
        ' Assigning to Integer rounds the products: Area_W = 80 * 3.95 = 316, Area_H = 30 * 3.95 =
        ' 118.5 rounds to even 118, and StartX = StartY = 39.5 rounds to 40.
        Dim Area_W As Integer = 80 * 公釐, Area_H As Integer = 30 * 公釐 '寬廣及長高
        Dim StartX As Integer = 10 * 公釐, StartY As Integer = 10 * 公釐 '移動的位置
        Dim LoopPageCntitem As Integer

        Move_X = 0
        Move_Y = 0
        CntX = 0
        CntY = 0

        PrintShow.InitPage()
        PrintShow.換算率.Text = "1"
        PrintShow.PaperType.Text = "1"
        ' This pass draws 21 cells, passing the two corners of each. After every tenth cell CntY
        ' reaches CntMax and a new page starts, so cells 0 to 9 land on page one, 10 to 19 on page
        ' two, and cell 20 alone sits top-left on page three.
        For LoopPageCntitem = 0 To 20
            Move_X = CntX * Area_W
            Move_Y = CntY * Area_H
            PrintShow.LineP(StartX + Move_X, StartY + Move_Y, StartX + Move_X + Area_W, StartY + Move_Y + Area_H, 0, "B")
            CntX = CntX + 1
            If CntX >= CntXMax Then
                CntX = 0
                CntY = CntY + 1
                If CntY >= CntMax Then
                    CntX = 0
                    CntY = 0
                    PrintShow.NewPageP()
                End If
            End If
        Next

        CntX = 0
        CntY = 0

        ' The second pass draws 20 more cells on whatever page is current, shifted by fixed
        ' negative offsets on both axes. It never calls NewPageP, so CntY climbs to 10 and each
        ' later row is placed lower.
        For LoopPageCntitem = 1 To 20
            Move_X = CntX * Area_W
            Move_Y = CntY * Area_H
            PrintShow.LineP(StartX + Move_X - 950, StartY + Move_Y - 150, StartX + Move_X + Area_W - 950, StartY + Move_Y - 150 + Area_H, 0, "B")
            CntX = CntX + 1
            If CntX >= CntXMax Then
                CntX = 0
                CntY = CntY + 1
            End If
        Next

        PrintShow.RefDocument(1)
        PrintShow.ShowDialog()

    End Sub

    ''' <summary>
    ''' CV_ID names the record to select after loading. An empty string, or an ID not in the view,
    ''' leaves the first row selected.
    ''' </summary>
    Sub LoadCustomsList(ByVal CV_ID As String)

        On Error Resume Next

        Dim Ds As New DataSet, Da As OleDbDataAdapter
        Dim SearchCustomsRs As Integer '找尋的資料編碼
        Dim LoadCustomsCount As Integer
        ' A blank class code is what index 0, "全部的分類", pairs with. It drops the CV_CLASS_ID
        ' condition and lists every class.
        If RepString(分類查詢代號.Text) = "" Then
            SQL = "SELECT CV_CLASS_NOTE,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS_ZIP,CV_ADDRESS,CV_NOTE FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " ORDER BY CV_ID"
        Else
            SQL = "SELECT CV_CLASS_NOTE,CV_ID,CV_NAME,COMPANY_NAME,CV_ADDRESS_ZIP,CV_ADDRESS,CV_NOTE FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_CLASS_ID = '" & RepString(分類查詢代號.Text) & "' ORDER BY CV_ID"
        End If

        Da = New OleDbDataAdapter(SQL, DataDB)
        Da.Fill(Ds, "CUSTOMS")

        dv = Ds.Tables("CUSTOMS").DefaultView

        資料顯示.DataSource = dv

        ' Each CV_NAME is passed through Big5ToUtf8 and written back into its grid cell, so 標簽列印,
        ' which reads the grid cells, copies the converted text.
        For LoadCustomsCount = 0 To 資料顯示.Rows.Count - 1
            '將中文轉成繁體
            資料顯示.Rows(LoadCustomsCount).Cells("CV_NAME").Value = Big5ToUtf8(資料顯示.Rows(LoadCustomsCount).Cells("CV_NAME").Value)
        Next LoadCustomsCount


        資料顯示.Columns(0).HeaderText = "分類"
        資料顯示.Columns(1).HeaderText = "記錄編號"
        資料顯示.Columns(2).HeaderText = "記錄名稱"
        資料顯示.Columns(3).HeaderText = "公司名稱"
        資料顯示.Columns(4).HeaderText = "郵遞區號"
        資料顯示.Columns(5).HeaderText = "聯絡地址"
        資料顯示.Columns(6).HeaderText = "備註說明"

        資料顯示.Columns(0).Width = 120
        資料顯示.Columns(1).Width = 120
        資料顯示.Columns(2).Width = 280
        資料顯示.Columns(3).Width = 320
        資料顯示.Columns(4).Width = 100
        資料顯示.Columns(5).Width = 440
        資料顯示.Columns(6).Width = 400

        '記錄分類欄位寬度
        資料顯示.Columns("CV_CLASS_NOTE").Width = GetSystemSet("記錄分類欄位寬度", 120) 'CV_CLASS_NOTE
        '記錄編號欄位寬度
        資料顯示.Columns("CV_ID").Width = GetSystemSet("記錄編號欄位寬度", 120)  '記錄編號
        '公司名稱欄位寬度
        資料顯示.Columns("COMPANY_NAME").Width = GetSystemSet("公司名稱欄位寬度", 320)  '公司名稱
        '記錄名稱欄位寬度
        資料顯示.Columns("CV_NAME").Width = GetSystemSet("記錄名稱欄位寬度", 280)          '記錄名稱
        '郵遞區號欄位寬度
        資料顯示.Columns("CV_ADDRESS_ZIP").Width = GetSystemSet("郵遞區號欄位寬度", 100)  '郵遞區號
        '聯絡地址欄位寬度
        資料顯示.Columns("CV_ADDRESS").Width = GetSystemSet("聯絡地址欄位寬度", 440)      '聯絡地址
        '備註說明欄位寬度
        資料顯示.Columns("CV_NOTE").Width = GetSystemSet("備註說明欄位寬度", 400)          '備註說明

        '將顯示的資料不給予分類
        For LoadCustomsCount = 0 To 資料顯示.Columns.Count - 1
            資料顯示.Columns(LoadCustomsCount).SortMode = DataGridViewColumnSortMode.NotSortable
        Next LoadCustomsCount

        資料顯示.MultiSelect = False
        ' DataView.Find needs Sort set on the key column. It returns the matching row's index in
        ' the view, or -1 when there is no match.
        dv.Sort = "CV_ID"
        SearchCustomsRs = dv.Find(RepString(CV_ID))
        資料顯示.MultiSelect = True
        ' A match at index 0 takes the else branch, which selects row 0 as well but does not
        ' scroll.
        If SearchCustomsRs > 0 Then
            資料顯示.Rows(SearchCustomsRs).Cells("CV_ID").Selected = True
            資料顯示.FirstDisplayedScrollingRowIndex = SearchCustomsRs
        Else
            If 資料顯示.Rows.Count > 0 Then 資料顯示.Rows(0).Cells("CV_ID").Selected = True
        End If

        Da.Dispose()

    End Sub

    Sub 記錄欄位寬度設定()

        ' Writes under the same keys that LoadCustomsList reads with GetSystemSet. Resume Next
        ' skips any column missing from the grid.
        On Error Resume Next
        WriteSystemSet("記錄分類欄位寬度", 資料顯示.Columns("CV_CLASS_NOTE").Width) 'CV_CLASS_NOTE
        WriteSystemSet("記錄編號欄位寬度", 資料顯示.Columns("CV_ID").Width)      '記錄編號
        WriteSystemSet("公司名稱欄位寬度", 資料顯示.Columns("COMPANY_NAME").Width)     '公司名稱
        WriteSystemSet("記錄名稱欄位寬度", 資料顯示.Columns("CV_NAME").Width)          '記錄名稱
        WriteSystemSet("郵遞區號欄位寬度", 資料顯示.Columns("CV_ADDRESS_ZIP").Width)   '郵遞區號
        WriteSystemSet("聯絡地址欄位寬度", 資料顯示.Columns("CV_ADDRESS").Width)       '聯絡地址
        WriteSystemSet("備註說明欄位寬度", 資料顯示.Columns("CV_NOTE").Width)          '備註說明

    End Sub

    Private Sub 工具列_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles 工具列.ButtonClick
        Dim Result As Integer = MsgBoxStyle.YesNo

        ' Buttons are matched by a substring of their Name, except label settings and label
        ' printing, which match on Text. The first branch that matches wins.
        If InStr(e.Button.Name, "新增記錄") > 0 Then
            基本資料_客戶基本資料新增視窗.ShowDialog()
        ElseIf InStr(e.Button.Name, "修改記錄") > 0 Then
            DataEdit()
        ElseIf InStr(e.Button.Name, "刪除記錄") > 0 Then
            DataDelete()
        ElseIf InStr(e.Button.Name, "資料壓縮") > 0 Then
            資料庫_資料庫壓縮作業.ShowDialog()
        ElseIf InStr(e.Button.Name, "關於") > 0 Then
            支援_關於郵寄小幫手.ShowDialog()
        ElseIf InStr(e.Button.Name, "類別設定") > 0 Then
            基本資料_客戶類別設定.ShowDialog()
        ElseIf InStr(e.Button.Name, "資料匯入") > 0 Then
            記錄管理_記錄資料匯入.ShowDialog()
        ElseIf InStr(e.Button.Name, "資料匯出") > 0 Then
            記錄管理_記錄資料匯出.ShowDialog()
        ElseIf InStr(e.Button.Text, "標籤設定") > 0 Then
            標籤設定_標籤列印位置設定.ShowDialog()
        ElseIf InStr(e.Button.Text, "標籤列印") > 0 Then
            標籤列印_標籤列印作業.ShowDialog()
        ElseIf InStr(e.Button.Name, "結束離開") > 0 Then
            Result = MsgBox("您是否確定要離開本系統?", vbYesNo)
            If Result = vbYes Then End
        End If
    End Sub

    ''' <summary>
    ''' Deletes only the row holding the current cell, limited to the current user and account.
    ''' </summary>
    Sub DataDelete()
        Dim Result As Integer = MsgBoxStyle.YesNo, CVIDC As String, SQL_Cmd As OleDbCommand, SQLC As String

        ' An empty grid has no current cell, so this check stops before CurrentCell is read.
        If 資料顯示.Rows.Count = 0 Then
            MsgBox("沒有任何客戶資料可供刪除!", vbInformation)
            Exit Sub
        End If

        CVIDC = RepString(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("CV_ID").Value)

        Result = MsgBox("您是否確定要將資料編號：" & RepString(CVIDC) & " 此筆的資料刪除嗎?", vbYesNo)
        If Result = vbYes Then

            SQLC = "DELETE FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(CVIDC) & "'"

            SQL_Cmd = New OleDbCommand(SQLC, DataDB)

            ' The row is removed from dv by its grid index only when exactly one database row was
            ' deleted, which keeps the grid in step without a reload. When zero or several rows
            ' were affected, the grid is left unchanged.
            If SQL_Cmd.ExecuteNonQuery = 1 Then

                dv.Delete(資料顯示.CurrentCell.RowIndex)
                SQL_Cmd.Dispose()

            End If
        End If

        資料顯示.Focus()

    End Sub

    ''' <summary>
    ''' Loads the record in the current row into the edit dialog, then shows the dialog modally.
    ''' </summary>
    Sub DataEdit()
        Dim Reader1 As OleDbDataReader, CmdTemp As OleDbCommand, SQLC As String, CVIDC As String

        If 資料顯示.Rows.Count = 0 Then
            MsgBox("沒有任何客戶資料可供修改!", vbInformation)
            Exit Sub
        End If

        CVIDC = RepString(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells("CV_ID").Value)

        基本資料_客戶基本資料修改視窗.客戶分類.Items.Clear()
        基本資料_客戶基本資料修改視窗.客戶分類.Items.Add("")
        基本資料_客戶基本資料修改視窗.客戶分類代號.Items.Clear()
        基本資料_客戶基本資料修改視窗.客戶分類代號.Items.Add("")

        ' The two combo lists are filled in parallel, and both start with a blank entry, so index
        ' i in the code list and index i in the note list describe the same class.
        SQLC = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"

        CmdTemp = New OleDbCommand(SQLC, DataDB)
        Reader1 = CmdTemp.ExecuteReader()

        Do While (Reader1.Read())
            基本資料_客戶基本資料修改視窗.客戶分類代號.Items.Add(Reader1("CLASS_ID"))
            基本資料_客戶基本資料修改視窗.客戶分類.Items.Add(Reader1("CLASS_NOTE"))
        Loop
        Reader1.Close()

        ' CVIDC has already passed through RepString when it was read from the grid.
        SQLC = "SELECT * FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & CVIDC & "'"

        CmdTemp = New OleDbCommand(SQLC, DataDB)
        Reader1 = CmdTemp.ExecuteReader()
        ' Setting the code combo's Text selects the matching item, and that index is copied to the
        ' note combo. A class code that is not in the list leaves the index at -1, so no note is
        ' shown.
        If Reader1.Read() Then
            基本資料_客戶基本資料修改視窗.客戶編號.Text = RepString(Reader1("CV_ID"))
            基本資料_客戶基本資料修改視窗.客戶編號記錄.Text = RepString(Reader1("CV_ID"))
            基本資料_客戶基本資料修改視窗.客戶名稱.Text = RepString(Big5ToUtf8(Reader1("CV_NAME")))
            基本資料_客戶基本資料修改視窗.客戶名稱記錄.Text = RepString(Big5ToUtf8(Reader1("CV_NAME")))
            基本資料_客戶基本資料修改視窗.公司名稱.Text = RepString(Reader1("COMPANY_NAME"))
            基本資料_客戶基本資料修改視窗.聯絡地址.Text = RepString(Reader1("CV_ADDRESS"))
            '郵遞區號
            基本資料_客戶基本資料修改視窗.郵遞區號.Text = RepString(Reader1("CV_ADDRESS_ZIP"))
            基本資料_客戶基本資料修改視窗.電子信箱.Text = RepString(Reader1("CV_MAIL"))
            '客戶分類
            基本資料_客戶基本資料修改視窗.客戶分類代號.Text = RepString(Reader1("CV_CLASS_ID"))
            基本資料_客戶基本資料修改視窗.客戶分類.SelectedIndex = 基本資料_客戶基本資料修改視窗.客戶分類代號.SelectedIndex
            '備註說明
            基本資料_客戶基本資料修改視窗.備註說明.Text = RepString(Reader1("CV_NOTE"))
        End If
        Reader1.Close()
        CmdTemp.Dispose()

        基本資料_客戶基本資料修改視窗.ShowDialog()
        資料顯示.Focus()

    End Sub

    Private Sub 資料顯示_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellContentClick

    End Sub

    Private Sub 資料顯示_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellDoubleClick
        '雙按兩下之後會自動演後修改的視窗
        DataEdit()
    End Sub

    Private Sub 資料庫壓縮作業_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料庫壓縮作業.Click
        資料庫_資料庫壓縮作業.ShowDialog()

    End Sub

    Private Sub 關於本軟體_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關於本軟體.Click
        支援_關於郵寄小幫手.ShowDialog()
    End Sub

    Private Sub 記錄資料匯出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄資料匯出.Click
        記錄管理_記錄資料匯出.ShowDialog()
    End Sub

    Private Sub 記錄資料匯入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄資料匯入.Click
        記錄管理_記錄資料匯入.ShowDialog()
    End Sub

    Private Sub 記錄類別設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 記錄類別設定.Click
        基本資料_客戶類別設定.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fills the class filter. The name list gets "全部的分類" first, paired with a blank code at index
    ''' 0, and then each class's note and ID in CLASS_ID order, so both lists share the same
    ''' indexes.
    ''' </summary>
    Sub LoadCustomsClass()
        Dim CmdTemp As OleDbCommand, Reader1 As OleDbDataReader


        SQL = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"
        CmdTemp = New OleDbCommand(SQL, DataDB)
        Reader1 = CmdTemp.ExecuteReader()

        分類查詢名稱.Items.Clear()
        分類查詢名稱.Items.Add("全部的分類")
        分類查詢代號.Items.Add("")

        Do While (Reader1.Read())
            分類查詢名稱.Items.Add(Trim(Reader1("CLASS_NOTE")))
            分類查詢代號.Items.Add(Trim(Reader1("CLASS_ID")))
        Loop

        分類查詢名稱.SelectedIndex = 0

        Reader1.Close()

    End Sub

    Private Sub 標籤列印位置設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標籤列印位置設定.Click
        標籤設定_標籤列印位置設定.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies every row currently in the grid, in display order, into a freshly rebuilt six-column
    ''' grid on the label print form, then shows that form.
    ''' </summary>
    Private Sub 標簽列印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標簽列印.Click
        On Error Resume Next
        Dim LLine As Double, VCID As String, VCName As String, CName As String, CAddress As String, CNote As String, ZIP As String
        Dim LI As Integer

        標籤列印_標籤列印作業.資料顯示.Rows.Clear()
        標籤列印_標籤列印作業.資料顯示.Columns.Clear()
        標籤列印_標籤列印作業.資料顯示.Columns.Add("記錄編號", "記錄編號")
        標籤列印_標籤列印作業.資料顯示.Columns.Add("記錄名稱", "記錄名稱")
        標籤列印_標籤列印作業.資料顯示.Columns.Add("公司名稱", "公司名稱")
        標籤列印_標籤列印作業.資料顯示.Columns.Add("郵遞區號", "郵遞區號")
        標籤列印_標籤列印作業.資料顯示.Columns.Add("聯絡地址", "聯絡地址")
        標籤列印_標籤列印作業.資料顯示.Columns.Add("備註說明", "備註說明")

        For LI = 0 To 資料顯示.Rows.Count - 1

            VCID = Trim(資料顯示.Rows(LI).Cells("CV_ID").Value)
            VCName = Trim(資料顯示.Rows(LI).Cells("CV_NAME").Value)
            CName = Trim(資料顯示.Rows(LI).Cells("COMPANY_NAME").Value)
            ZIP = Trim(資料顯示.Rows(LI).Cells("CV_ADDRESS_ZIP").Value)

            CAddress = Trim(資料顯示.Rows(LI).Cells("CV_ADDRESS").Value)
            CNote = Trim(資料顯示.Rows(LI).Cells("CV_NOTE").Value)

            標籤列印_標籤列印作業.資料顯示.Rows.Add()
            ' The row just added is the last one, so its index is Count - 1.
            LLine = 標籤列印_標籤列印作業.資料顯示.Rows.Count - 1
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("記錄編號").Value = Trim(VCID)
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("記錄名稱").Value = Trim(VCName)
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("公司名稱").Value = Trim(CName)
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("郵遞區號").Value = Trim(ZIP)
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("聯絡地址").Value = Trim(CAddress)
            標籤列印_標籤列印作業.資料顯示.Rows(LLine).Cells("備註說明").Value = Trim(CNote)
        Next LI

        標籤列印_標籤列印作業.ShowDialog()

    End Sub

    Private Sub 新增記錄2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新增記錄2.Click
        基本資料_客戶基本資料新增視窗.ShowDialog()
    End Sub

    Private Sub 修改記錄2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改記錄2.Click
        DataEdit()
    End Sub

    Private Sub 刪除記錄2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除記錄2.Click
        DataDelete()
    End Sub

    Private Sub 結束離開2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 結束離開2.Click
        Dim Result As Integer = MsgBoxStyle.YesNo

        Result = MsgBox("您是否確定要離開本系統?", vbYesNo)
        If Result = vbYes Then End

    End Sub

    ''' <summary>
    ''' Resume Next lets the remaining deletes run when one fails. Afterwards the whole list is
    ''' reloaded instead of editing dv row by row, which also clears the name filter and selects the
    ''' first row.
    ''' </summary>
    Private Sub 刪除選取的記錄_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除選取的記錄.Click

        On Error Resume Next
        Dim Result As Integer = MsgBoxStyle.YesNo, VCID As String

        Result = MsgBox("您是否確定將您所選取的記錄資料刪除?", vbYesNo)
        If Result = vbNo Then
            Exit Sub
        End If

        Dim SQL_Cmd As OleDbCommand, RowItem As DataGridViewRow

        ' Each selected row with a nonblank CV_ID is deleted under the current user and account;
        ' blank IDs are skipped.
        For Each RowItem In 資料顯示.SelectedRows()

            VCID = RowItem.Cells("CV_ID").Value

            If Trim(VCID) <> "" Then

                SQL = "DELETE FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_ID = '" & RepString(VCID) & "'"
                SQL_Cmd = New OleDbCommand(SQL, DataDB)

                SQL_Cmd.ExecuteNonQuery()

            End If

        Next

        Call LoadCustomsList("")

    End Sub

    Private Sub 變更選取記錄的資料類別_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 變更選取記錄的資料類別.Click
        記錄管理_批次修改資料類別.ShowDialog()
    End Sub

    Private Sub 分類查詢名稱_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        分類查詢名稱.ImeMode = ImeMode.OnHalf

    End Sub

    ''' <summary>
    ''' Keeps the code list's index equal to the name list's, so LoadCustomsList reads the matching
    ''' class code.
    ''' </summary>
    Private Sub 分類查詢名稱_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分類查詢名稱.SelectedIndexChanged

        分類查詢代號.SelectedIndex = 分類查詢名稱.SelectedIndex

        Call LoadCustomsList("")

    End Sub

    Private Sub 客戶名稱查詢_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶名稱查詢.GotFocus

        On Error Resume Next

        客戶名稱查詢.ImeMode = ImeMode.OnHalf

    End Sub

    ''' <summary>
    ''' Filters dv in memory on each key release, and no database query runs. The % on both sides
    ''' makes it a substring match on CV_NAME.
    ''' </summary>
    Private Sub 客戶名稱查詢_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 客戶名稱查詢.KeyUp

        dv.RowFilter = "(CV_NAME LIKE '%" & RepString(客戶名稱查詢.Text) & "%')"
        資料顯示.DataSource = dv

    End Sub

    Private Sub 客戶名稱查詢_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 客戶名稱查詢.TextChanged

    End Sub

    ''' <summary>
    ''' Passes the site address to the shell, which opens it in the default browser.
    ''' </summary>
    Private Sub 官方網站_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles 官方網站.LinkClicked
        System.Diagnostics.Process.Start("http://mailhelper.example/")
    End Sub

    Private Sub 連接至官方網站_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 連接至官方網站.Click
        System.Diagnostics.Process.Start("http://mailhelper.example/")
    End Sub

End Class
