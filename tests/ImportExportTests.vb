''' <summary>
''' Checks importing customers from a CSV file and exporting a range of them to one. Both tests
''' share CsvFile in the temp folder. The export test writes the file, clears the notes, and imports
''' it back through the Import helper, so the round trip shows the file carries the note field.
''' </summary>
Public Class ImportExportTests

    ''' <summary>
    ''' Both tests use this path and it is never deleted, so each test writes the file before
    ''' reading it.
    ''' </summary>
    Private Shared ReadOnly CsvFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "customers.csv")

    ''' <summary>
    ''' Imports CsvFile through the main window's 記錄資料匯入.
    ''' </summary>
    Private Shared Sub Import(ByVal Main As 主畫面_郵寄小幫手)
        ' The window handler and the answer to the completion message are queued before the menu
        ' click that opens the window.
        [When](Of 記錄管理_記錄資料匯入)(Sub(f)
                                     f.匯入檔案名稱.Text = CsvFile
                                     f.資料匯入.PerformClick()
                                 End Sub)
        Answer()
        Main.記錄資料匯入.PerformClick()
    End Sub

    <Fact>
    Public Sub ImportAddsNewIdsAndUpdatesKnownOnes()
        ' C030 is seeded only for user 其他, so importing C030 must add a row for the blank user
        ' instead of changing that one.
        NewDatabase(CustomerListTests.TwoClasses.Concat({"INSERT INTO CUSTOMS VALUES ('其他',1,'C030','別人的','','','','','','','')"}).ToArray())
        ' The fields in order are: id, name, company, address, zip, an empty field, class id,
        ' class name, note, and a trailing empty field. Quotes around a field keep an embedded
        ' comma inside it.
        IO.File.WriteAllText(CsvFile, "C001,王大明,,臺北市中正區,100,,A,親友,老朋友," & vbLf & "C020,""林小芳"",芳記,高雄市鹽埕區,803,,B,廠商,新客戶," & vbLf & "C030,李四,,""臺南市中西區,民族路"",700,,A,親友,," & vbLf)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   Import(Main)
                   Assert.Equal({"資料匯入完成!"}, Messages)
                   Assert.True(Main.Enabled)
                   ' C001 is updated in place, and C020 and C030 are added; all are listed in id
                   ' order.
                   Assert.Equal("C001 C002 C003 C020 C030", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        Assert.Equal("王大明|老朋友", Query("SELECT CV_NAME || '|' || CV_NOTE FROM CUSTOMS WHERE CV_ID = 'C001'"))
        Assert.Equal("林小芳|芳記|803|B|新客戶", Query("SELECT CV_NAME || '|' || COMPANY_NAME || '|' || CV_ADDRESS_ZIP || '|' || CV_CLASS_ID || '|' || CV_NOTE FROM CUSTOMS WHERE CV_ID = 'C020'"))
        ' The quoted address keeps its comma, and the USER_ID filter picks the imported row, not
        ' the seeded one.
        Assert.Equal("李四|臺南市中西區,民族路|700", Query("SELECT CV_NAME || '|' || CV_ADDRESS || '|' || CV_ADDRESS_ZIP FROM CUSTOMS WHERE USER_ID = '' AND CV_ID = 'C030'"))
    End Sub

    <Fact>
    Public Sub AnExportedRangeImportsBackWithItsNotes()
        NewDatabase(CustomerListTests.TwoClasses.Concat({"UPDATE CUSTOMS SET CV_NOTE = '常客' WHERE CV_ID = 'C002'"}).ToArray())
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 記錄管理_記錄資料匯出)(Sub(f)
                                                ' The file dialog is closed by the handler queued
                                                ' below, so the file name stays empty.
                                                f.檔案倒三角.PerformClick()
                                                Assert.Equal("", f.匯出檔案名稱.Text)
                                                f.記錄編號起.Text = "C002"
                                                f.記錄編號止.Text = "C003"
                                                ' A path inside a missing folder fails; the export
                                                ' button is enabled again, so the window can retry.
                                                f.匯出檔案名稱.Text = IO.Path.Combine(Folder, "沒有的資料夾", "customers.csv")
                                                f.資料匯出.PerformClick()
                                                Assert.True(f.資料匯出.Enabled)
                                                f.匯出檔案名稱.Text = CsvFile
                                                ' The range C002 to C003 gives two lines, the first
                                                ' being C002 with its note 常客.
                                                f.資料匯出.PerformClick()
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   ' The file dialog is closed, as its Cancel button does.
                   Pending.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(d) d.GetType().Name = "DialogForm", Sub(d) d.Close()))
                   ' The first answer dismisses the message from the failed export; the second
                   ' dismisses the completion message, Messages(1).
                   Answer()
                   Answer()
                   Main.記錄資料匯出.PerformClick()
                   Assert.Equal("記錄資料匯出完成!", Messages(1))
                   Assert.Equal("C002,陳大華,大華公司,臺中市中區,400,,B,廠商,常客,", IO.File.ReadAllLines(CsvFile)(0))
                   Assert.Equal(2, IO.File.ReadAllLines(CsvFile).Length)
                   ' The notes are cleared so that only the import can bring 常客 back.
                   Query("UPDATE CUSTOMS SET CV_NOTE = ''")
                   Import(Main)
               End Sub)
        Assert.Equal("常客", Query("SELECT CV_NOTE FROM CUSTOMS WHERE CV_ID = 'C002'"))
    End Sub

End Class
