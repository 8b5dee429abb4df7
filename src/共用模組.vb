' Shared helpers used across the program: global session state, settings stored in the SYSTEM_DATA
' table, width-aware string cutting, postal code lookup, escape-style text conversion and a DAO
' column retype. The four settings functions run their commands on DataDB, which must be open
' first. The per-user ones are keyed by 使用者代號 and 帳本編號 and build SQL through RepString, while the
' admin ones match USER_ID = '' and use bound parameters. Each Get function inserts its default
' when the row is missing, so reading a setting also creates it. GetStrLine counts double-byte
' characters as two units and sets WriteAdminSystemSet's 80-byte cap, and StrLeft and StrRight
' feed the postal lookup.
Option Explicit On
Imports System.Data.OleDb

Module 共用模組
    Public conn As String
    ''' <summary>
    ''' Shared connection that every settings function runs its commands on; it must already be open
    ''' when any of them is called.
    ''' </summary>
    Public DataDB As OleDbConnection
    Public 選擇印表機 As String
    ''' <summary>
    ''' Holds the text of the last statement built by a settings function; each call overwrites it,
    ''' so code that uses SQL itself must rebuild it after calling one.
    ''' </summary>
    Public SQL As String
    ''' <summary>
    ''' Scopes per-user settings rows together with 帳本編號. The admin functions match USER_ID = '',
    ''' which is also this field's value until it is set.
    ''' </summary>
    Public 使用者代號 As String = ""
    ''' <summary>
    ''' Written into SQL through Str, which gives a leading space for non-negative values (Str(3) is
    ''' " 3"); the space does no harm inside the WHERE clause or VALUES list.
    ''' </summary>
    Public 帳本編號 As Double
    ''' <summary>
    ''' DAO field type code that ChangeFieldType compares each column with and uses to create its
    ''' TEMP column.
    ''' </summary>
    Public Const dbDouble As Integer = 7
    Public 列印X軸偏移 As Double
    Public 列印Y軸偏移 As Double
    Public 公釐 As Double
    Public 客戶編號傳回 As String
    Public 客戶名稱傳回 As String

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal, then trims outer
    ''' spaces; for example " O'Neil " becomes "O''Neil". The per-user settings functions pass the
    ''' user, name and value through here.
    ''' </summary>
    Public Function RepString(ByVal RepStr As String) As String
        '** SQLのシングルコーテーションを消す **
        RepString = Trim(Replace(RepStr, "'", "''"))
    End Function

    ''' <summary>
    ''' Reads the per-user setting, creating it with the default if it is missing, so the first read
    ''' both stores and returns the default. The value comes back through RepString, so it is
    ''' trimmed and any single quote in it is returned doubled: a stored a'b is returned as a''b.
    ''' </summary>
    Public Function GetSystemSet(ByVal 設定名稱 As String, ByVal 預設值 As String) As String
        GetSystemSet = ""
        SQL = "SELECT * FROM SYSTEM_DATA WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND DATA_NOTE = '" & RepString(設定名稱) & "'"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        Dim DataRs As OleDbDataReader = DataCmd.ExecuteReader()
        ' The reader is closed in both branches before anything else runs, so the insert below
        ' does not run while a reader is still open on the connection.
        If DataRs.Read Then
            GetSystemSet = RepString(DataRs.Item("DATA_VALUE"))
            DataRs.Close()
        Else
            DataRs.Close()
            ' Inserted only when the lookup found nothing, so repeated reads of the same name do
            ' not add further rows.
            SQL = "INSERT INTO SYSTEM_DATA (USER_ID,ACCOUNT_ID,DATA_NOTE,DATA_VALUE) VALUES ('" & RepString(使用者代號) & "'," & Str(帳本編號) & ",'" & RepString(設定名稱) & "','" & RepString(預設值) & "')"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.ExecuteNonQuery()
            GetSystemSet = RepString(預設值)
        End If
    End Function

    ''' <summary>
    ''' Upserts the per-user setting: the lookup decides between an UPDATE of the existing row and
    ''' an INSERT of a new one. It has no declared return type and always returns "". The stored
    ''' value is the trimmed input, as SQL reads RepString's doubled quotes back as single ones.
    ''' </summary>
    Public Function WriteSystemSet(ByVal 設定名稱 As String, ByVal 預設值 As String)
        WriteSystemSet = ""
        SQL = "SELECT * FROM SYSTEM_DATA WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND DATA_NOTE = '" & RepString(設定名稱) & "'"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        Dim DataRs As OleDbDataReader = DataCmd.ExecuteReader()
        If DataRs.Read Then
            DataRs.Close()
            ' The WHERE clause repeats the lookup's three keys, so every matching row gets the new
            ' value.
            SQL = "UPDATE SYSTEM_DATA SET DATA_VALUE = '" & RepString(預設值) & "' WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND DATA_NOTE = '" & RepString(設定名稱) & "'"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.ExecuteNonQuery()
        Else
            DataRs.Close()
            SQL = "INSERT INTO SYSTEM_DATA (USER_ID,ACCOUNT_ID,DATA_NOTE,DATA_VALUE) VALUES ('" & RepString(使用者代號) & "'," & Str(帳本編號) & ",'" & RepString(設定名稱) & "','" & RepString(預設值) & "')"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.ExecuteNonQuery()
        End If
    End Function

    ''' <summary>
    ''' Strips percent signs and thousands separators, then lets Val read the leading number;
    ''' "1,234.5%" gives 1234.5, and text with no leading digits such as "abc" gives 0.
    ''' </summary>
    Public Function CVal(ByVal 數量 As String) As Double
        數量 = Replace(數量, "%", "")
        CVal = Val(Replace(數量, ",", ""))
    End Function

    ''' <summary>
    ''' Counts characters, not bytes. A requested length beyond the string returns it whole, even if
    ''' blank; otherwise a blank string gives "". StrLeft("臺北市中正區100號", 6) returns "臺北市中正區".
    ''' </summary>
    Public Function StrLeft(ByVal InString As String, ByVal LeftLen As Integer) As String
        StrLeft = ""
        If LeftLen > Len(InString) Then StrLeft = InString : Exit Function
        If Trim(InString) = "" Then Exit Function
        StrLeft = Mid(InString, 1, LeftLen)
    End Function

    ''' <summary>
    ''' Mirror of StrLeft taking the last RightLen characters: for "臺北市中正區,100" (10 characters) and
    ''' 3, Mid starts at 10 - 3 + 1 = 8 and returns "100". The postal code lookup uses this to cut
    ''' the code off each table entry.
    ''' </summary>
    Public Function StrRight(ByVal InString As String, ByVal RightLen As Integer) As String
        StrRight = ""
        If RightLen > Len(InString) Then StrRight = InString : Exit Function
        If Trim(InString) = "" Then Exit Function
        StrRight = Mid(InString, Len(InString) - RightLen + 1, RightLen)
    End Function

    ''' <summary>
    ''' In .NET custom formats "/" stands for the culture's date separator, so the separator follows
    ''' the current culture rather than always being a slash.
    ''' </summary>
    Public Function GetNowDate() As String
        GetNowDate = Format(Date.Now, "yyyy/MM/dd")
    End Function

    ''' <summary>
    ''' HH is the 24-hour clock, so 2 pm gives 14:00:00; ":" likewise stands for the culture's time
    ''' separator.
    ''' </summary>
    Public Function GetNowTime() As String
        GetNowTime = Format(Date.Now, "HH:mm:ss")
    End Function

    ''' <summary>
    ''' Reads a setting shared by every user and ledger: rows with USER_ID = '' and no ACCOUNT_ID
    ''' filter. A missing row is inserted with the trimmed default, which is also returned. Errors
    ''' are suppressed, and the result starts as "", so a failure before any value is assigned
    ''' returns "".
    ''' </summary>
    Public Function GetAdminSystemSet(ByVal 設定名稱 As String, ByVal 預設值 As String) As String
        On Error Resume Next
        GetAdminSystemSet = ""
        ' OleDb binds ? placeholders by position, not by name; the parameter names here are labels
        ' only, so the order of the AddWithValue calls must match the order of the question marks.
        SQL = "SELECT * FROM SYSTEM_DATA WHERE USER_ID = '' AND DATA_NOTE = ?"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        DataCmd.Parameters.AddWithValue("@DATA_NOTE", Trim(設定名稱))
        Dim DataRs As OleDbDataReader = DataCmd.ExecuteReader()
        If DataRs.Read Then
            GetAdminSystemSet = Trim(DataRs.Item("DATA_VALUE"))
            DataRs.Close()
        Else
            DataRs.Close()
            ' ACCOUNT_ID is left out, so the row takes the column's default rather than the
            ' current ledger number.
            SQL = "INSERT INTO SYSTEM_DATA (USER_ID,DATA_NOTE,DATA_VALUE) VALUES ('',?,?)"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.Parameters.AddWithValue("@DATA_NOTE", Trim(設定名稱))
            DataCmd.Parameters.AddWithValue("@DATA_VALUE", Trim(預設值))
            DataCmd.ExecuteNonQuery()
            GetAdminSystemSet = Trim(預設值)
        End If
    End Function

    ''' <summary>
    ''' Upserts an admin setting after cutting the value to its first 80-byte line. No return type
    ''' is declared, and it always returns "". Unlike GetAdminSystemSet it has no error suppression,
    ''' so database errors reach the caller.
    ''' </summary>
    Public Function WriteAdminSystemSet(ByVal 設定名稱 As String, ByVal 預設值 As String)
        If System.Text.Encoding.Default.GetByteCount(預設值) > 80 Then
            預設值 = GetStrLine(預設值, 80, 1)
        End If
        WriteAdminSystemSet = ""
        SQL = "SELECT * FROM SYSTEM_DATA WHERE USER_ID = '' AND DATA_NOTE = ?"
        Dim DataCmd As New OleDbCommand(SQL, DataDB)
        DataCmd.Parameters.AddWithValue("@DATA_NOTE", Trim(設定名稱))
        Dim DataRs As OleDbDataReader = DataCmd.ExecuteReader()
        If DataRs.Read Then
            DataRs.Close()
            ' DATA_VALUE is added before DATA_NOTE because its ? comes first in this statement;
            ' swapping the two calls would swap the value and the name.
            SQL = "UPDATE SYSTEM_DATA SET DATA_VALUE = ? WHERE USER_ID = '' AND DATA_NOTE = ?"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.Parameters.AddWithValue("@DATA_VALUE", Trim(預設值))
            DataCmd.Parameters.AddWithValue("@DATA_NOTE", Trim(設定名稱))
            DataCmd.ExecuteNonQuery()
        Else
            DataRs.Close()
            SQL = "INSERT INTO SYSTEM_DATA (USER_ID,DATA_NOTE,DATA_VALUE) VALUES ('',?,?)"
            DataCmd = New OleDbCommand(SQL, DataDB)
            DataCmd.Parameters.AddWithValue("@DATA_NOTE", Trim(設定名稱))
            DataCmd.Parameters.AddWithValue("@DATA_VALUE", Trim(預設值))
            DataCmd.ExecuteNonQuery()
        End If
    End Function

    ''' <summary>
    ''' Splits text into lines of LineLength width units and returns line GetLine, counting from 1.
    ''' Characters whose Asc is negative (double-byte in the system code page) count 2 and the rest
    ''' 1. NowLen is the running width over the whole string and RegLen the running boundary:
    ''' LineLength, then twice it, and so on. If that line never forms, RegStr is never set and the
    ''' result is Nothing, which VB compares equal to "".
    ''' </summary>
    Public Function GetStrLine(ByVal InStr As String, ByVal LineLength As Integer, ByVal GetLine As Integer) As String
        On Error Resume Next
        Dim PrepareStr As String
        Dim PrepareLen As Integer
        Dim NowLen As Integer
        Dim NowPos As Integer
        Dim NowLine As Integer
        Dim RegStr As String
        Dim RegLen As Integer
        NowLine = 0
        PrepareStr = ""
        RegLen = LineLength
        NowLen = 0
        NowPos = 1
        For PrepareLen = 1 To Len(InStr) + 1
            PrepareStr = PrepareStr & Mid(InStr, NowPos, 1)
            If Asc(Mid(InStr, NowPos, 1)) < 0 Then
                NowLen = NowLen + 2
            Else
                NowLen = NowLen + 1
            End If
            NowPos = NowPos + 1
            If NowLen >= RegLen Then
                If NowLen > RegLen Then
                    PrepareStr = Mid(PrepareStr, 1, Len(PrepareStr) - 1)
                    NowPos = NowPos - 1
                    ' The character is read again on the next pass, so the pass is not counted.
                    PrepareLen = PrepareLen - 1
                    ' Removes the dropped character's two units, so the running width again
                    ' matches the text already placed in lines.
                    NowLen = NowLen - 2
                End If
                NowLine = NowLine + 1
                If NowLine = GetLine Then
                    RegStr = PrepareStr
                End If
                PrepareStr = ""
                ' Boundaries are cumulative, so with LineLength 2, "ABCDE" closes "AB" at width 2
                ' and "CD" at width 4, and "E" is left over for the check after the loop.
                RegLen = RegLen + LineLength
            End If
        Next
        If Trim(PrepareStr) <> "" Then
            NowLine = NowLine + 1
            If NowLine = GetLine Then
                RegStr = PrepareStr
            End If
        End If
        GetStrLine = RegStr
    End Function

    ''' <summary>
    ''' Byte length of the text under Encoding.Default; the parameter is untyped, so any value
    ''' passed is taken as the string to measure.
    ''' </summary>
    Public Function LenB(ByVal InputString) As Integer
        LenB = System.Text.Encoding.Default.GetBytes(InputString).Length
    End Function

    ''' <summary>
    ''' Maps an address to a three-digit postal code by matching its start against a table of
    ''' "place,code" entries. Three passes run in turn, each stopping at its first hit in table
    ''' order: the first six characters, then the first five, then the first three found anywhere in
    ''' an entry. Addresses under three characters, or matching nothing, return "".
    ''' </summary>
    Public Function 取得郵遞區號(ByVal 聯絡地址 As String) As String
        ' Indexes 1 to 465 are filled; index 0 stays empty and is never searched. Several cities
        ' appear under both the 臺 and 台 spellings with the same codes.
        Dim 郵遞區號(465) As String
        聯絡地址 = Trim(聯絡地址)
        Dim 郵遞區號檔 As String = ""
        取得郵遞區號 = ""
        Dim 找到郵遞區號 As String = ""
        Dim i, j, k As Integer
        If Len(聯絡地址) < 3 Then Exit Function
        郵遞區號檔 = StrLeft(聯絡地址, 6)
        郵遞區號(1) = "臺北市中正區,100"
        郵遞區號(2) = "臺北市大同區,103"
        郵遞區號(3) = "臺北市中山區,104"
        郵遞區號(4) = "臺北市松山區,105"
        郵遞區號(5) = "臺北市大安區,106"
        郵遞區號(6) = "臺北市萬華區,108"
        郵遞區號(7) = "臺北市信義區,110"
        郵遞區號(8) = "臺北市士林區,111"
        郵遞區號(9) = "臺北市北投區,112"
        郵遞區號(10) = "臺北市內湖區,114"
        郵遞區號(11) = "臺北市南港區,115"
        郵遞區號(12) = "臺北市文山區,116"
        郵遞區號(13) = "基隆市仁愛區,200"
        郵遞區號(14) = "基隆市信義區,201"
        郵遞區號(15) = "基隆市中正區,202"
        郵遞區號(16) = "基隆市中山區,203"
        郵遞區號(17) = "基隆市安樂區,204"
        郵遞區號(18) = "基隆市暖暖區,205"
        郵遞區號(19) = "基隆市七堵區,206"
        郵遞區號(20) = "新北市萬里區,207"
        郵遞區號(21) = "新北市金山區,208"
        郵遞區號(22) = "連江縣南竿鄉,209"
        郵遞區號(23) = "連江縣北竿鄉,210"
        郵遞區號(24) = "連江縣莒光鄉,211"
        郵遞區號(25) = "連江縣東引鄉,212"
        郵遞區號(26) = "新北市板橋區,220"
        郵遞區號(27) = "新北市汐止區,221"
        郵遞區號(28) = "新北市深坑區,222"
        郵遞區號(29) = "新北市石碇區,223"
        郵遞區號(30) = "新北市瑞芳區,224"
        郵遞區號(31) = "新北市平溪區,226"
        郵遞區號(32) = "新北市雙溪區,227"
        郵遞區號(33) = "新北市貢寮區,228"
        郵遞區號(34) = "新北市新店區,231"
        郵遞區號(35) = "新北市坪林區,232"
        郵遞區號(36) = "新北市烏來區,233"
        郵遞區號(37) = "新北市永和區,234"
        郵遞區號(38) = "新北市中和區,235"
        郵遞區號(39) = "新北市土城區,236"
        郵遞區號(40) = "新北市三峽區,237"
        郵遞區號(41) = "新北市樹林區,238"
        郵遞區號(42) = "新北市鶯歌區,239"
        郵遞區號(43) = "新北市三重區,241"
        郵遞區號(44) = "新北市新莊區,242"
        郵遞區號(45) = "新北市泰山區,243"
        郵遞區號(46) = "新北市林口區,244"
        郵遞區號(47) = "新北市蘆洲區,247"
        郵遞區號(48) = "新北市五股區,248"
        郵遞區號(49) = "新北市八里區,249"
        郵遞區號(50) = "新北市淡水區,251"
        郵遞區號(51) = "新北市三芝區,252"
        郵遞區號(52) = "新北市石門區,253"
        郵遞區號(53) = "宜蘭縣宜蘭市,260"
        郵遞區號(54) = "宜蘭縣頭城鎮,261"
        郵遞區號(55) = "宜蘭縣礁溪鄉,262"
        郵遞區號(56) = "宜蘭縣壯圍鄉,263"
        郵遞區號(57) = "宜蘭縣員山鄉,264"
        郵遞區號(58) = "宜蘭縣羅東鎮,265"
        郵遞區號(59) = "宜蘭縣三星鄉,266"
        郵遞區號(60) = "宜蘭縣大同鄉,267"
        郵遞區號(61) = "宜蘭縣五結鄉,268"
        郵遞區號(62) = "宜蘭縣冬山鄉,269"
        郵遞區號(63) = "宜蘭縣蘇澳鎮,270"
        郵遞區號(64) = "宜蘭縣南澳鄉,272"
        郵遞區號(65) = "釣魚台,290"
        郵遞區號(66) = "新竹市東區,300"
        郵遞區號(67) = "新竹市北區,300"
        郵遞區號(68) = "新竹市香山區,300"
        郵遞區號(69) = "新竹縣竹北市,302"
        郵遞區號(70) = "新竹縣湖口鄉,303"
        郵遞區號(71) = "新竹縣新豐鄉,304"
        郵遞區號(72) = "新竹縣新埔鎮,305"
        郵遞區號(73) = "新竹縣關西鎮,306"
        郵遞區號(74) = "新竹縣芎林鄉,307"
        郵遞區號(75) = "新竹縣寶山鄉,308"
        郵遞區號(76) = "新竹縣竹東鎮,310"
        郵遞區號(77) = "新竹縣五峰鄉,311"
        郵遞區號(78) = "新竹縣橫山鄉,312"
        郵遞區號(79) = "新竹縣尖石鄉,313"
        郵遞區號(80) = "新竹縣北埔鄉,314"
        郵遞區號(81) = "新竹縣峨眉鄉,315"
        郵遞區號(82) = "桃園市,330"
        郵遞區號(83) = "桃園市中壢區,320"
        郵遞區號(84) = "桃園市龍潭區,325"
        郵遞區號(85) = "桃園市楊梅區,326"
        郵遞區號(86) = "桃園市新屋區,327"
        郵遞區號(87) = "桃園市觀音區,328"
        郵遞區號(88) = "桃園市平鎮區,324"
        郵遞區號(89) = "桃園市龜山區,333"
        郵遞區號(90) = "桃園市八德區,334"
        郵遞區號(91) = "桃園市大溪區,335"
        郵遞區號(92) = "桃園市復興區,336"
        郵遞區號(93) = "桃園市大園區,337"
        郵遞區號(94) = "桃園市蘆竹區,338"
        郵遞區號(95) = "苗栗縣竹南鎮,350"
        郵遞區號(96) = "苗栗縣頭份鎮,351"
        郵遞區號(97) = "苗栗縣三灣鄉,352"
        郵遞區號(98) = "苗栗縣南庄鄉,353"
        郵遞區號(99) = "苗栗縣獅潭鄉,354"
        郵遞區號(100) = "苗栗縣後龍鎮,356"
        郵遞區號(101) = "苗栗縣通霄鎮,357"
        郵遞區號(102) = "苗栗縣苑裡鎮,358"
        郵遞區號(103) = "苗栗縣苗栗市,360"
        郵遞區號(104) = "苗栗縣造橋鄉,361"
        郵遞區號(105) = "苗栗縣頭屋鄉,362"
        郵遞區號(106) = "苗栗縣公館鄉,363"
        郵遞區號(107) = "苗栗縣大湖鄉,364"
        郵遞區號(108) = "苗栗縣泰安鄉,365"
        郵遞區號(109) = "苗栗縣銅鑼鄉,366"
        郵遞區號(110) = "苗栗縣三義鄉,367"
        郵遞區號(111) = "苗栗縣西湖鄉,368"
        郵遞區號(112) = "苗栗縣卓蘭鎮,369"
        郵遞區號(113) = "臺中市中區,400"
        郵遞區號(114) = "臺中市東區,401"
        郵遞區號(115) = "臺中市南區,402"
        郵遞區號(116) = "臺中市西區,403"
        郵遞區號(117) = "臺中市北區,404"
        郵遞區號(118) = "臺中市北屯區,406"
        郵遞區號(119) = "臺中市西屯區,407"
        郵遞區號(120) = "臺中市南屯區,408"
        郵遞區號(121) = "臺中市太平區,411"
        郵遞區號(122) = "臺中市大里區,412"
        郵遞區號(123) = "臺中市霧峰區,413"
        郵遞區號(124) = "臺中市烏日區,414"
        郵遞區號(125) = "臺中市豐原區,420"
        郵遞區號(126) = "臺中市后里區,421"
        郵遞區號(127) = "臺中市石岡區,422"
        郵遞區號(128) = "臺中市東勢區,423"
        郵遞區號(129) = "臺中市和平區,424"
        郵遞區號(130) = "臺中市新社區,426"
        郵遞區號(131) = "臺中市潭子區,427"
        郵遞區號(132) = "臺中市大雅區,428"
        郵遞區號(133) = "臺中市神岡區,429"
        郵遞區號(134) = "臺中市大肚區,432"
        郵遞區號(135) = "臺中市沙鹿區,433"
        郵遞區號(136) = "臺中市龍井區,434"
        郵遞區號(137) = "臺中市梧棲區,435"
        郵遞區號(138) = "臺中市清水區,436"
        郵遞區號(139) = "臺中市大甲區,437"
        郵遞區號(140) = "臺中市外埔區,438"
        郵遞區號(141) = "臺中市大安區,439"
        郵遞區號(142) = "彰化縣彰化市,500"
        郵遞區號(143) = "彰化縣芬園鄉,502"
        郵遞區號(144) = "彰化縣花壇鄉,503"
        郵遞區號(145) = "彰化縣秀水鄉,504"
        郵遞區號(146) = "彰化縣鹿港鎮,505"
        郵遞區號(147) = "彰化縣福興鄉,506"
        郵遞區號(148) = "彰化縣線西鄉,507"
        郵遞區號(149) = "彰化縣和美鎮,508"
        郵遞區號(150) = "彰化縣伸港鄉,509"
        郵遞區號(151) = "彰化縣員林鎮,510"
        郵遞區號(152) = "彰化縣社頭鄉,511"
        郵遞區號(153) = "彰化縣永靖鄉,512"
        郵遞區號(154) = "彰化縣埔心鄉,513"
        郵遞區號(155) = "彰化縣溪湖鎮,514"
        郵遞區號(156) = "彰化縣大村鄉,515"
        郵遞區號(157) = "彰化縣埔鹽鄉,516"
        郵遞區號(158) = "彰化縣田中鎮,520"
        郵遞區號(159) = "彰化縣北斗鎮,521"
        郵遞區號(160) = "彰化縣田尾鄉,522"
        郵遞區號(161) = "彰化縣埤頭鄉,523"
        郵遞區號(162) = "彰化縣溪州鄉,524"
        郵遞區號(163) = "彰化縣竹塘鄉,525"
        郵遞區號(164) = "彰化縣二林鎮,526"
        郵遞區號(165) = "彰化縣大城鄉,527"
        郵遞區號(166) = "彰化縣芳苑鄉,528"
        郵遞區號(167) = "彰化縣二水鄉,530"
        郵遞區號(168) = "南投縣南投市,540"
        郵遞區號(169) = "南投縣中寮鄉,541"
        郵遞區號(170) = "南投縣草屯鎮,542"
        郵遞區號(171) = "南投縣國姓鄉,544"
        郵遞區號(172) = "南投縣埔里鎮,545"
        郵遞區號(173) = "南投縣仁愛鄉,546"
        郵遞區號(174) = "南投縣名間鄉,551"
        郵遞區號(175) = "南投縣集集鎮,552"
        郵遞區號(176) = "南投縣水里鄉,553"
        郵遞區號(177) = "南投縣魚池鄉,555"
        郵遞區號(178) = "南投縣信義鄉,556"
        郵遞區號(179) = "南投縣竹山鎮,557"
        郵遞區號(180) = "南投縣鹿谷鄉,558"
        郵遞區號(181) = "嘉義市東區,600"
        郵遞區號(182) = "嘉義市西區,600"
        郵遞區號(183) = "嘉義縣番路鄉,602"
        郵遞區號(184) = "嘉義縣梅山鄉,603"
        郵遞區號(185) = "嘉義縣竹崎鄉,604"
        郵遞區號(186) = "嘉義縣阿里山,605"
        郵遞區號(187) = "嘉義縣中埔鄉,606"
        郵遞區號(188) = "嘉義縣大埔鄉,607"
        郵遞區號(189) = "嘉義縣水上鄉,608"
        郵遞區號(190) = "嘉義縣鹿草鄉,611"
        郵遞區號(191) = "嘉義縣太保市,612"
        郵遞區號(192) = "嘉義縣朴子市,613"
        郵遞區號(193) = "嘉義縣東石鄉,614"
        郵遞區號(194) = "嘉義縣六腳鄉,615"
        郵遞區號(195) = "嘉義縣新港鄉,616"
        郵遞區號(196) = "嘉義縣民雄鄉,621"
        郵遞區號(197) = "嘉義縣大林鎮,622"
        郵遞區號(198) = "嘉義縣溪口鄉,623"
        郵遞區號(199) = "嘉義縣義竹鄉,624"
        郵遞區號(200) = "嘉義縣布袋鎮,625"
        郵遞區號(201) = "雲林縣斗南鎮,630"
        郵遞區號(202) = "雲林縣大埤鄉,631"
        郵遞區號(203) = "雲林縣虎尾鎮,632"
        郵遞區號(204) = "雲林縣土庫鎮,633"
        郵遞區號(205) = "雲林縣褒忠鄉,634"
        郵遞區號(206) = "雲林縣東勢鄉,635"
        郵遞區號(207) = "雲林縣臺西鄉,636"
        郵遞區號(208) = "雲林縣崙背鄉,637"
        郵遞區號(209) = "雲林縣麥寮鄉,638"
        郵遞區號(210) = "雲林縣斗六市,640"
        郵遞區號(211) = "雲林縣林內鄉,643"
        郵遞區號(212) = "雲林縣古坑鄉,646"
        郵遞區號(213) = "雲林縣莿桐鄉,647"
        郵遞區號(214) = "雲林縣西螺鎮,648"
        郵遞區號(215) = "雲林縣二崙鄉,649"
        郵遞區號(216) = "雲林縣北港鎮,651"
        郵遞區號(217) = "雲林縣水林鄉,652"
        郵遞區號(218) = "雲林縣口湖鄉,653"
        郵遞區號(219) = "雲林縣四湖鄉,654"
        郵遞區號(220) = "雲林縣元長鄉,655"
        郵遞區號(221) = "臺南市中西區,700"
        郵遞區號(222) = "臺南市東區,701"
        郵遞區號(223) = "臺南市南區,702"
        郵遞區號(224) = "臺南市北區,704"
        郵遞區號(225) = "臺南市安平區,708"
        郵遞區號(226) = "臺南市安南區,709"
        郵遞區號(227) = "臺南市永康區,710"
        郵遞區號(228) = "臺南市歸仁區,711"
        郵遞區號(229) = "臺南市新化區,712"
        郵遞區號(230) = "臺南市左鎮區,713"
        郵遞區號(231) = "臺南市玉井區,714"
        郵遞區號(232) = "臺南市楠西區,715"
        郵遞區號(233) = "臺南市南化區,716"
        郵遞區號(234) = "臺南市仁德區,717"
        郵遞區號(235) = "臺南市關廟區,718"
        郵遞區號(236) = "臺南市龍崎區,719"
        郵遞區號(237) = "臺南市官田區,720"
        郵遞區號(238) = "臺南市麻豆區,721"
        郵遞區號(239) = "臺南市佳里區,722"
        郵遞區號(240) = "臺南市西港區,723"
        郵遞區號(241) = "臺南市七股區,724"
        郵遞區號(242) = "臺南市將軍區,725"
        郵遞區號(243) = "臺南市學甲區,726"
        郵遞區號(244) = "臺南市北門區,727"
        郵遞區號(245) = "臺南市新營區,730"
        郵遞區號(246) = "臺南市後壁區,731"
        郵遞區號(247) = "臺南市白河區,732"
        郵遞區號(248) = "臺南市東山區,733"
        郵遞區號(249) = "臺南市六甲區,734"
        郵遞區號(250) = "臺南市下營區,735"
        郵遞區號(251) = "臺南市柳營區,736"
        郵遞區號(252) = "臺南市鹽水區,737"
        郵遞區號(253) = "臺南市善化區,741"
        郵遞區號(254) = "臺南市大內區,742"
        郵遞區號(255) = "臺南市山上區,743"
        郵遞區號(256) = "臺南市新市區,744"
        郵遞區號(257) = "臺南市安定區,745"
        郵遞區號(258) = "高雄市新興區,800"
        郵遞區號(259) = "高雄市前金區,801"
        郵遞區號(260) = "高雄市苓雅區,802"
        郵遞區號(261) = "高雄市鹽埕區,803"
        郵遞區號(262) = "高雄市鼓山區,804"
        郵遞區號(263) = "高雄市旗津區,805"
        郵遞區號(264) = "高雄市前鎮區,806"
        郵遞區號(265) = "高雄市三民區,807"
        郵遞區號(266) = "高雄市楠梓區,811"
        郵遞區號(267) = "高雄市小港區,812"
        郵遞區號(268) = "高雄市左營區,813"
        郵遞區號(269) = "高雄市仁武區,814"
        郵遞區號(270) = "高雄市大社區,815"
        郵遞區號(271) = "高雄市東沙群,817"
        郵遞區號(272) = "高雄市南沙群,819"
        郵遞區號(273) = "高雄市岡山區,820"
        郵遞區號(274) = "高雄市路竹區,821"
        郵遞區號(275) = "高雄市阿蓮區,822"
        郵遞區號(276) = "高雄市田寮區,823"
        郵遞區號(277) = "高雄市燕巢區,824"
        郵遞區號(278) = "高雄市橋頭區,825"
        郵遞區號(279) = "高雄市梓官區,826"
        郵遞區號(280) = "高雄市彌陀區,827"
        郵遞區號(281) = "高雄市永安區,828"
        郵遞區號(282) = "高雄市湖內區,829"
        郵遞區號(283) = "高雄市鳳山區,830"
        郵遞區號(284) = "高雄市大寮區,831"
        郵遞區號(285) = "高雄市林園區,832"
        郵遞區號(286) = "高雄市鳥松區,833"
        郵遞區號(287) = "高雄市大樹區,840"
        郵遞區號(288) = "高雄市旗山區,842"
        郵遞區號(289) = "高雄市美濃區,843"
        郵遞區號(290) = "高雄市六龜區,844"
        郵遞區號(291) = "高雄市內門區,845"
        郵遞區號(292) = "高雄市杉林區,846"
        郵遞區號(293) = "高雄市甲仙區,847"
        郵遞區號(294) = "高雄市桃源區,848"
        郵遞區號(295) = "高雄市那瑪夏,849"
        郵遞區號(296) = "高雄市茂林區,851"
        郵遞區號(297) = "高雄市茄萣區,852"
        郵遞區號(298) = "澎湖縣馬公市,880"
        郵遞區號(299) = "澎湖縣西嶼鄉,881"
        郵遞區號(300) = "澎湖縣望安鄉,882"
        郵遞區號(301) = "澎湖縣七美鄉,883"
        郵遞區號(302) = "澎湖縣白沙鄉,884"
        郵遞區號(303) = "澎湖縣湖西鄉,885"
        郵遞區號(304) = "金門縣金沙鎮,890"
        郵遞區號(305) = "金門縣金湖鎮,891"
        郵遞區號(306) = "金門縣金寧鄉,892"
        郵遞區號(307) = "金門縣金城鎮,893"
        郵遞區號(308) = "金門縣烈嶼鄉,894"
        郵遞區號(309) = "金門縣烏坵鄉,896"

        郵遞區號(310) = "屏東縣屏東市,900"
        郵遞區號(311) = "屏東縣三地門,901"
        郵遞區號(312) = "屏東縣霧臺鄉,902"
        郵遞區號(313) = "屏東縣瑪家鄉,903"
        郵遞區號(314) = "屏東縣九如鄉,904"
        郵遞區號(315) = "屏東縣里港鄉,905"
        郵遞區號(316) = "屏東縣高樹鄉,906"
        郵遞區號(317) = "屏東縣鹽埔鄉,907"
        郵遞區號(318) = "屏東縣長治鄉,908"
        郵遞區號(319) = "屏東縣麟洛鄉,909"
        郵遞區號(320) = "屏東縣竹田鄉,911"
        郵遞區號(321) = "屏東縣內埔鄉,912"
        郵遞區號(322) = "屏東縣萬丹鄉,913"
        郵遞區號(323) = "屏東縣潮州鎮,920"
        郵遞區號(324) = "屏東縣泰武鄉,921"
        郵遞區號(325) = "屏東縣來義鄉,922"
        郵遞區號(326) = "屏東縣萬巒鄉,923"
        郵遞區號(327) = "屏東縣崁頂鄉,924"
        郵遞區號(328) = "屏東縣新埤鄉,925"
        郵遞區號(329) = "屏東縣南州鄉,926"
        郵遞區號(330) = "屏東縣林邊鄉,927"
        郵遞區號(331) = "屏東縣東港鎮,928"
        郵遞區號(332) = "屏東縣琉球鄉,929"
        郵遞區號(333) = "屏東縣佳冬鄉,931"
        郵遞區號(334) = "屏東縣新園鄉,932"
        郵遞區號(335) = "屏東縣枋寮鄉,940"
        郵遞區號(336) = "屏東縣枋山鄉,941"
        郵遞區號(337) = "屏東縣春日鄉,942"
        郵遞區號(338) = "屏東縣獅子鄉,943"
        郵遞區號(339) = "屏東縣車城鄉,944"
        郵遞區號(340) = "屏東縣牡丹鄉,945"
        郵遞區號(341) = "屏東縣恆春鎮,946"
        郵遞區號(342) = "屏東縣滿州鄉,947"

        郵遞區號(343) = "臺東縣臺東市,950"
        郵遞區號(344) = "臺東縣綠島鄉,951"
        郵遞區號(345) = "臺東縣蘭嶼鄉,952"
        郵遞區號(346) = "臺東縣延平鄉,953"
        郵遞區號(347) = "臺東縣卑南鄉,954"
        郵遞區號(348) = "臺東縣鹿野鄉,955"
        郵遞區號(349) = "臺東縣關山鎮,956"
        郵遞區號(350) = "臺東縣海端鄉,957"
        郵遞區號(351) = "臺東縣池上鄉,958"
        郵遞區號(352) = "臺東縣東河鄉,959"
        郵遞區號(353) = "臺東縣成功鎮,961"
        郵遞區號(354) = "臺東縣長濱鄉,962"
        郵遞區號(355) = "臺東縣太麻里,963"
        郵遞區號(356) = "臺東縣金峰鄉,964"
        郵遞區號(357) = "臺東縣大武鄉,965"
        郵遞區號(358) = "臺東縣達仁鄉,966"

        郵遞區號(359) = "花蓮縣花蓮市,970"
        郵遞區號(360) = "花蓮縣新城鄉,971"
        郵遞區號(361) = "花蓮縣秀林鄉,972"
        郵遞區號(362) = "花蓮縣吉安鄉,973"
        郵遞區號(363) = "花蓮縣壽豐鄉,974"
        郵遞區號(364) = "花蓮縣鳳林鎮,975"
        郵遞區號(365) = "花蓮縣光復鄉,976"
        郵遞區號(366) = "花蓮縣豐濱鄉,977"
        郵遞區號(367) = "花蓮縣瑞穗鄉,978"
        郵遞區號(368) = "花蓮縣萬榮鄉,979"
        郵遞區號(369) = "花蓮縣玉里鎮,981"
        郵遞區號(370) = "花蓮縣卓溪鄉,982"
        郵遞區號(371) = "花蓮縣富里鄉,983"

        郵遞區號(372) = "台中市大甲區,437"
        郵遞區號(373) = "台中市大安區,439"
        郵遞區號(374) = "台中市大肚區,432"
        郵遞區號(375) = "台中市大里區,412"
        郵遞區號(376) = "台中市大雅區,428"
        郵遞區號(377) = "台中市中區,400"
        郵遞區號(378) = "台中市太平區,411"
        郵遞區號(379) = "台中市北屯區,406"
        郵遞區號(380) = "台中市北區,404"
        郵遞區號(381) = "台中市外埔區,438"
        郵遞區號(382) = "台中市石岡區,422"
        郵遞區號(383) = "台中市后里區,421"
        郵遞區號(384) = "台中市西屯區,407"
        郵遞區號(385) = "台中市西區,403"
        郵遞區號(386) = "台中市沙鹿區,433"
        郵遞區號(387) = "台中市和平區,424"
        郵遞區號(388) = "台中市東區,401"
        郵遞區號(389) = "台中市東勢區,423"
        郵遞區號(390) = "台中市南屯區,408"
        郵遞區號(391) = "台中市南區,402"
        郵遞區號(392) = "台中市烏日區,414"
        郵遞區號(393) = "台中市神岡區,429"
        郵遞區號(394) = "台中市梧棲區,435"
        郵遞區號(395) = "台中市清水區,436"
        郵遞區號(396) = "台中市新社區,426"
        郵遞區號(397) = "台中市潭子區,427"
        郵遞區號(398) = "台中市龍井區,434"
        郵遞區號(399) = "台中市豐原區,420"
        郵遞區號(400) = "台中市霧峰區,413"

        郵遞區號(401) = "台北市士林區,111"
        郵遞區號(402) = "台北市大同區,103"
        郵遞區號(403) = "台北市大安區,106"
        郵遞區號(404) = "台北市中山區,104"
        郵遞區號(405) = "台北市中正區,100"
        郵遞區號(406) = "台北市內湖區,114"
        郵遞區號(407) = "台北市文山區,116"
        郵遞區號(408) = "台北市北投區,112"
        郵遞區號(409) = "台北市松山區,105"
        郵遞區號(410) = "台北市信義區,110"
        郵遞區號(411) = "台北市南港區,115"
        郵遞區號(412) = "台北市萬華區,108"

        郵遞區號(413) = "台東縣大武鄉,965"
        郵遞區號(414) = "台東縣太麻里,963"
        郵遞區號(415) = "台東縣成功鎮,961"
        郵遞區號(416) = "台東縣池上鄉,958"
        郵遞區號(417) = "台東縣卑南鄉,954"
        郵遞區號(418) = "台東縣延平鄉,953"
        郵遞區號(419) = "台東縣東河鄉,959"
        郵遞區號(420) = "台東縣金峰鄉,964"
        郵遞區號(421) = "台東縣長濱鄉,962"
        郵遞區號(422) = "台東縣海端鄉,957"
        郵遞區號(423) = "台東縣鹿野鄉,955"
        郵遞區號(424) = "台東縣達仁鄉,966"
        郵遞區號(425) = "台東縣綠島鄉,951"
        郵遞區號(426) = "台東縣台東市,950"
        郵遞區號(427) = "台東縣關山鎮,956"
        郵遞區號(428) = "台東縣蘭嶼鄉,952"

        郵遞區號(429) = "台南市七股區,724"
        郵遞區號(430) = "台南市下營區,735"
        郵遞區號(431) = "台南市大內區,742"
        郵遞區號(432) = "台南市山上區,743"
        郵遞區號(433) = "台南市中西區,700"
        郵遞區號(434) = "台南市仁德區,717"
        郵遞區號(435) = "台南市六甲區,734"
        郵遞區號(436) = "台南市北門區,727"
        郵遞區號(437) = "台南市北區,704"
        郵遞區號(438) = "台南市左鎮區,713"
        郵遞區號(439) = "台南市永康區,710"
        郵遞區號(440) = "台南市玉井區,714"
        郵遞區號(441) = "台南市白河區,732"
        郵遞區號(442) = "台南市安平區,708"
        郵遞區號(443) = "台南市安定區,745"
        郵遞區號(444) = "台南市安南區,709"
        郵遞區號(445) = "台南市西港區,723"
        郵遞區號(446) = "台南市佳里區,722"
        郵遞區號(447) = "台南市官田區,720"
        郵遞區號(448) = "台南市東山區,733"
        郵遞區號(449) = "台南市東區,701"
        郵遞區號(450) = "台南市南化區,716"
        郵遞區號(451) = "台南市南區,702"
        郵遞區號(452) = "台南市後壁區,731"
        郵遞區號(453) = "台南市柳營區,736"
        郵遞區號(454) = "台南市將軍區,725"
        郵遞區號(455) = "台南市麻豆區,721"
        郵遞區號(456) = "台南市善化區,741"
        郵遞區號(457) = "台南市新化區,712"
        郵遞區號(458) = "台南市新市區,744"
        郵遞區號(459) = "台南市新營區,730"
        郵遞區號(460) = "台南市楠西區,715"
        郵遞區號(461) = "台南市學甲區,726"
        郵遞區號(462) = "台南市龍崎區,719"
        郵遞區號(463) = "台南市歸仁區,711"
        郵遞區號(464) = "台南市關廟區,718"
        郵遞區號(465) = "台南市鹽水區,737"
        ' Pass one compares six characters. Entries with five-character names, such as
        ' "新竹市東區,300", have their comma as sixth character, so only six-character names can match
        ' an ordinary address here; "臺北市大安區..." gives 106.
        For i = 1 To 465
            If Trim(Left(郵遞區號(i), 6)) = Trim(郵遞區號檔) Then
                找到郵遞區號 = StrRight(郵遞區號(i), 3)
                Exit For
            End If
        Next
        If Trim(找到郵遞區號) <> "" Then
            取得郵遞區號 = Trim(找到郵遞區號)
            Exit Function
        End If
        '======================================================
        郵遞區號檔 = StrLeft(聯絡地址, 5)
        ' Pass two catches five-character names: "新竹市東區光復路" fails pass one on its sixth character,
        ' then matches "新竹市東區" here and returns 300.
        For j = 1 To 465
            If Trim(Left(郵遞區號(j), 5)) = Trim(郵遞區號檔) Then
                找到郵遞區號 = StrRight(郵遞區號(j), 3)
                Exit For
            End If
        Next
        If Trim(找到郵遞區號) <> "" Then
            取得郵遞區號 = Trim(找到郵遞區號)
            Exit Function
        End If
        '=====================================================
        郵遞區號檔 = StrLeft(聯絡地址, 3)
        ' Pass three looks for the first three characters anywhere in an entry, so the first entry
        ' containing the city wins: "桃園市桃園區..." misses both earlier passes and reaches entry 82,
        ' "桃園市,330", before any district of that city, giving 330.
        For k = 1 To 465
            If InStr(郵遞區號(k), Trim(郵遞區號檔)) > 0 Then
                找到郵遞區號 = StrRight(郵遞區號(k), 3)
                Exit For
            End If
        Next
        If Trim(找到郵遞區號) <> "" Then
            取得郵遞區號 = Trim(找到郵遞區號)
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Decodes %XX and %uXXXX escapes through JScript's unescape, the reverse of StringToUtf8Code.
    ''' Errors are suppressed; if unescape throws, no value is assigned and the result is Nothing.
    ''' </summary>
    Public Function Big5ToUtf8(ByVal InputString As String) As String
        On Error Resume Next
        Big5ToUtf8 = Microsoft.JScript.GlobalObject.unescape(InputString)
    End Function

    ''' <summary>
    ''' Builds JScript escape-style text. Characters above 255 become "%u" plus hex, and other
    ''' characters outside the kept set become "%" plus hex. For example, "A中 ." gives
    ''' "A%u4e2d%20.". The hex is padded to four or two digits, as unescape reads it.
    ''' </summary>
    Public Function StringToUtf8Code(ByVal InputString As String) As String
        On Error Resume Next
        Dim CharCode As Long
        StringToUtf8Code = ""
        For ItemLen As Integer = 1 To Len(InputString)
            ' AscW gives the UTF-16 code unit, so the tests below work on Unicode values rather
            ' than on code-page bytes as Asc would.
            CharCode = AscW(Mid(InputString, ItemLen, 1))
            If CharCode > 255 Then
                StringToUtf8Code = StringToUtf8Code & "%u" & Convert.ToString(CharCode, 16).PadLeft(4, "0"c)
            Else
                ' And binds tighter than Or, so this reads as four alternatives: digits 48 to 57,
                ' A to Z at 65 to 90, a to z at 97 to 122, and the period 46. Everything else up
                ' to 255, space included, is escaped.
                If CharCode >= 48 And CharCode <= 57 Or CharCode >= 65 And CharCode <= 90 Or CharCode >= 97 And CharCode <= 122 Or CharCode = 46 Then
                    StringToUtf8Code = StringToUtf8Code & Mid(InputString, ItemLen, 1)
                Else
                    StringToUtf8Code = StringToUtf8Code & "%" & Convert.ToString(CharCode, 16).PadLeft(2, "0"c)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Escapes only the characters the system code page cannot hold: Asc reports those as 63, the
    ''' code of "?", while the character itself is not a question mark. A real "?" and every
    ''' representable character are copied unchanged, so only unmappable characters become %u
    ''' sequences that Big5ToUtf8 can turn back.
    ''' </summary>
    Public Function Utf8ToBig5(ByVal InputString As String) As String
        Dim Utf8Code As String
        Dim ItemString As String
        Utf8Code = ""
        For ItemLen As Integer = 1 To Len(InputString)
            ItemString = Mid(InputString, ItemLen, 1)
            If Asc(ItemString) = 63 And ItemString <> "?" Then
                Utf8Code = Utf8Code & StringToUtf8Code(ItemString)
            Else
                Utf8Code = Utf8Code & ItemString
            End If
        Next
        Utf8ToBig5 = Utf8Code
    End Function

    ''' <summary>
    ''' Converts one column of an Access table to Double (dbDouble) through DAO. It adds a TEMP
    ''' column, copies the data, deletes the original and renames TEMP. The table must not already
    ''' have a field named TEMP. If the column is already Double, the file is opened and closed with
    ''' no change.
    ''' </summary>
    Public Sub ChangeFieldType(ByVal DBPath As String, ByVal TableName As String, ByVal FieldName As String)
        ' A fresh DAO engine opens the file directly, apart from the shared OleDb connection.
        Dim DBEngine As New Dao.DBEngine
        Dim MyDB As Dao.Database = DBEngine.OpenDatabase(DBPath)
        Dim TB As Dao.TableDef = MyDB.TableDefs(TableName)
        If TB.Fields(FieldName).Type <> dbDouble Then
            TB.Fields.Append(TB.CreateField("TEMP", dbDouble))
            TB.Fields("TEMP").DefaultValue = 0
            ' Copies every row's value into TEMP before the original field is deleted; without
            ' this step the data would go with the old column. The table and field names go into
            ' the statement as given.
            MyDB.Execute("UPDATE " & TableName & " SET TEMP = " & FieldName & " ")
            ' The original must be deleted before TEMP can take its name, as a table cannot hold
            ' two fields with one name.
            TB.Fields.Delete(FieldName)
            TB.Fields("TEMP").Name = FieldName
            ' Closing in each branch releases the file whether or not a change was made.
            MyDB.Close()
        Else
            MyDB.Close()
        End If
    End Sub

End Module
