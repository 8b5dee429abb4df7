''' <summary>
''' Checks the program's start against database.ddb: the main grid's columns, the PAPER_SET field
''' types, upgrades of an older schema and the daily backup rotation. Each test builds a new
''' database first, then opens the main window through the Ui module.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheStartOpensTheMainWindowChecksTheLayoutFieldsAndBacksUpTheDatabase()
        NewDatabase()
        Ui.Run(Sub()
                   ' -1 stays in place if the handler never ran, so the assertion fails.
                   Dim Columns As Integer = -1
                   [When](Of 主畫面_郵寄小幫手)(Sub(f)
                                              Columns = f.資料顯示.Columns.Count
                                              ' Closing the main window lets MyApplication.Run
                                              ' return.
                                              f.Close()
                                          End Sub)
                   Dim Program As New Global.郵寄小幫手_郵寄標簽列印系統.My.MyApplication
                   Program.Run(New String() {})
                   Assert.Equal(7, Columns)
               End Sub)
        For Each Field As String In {"TOP_BORDER", "LEFT_BORDER", "CRABWISE_RANGE", "VERTICAL_RANGE", "POSTAL_NUMBER_X", "DATA_ADDRESS_Y", "COMPANY_NUMBER_Y"}
            Assert.Equal("DOUBLE", Query("SELECT type FROM pragma_table_info('PAPER_SET') WHERE name = '" & Field & "'"))
        Next
        ' The backup is named after GetNowDate with its slashes removed.
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "DataBack", Replace(GetNowDate(), "/", "") & ".ddb")))
    End Sub

    <Fact>
    Public Sub TheStartUpgradesAnOldDatabaseKeepingItsValues()
        ' These statements make an older schema. They drop the company columns and turn
        ' LEFT_BORDER into an INTEGER column holding 7 for row 1.
        NewDatabase("ALTER TABLE CUSTOMS DROP COLUMN COMPANY_NAME", "ALTER TABLE PAPER_SET DROP COLUMN LEFT_BORDER", "ALTER TABLE PAPER_SET ADD COLUMN LEFT_BORDER INTEGER", "ALTER TABLE PAPER_SET DROP COLUMN COMPANY_NUMBER_X", "ALTER TABLE PAPER_SET DROP COLUMN COMPANY_NUMBER_Y", "ALTER TABLE PAPER_SET DROP COLUMN COMPANY_FONT_NAME", "ALTER TABLE PAPER_SET DROP COLUMN COMPANY_FONT_SIZE", "INSERT INTO PAPER_SET (MAKE_NO, LEFT_BORDER) VALUES (1, 7)")
        Ui.Run(Sub() Start())
        Assert.Equal("DOUBLE", Query("SELECT type FROM pragma_table_info('PAPER_SET') WHERE name = 'LEFT_BORDER'"))
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM pragma_table_info('CUSTOMS') WHERE name = 'COMPANY_NAME'"))
        ' The start re-added these columns, and row 1 took their defaults.
        Assert.Equal("0 0 標楷體 12", Query("SELECT COMPANY_NUMBER_X || ' ' || COMPANY_NUMBER_Y || ' ' || COMPANY_FONT_NAME || ' ' || COMPANY_FONT_SIZE FROM PAPER_SET WHERE MAKE_NO = 1"))
        Query("INSERT INTO PAPER_SET (MAKE_NO) VALUES (2)")
        ' A new row gets 0.0. The old 7 now reads back as 7.0, so the start kept the value while
        ' changing the column to DOUBLE.
        Assert.Equal("7.0 0.0", Query("SELECT group_concat(LEFT_BORDER, ' ') FROM (SELECT LEFT_BORDER FROM PAPER_SET ORDER BY MAKE_NO)"))
    End Sub

    <Fact>
    Public Sub TheStartKeepsTheNewestBackupsAndRemovesTheOldestWhateverOrderTheyWereMadeIn()
        NewDatabase()
        Dim Backups As String = IO.Path.Combine(Folder, "DataBack")
        IO.Directory.CreateDirectory(Backups)
        ' Nine backups from 1 to 9 days old are written out of order. The start adds today's
        ' backup, so the kept files are 0–6 days old, and 7, 8 and 9 are removed.
        For Each Age As Integer In {4, 9, 1, 6, 2, 8, 3, 7, 5}
            IO.File.WriteAllText(IO.Path.Combine(Backups, Format(Date.Today.AddDays(-Age), "yyyyMMdd") & ".ddb"), "")
        Next
        Ui.Run(Sub() Start())
        Dim Kept As New List(Of String)
        For Age As Integer = 0 To 6
            Kept.Add(Format(Date.Today.AddDays(-Age), "yyyyMMdd") & ".ddb")
        Next
        Assert.Equal(Kept.OrderBy(Function(Name) Name), IO.Directory.GetFiles(Backups).Select(Function(File) IO.Path.GetFileName(File)).OrderBy(Function(Name) Name))
    End Sub

End Class
