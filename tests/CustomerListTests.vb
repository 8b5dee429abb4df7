''' <summary>
''' Checks the main customer grid: what the class filter and the name search leave in it, and that a
''' column width survives a restart until it is reset. The shared seed TwoClasses and the Ids helper
''' are reused by the other test classes.
''' </summary>
Public Class CustomerListTests

    ''' <summary>
    ''' Two classes, A and B, and three customers: C001 and C003 in A, C002 in B. Every later assert
    ''' on ids counts on these rows.
    ''' </summary>
    Public Shared ReadOnly TwoClasses As String() = {
        "INSERT INTO CLASSSET VALUES ('',0,'客戶類別','A','親友')",
        "INSERT INTO CLASSSET VALUES ('',0,'客戶類別','B','廠商')",
        "INSERT INTO CUSTOMS VALUES ('',0,'C001','王小明','','臺北市大安區信義路','106','','A','親友','')",
        "INSERT INTO CUSTOMS VALUES ('',0,'C002','陳大華','大華公司','臺中市中區','400','','B','廠商','')",
        "INSERT INTO CUSTOMS VALUES ('',0,'C003','王美麗','','高雄市新興區','800','','A','親友','')"}

    ''' <summary>
    ''' Joins the CV_ID cell of each grid row with single spaces, e.g. "C001 C002 C003". The
    ''' trailing space is trimmed, and an empty grid gives "".
    ''' </summary>
    Public Shared Function Ids(ByVal Grid As DataGridView) As String
        Ids = ""
        For Each Row As DataGridViewRow In Grid.Rows
            Ids = Ids & Row.Cells("CV_ID").Value & " "
        Next
        Return Trim(Ids)
    End Function

    <Fact>
    Public Sub TheStartListsEveryCustomerAndTheClassFilterShowsOneClass()
        NewDatabase(TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   Assert.Equal("C001 C002 C003", Ids(Main.資料顯示))
                   ' Index 2 leaves only C002, the one customer in B; index 0 brings every
                   ' customer back.
                   Main.分類查詢名稱.SelectedIndex = 2
                   Assert.Equal("C002", Ids(Main.資料顯示))
                   Main.分類查詢名稱.SelectedIndex = 0
                   Assert.Equal("C001 C002 C003", Ids(Main.資料顯示))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheNameSearchNarrowsAsYouTypeAndColumnWidthsAreKeptOrReset()
        NewDatabase(TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   Main.客戶名稱查詢.Text = "王"
                   ' The search runs on key-up, so the event is raised after the text is set; "王"
                   ' matches C001 and C003.
                   Raise(Main.客戶名稱查詢, "OnKeyUp", New KeyEventArgs(Keys.A))
                   Assert.Equal("C001 C003", Ids(Main.資料顯示))
                   Main.資料顯示.Columns("CV_NAME").Width = 150
                   ' Closing and starting again shows that the width of 150 is saved; the reset
                   ' item then returns it to 280.
                   Main.Close()
                   Main = Start()
                   Assert.Equal(150, Main.資料顯示.Columns("CV_NAME").Width)
                   Main.回復預設的欄位寬度.PerformClick()
                   Assert.Equal(280, Main.資料顯示.Columns("CV_NAME").Width)
               End Sub)
    End Sub

End Class
