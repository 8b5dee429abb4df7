''' <summary>
''' Exercises adding, editing and deleting customers from the main window through F2, F3 and F4, a
''' grid double-click, the toolbar and the grid's menu items. Each test seeds the shared database
''' and queues the handler for the record window and the message answers in the order they will be
''' met. It then fires the key or click, and afterwards checks both the grid and the CUSTOMS table.
''' </summary>
Public Class CustomerRecordTests

    <Fact>
    Public Sub F2AddsACustomerWithTheZipCodeOfItsAddress()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 基本資料_客戶基本資料新增視窗)(Sub(f)
                                                        f.客戶編號.Text = "C010"
                                                        f.客戶名稱.Text = "林志明"
                                                        f.聯絡地址.Text = "臺北市中山區南京東路"
                                                        ' The zip code is filled when the address box loses
                                                        ' focus; 中山區 in 臺北市 gives 104.
                                                        Raise(f.聯絡地址, "OnLostFocus", EventArgs.Empty)
                                                        Assert.Equal("104", f.郵遞區號.Text)
                                                        ' Index 2 picks class B, and the saved row carries
                                                        ' both the id B and its name 廠商.
                                                        f.客戶分類.SelectedIndex = 2
                                                        f.存入離開.PerformClick()
                                                    End Sub)
                   Answer()
                   ' The main form's key handler opens the add window, so its handler and the
                   ' answer to the completion message must already be queued.
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F2))
                   Assert.Equal({"客戶資料新增完成!"}, Messages)
                   ' The refreshed list shows the new id last, in id order.
                   Assert.Equal("C001 C002 C003 C010", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        Assert.Equal("林志明|104|B|廠商", Query("SELECT CV_NAME || '|' || CV_ADDRESS_ZIP || '|' || CV_CLASS_ID || '|' || CV_CLASS_NOTE FROM CUSTOMS WHERE CV_ID = 'C010'"))
    End Sub

    <Fact>
    Public Sub AddRefusesABlankOrKnownIdAndAsksBeforeTakingAKnownName()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 基本資料_客戶基本資料新增視窗)(Sub(f)
                                                        ' Saving with no id is refused first; then C001
                                                        ' collides with a seeded id.
                                                        f.存入離開.PerformClick()
                                                        f.客戶編號.Text = "C001"
                                                        f.客戶名稱.Text = "某人"
                                                        f.存入離開.PerformClick()
                                                        f.客戶編號.Text = "C011"
                                                        ' 王小明 is already the name of C001, so saving asks
                                                        ' first. The No leaves the window open, and 新增加入
                                                        ' asks again; that Yes saves C011 and clears the id
                                                        ' box.
                                                        f.客戶名稱.Text = "王小明"
                                                        f.存入離開.PerformClick()
                                                        f.新增加入.PerformClick()
                                                        Assert.Equal("", f.客戶編號.Text)
                                                        f.關閉退出.PerformClick()
                                                    End Sub)
                   ' The answers go, in order: the blank-id message, the duplicate-id message, No
                   ' to the first name question, Yes to the second.
                   Answer()
                   Answer()
                   Answer("No")
                   Answer("Yes")
                   ClickToolbar(Main, "新增記錄")
                   Assert.Equal({"客戶編號不可為空白!", "客戶編號輸入重覆,請重新輸入!", "在資料庫內發現相同的客戶名稱，您是否要在建立新的客戶名稱相同的客戶?", "在資料庫內發現相同的客戶名稱，您是否要在建立新的客戶名稱相同的客戶?"}, Messages)
               End Sub)
        ' A count of exactly one shows that the No saved nothing and the Yes saved once.
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM CUSTOMS WHERE CV_ID = 'C011'"))
    End Sub

    <Fact>
    Public Sub ADoubleClickEditsTheCustomerWithItsClassAndTheListShowsTheChange()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   ' The edit window loads the row of the current cell, C002, and shows its class
                   ' by name in the combo.
                   [When](Of 基本資料_客戶基本資料修改視窗)(Sub(f)
                                                        Assert.Equal("C002", f.客戶編號.Text)
                                                        Assert.Equal("陳大華", f.客戶名稱.Text)
                                                        Assert.Equal("廠商", f.客戶分類.Text)
                                                        f.客戶編號.Text = "C009"
                                                        f.公司名稱.Text = "華新公司"
                                                        f.存入離開.PerformClick()
                                                    End Sub)
                   Answer()
                   ' Row 1 (C002) is made current before the event, and the event's own row index
                   ' is also 1.
                   Main.資料顯示.CurrentCell = Main.資料顯示.Rows(1).Cells("CV_ID")
                   Raise(Main.資料顯示, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 1))
                   Assert.Equal({"客戶資料修改完成!"}, Messages)
                   ' The list is reloaded in id order with C009 now last, and the selection
                   ' follows the edited record to row 2.
                   Assert.Equal("C001 C003 C009", CustomerListTests.Ids(Main.資料顯示))
                   Assert.True(Main.資料顯示.Rows(2).Cells("CV_ID").Selected)
               End Sub)
        ' Changing the id keeps the class B and stores the new company name.
        Assert.Equal("華新公司|B", Query("SELECT COMPANY_NAME || '|' || CV_CLASS_ID FROM CUSTOMS WHERE CV_ID = 'C009'"))
    End Sub

    <Fact>
    Public Sub EditRefusesAnIdThatAnotherCustomerHas()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 基本資料_客戶基本資料修改視窗)(Sub(f)
                                                        ' F3 edits the current row, which is the first one,
                                                        ' C001. Taking C003's id is refused, and the window
                                                        ' is closed without saving.
                                                        f.客戶編號.Text = "C003"
                                                        f.存入離開.PerformClick()
                                                        f.關閉退出.PerformClick()
                                                    End Sub)
                   Answer()
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F3))
                   Assert.Equal({"此客戶編號已有使用記錄，請重新輸入!"}, Messages)
               End Sub)
        ' C001 still exists, so the refused change left the record alone.
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM CUSTOMS WHERE CV_ID = 'C001'"))
    End Sub

    <Fact>
    Public Sub F4DeletesTheCurrentCustomerAfterTheConfirmation()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   Main.資料顯示.CurrentCell = Main.資料顯示.Rows(1).Cells("CV_ID")
                   ' Each F4 asks first. The No leaves the list as it is, and the Yes deletes
                   ' C002, the row made current above.
                   Answer("No")
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F4))
                   Answer("Yes")
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F4))
                   ' Messages(1) is the question from the second F4, and it names the id of the
                   ' current row.
                   Assert.Equal("您是否確定要將資料編號：C002 此筆的資料刪除嗎?", Messages(1))
                   Assert.Equal("C001 C003", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        Assert.Equal("C001 C003", Query("SELECT group_concat(CV_ID, ' ') FROM CUSTOMS"))
    End Sub

    <Fact>
    Public Sub TheContextMenuDeletesTheSelectedRows()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   ' Rows 0 and 2 are selected without touching row 1, and a single Yes deletes
                   ' both C001 and C003.
                   Main.資料顯示.ClearSelection()
                   Main.資料顯示.Rows(0).Selected = True
                   Main.資料顯示.Rows(2).Selected = True
                   Answer("Yes")
                   Main.刪除選取的記錄.PerformClick()
                   Assert.Equal("C002", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        Assert.Equal("C002", Query("SELECT group_concat(CV_ID, ' ') FROM CUSTOMS"))
    End Sub

    <Fact>
    Public Sub TheSelectedRowsTakeANewClass()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   Main.資料顯示.ClearSelection()
                   Main.資料顯示.Rows(0).Selected = True
                   Main.資料顯示.Rows(2).Selected = True
                   ' The first opening inserts class AA while the window is open, then closes
                   ' without a change.
                   [When](Of 記錄管理_批次修改資料類別)(Sub(f)
                                                    Query("INSERT INTO CLASSSET VALUES ('',0,'客戶類別','AA','同事')")
                                                    f.關閉退出.PerformClick()
                                                End Sub)
                   [When](Of 記錄管理_批次修改資料類別)(Sub(f)
                                                    ' The batch window lists the two selected rows. With
                                                    ' AA now in CLASSSET, index 3 is expected to be B,
                                                    ' and 資料匯入 applies it to those rows.
                                                    Assert.Equal(2, f.資料顯示.Rows.Count)
                                                    f.分類查詢名稱.SelectedIndex = 3
                                                    f.資料匯入.PerformClick()
                                                End Sub)
                   ' There are two clicks, one for each queued handler, consumed in order.
                   Main.變更選取記錄的資料類別.PerformClick()
                   Main.變更選取記錄的資料類別.PerformClick()
                   ' The batch change leaves every customer in the list.
                   Assert.Equal("C001 C002 C003", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        ' DISTINCT over all customers gives a single pair, so C001 and C003 took B and its name
        ' 廠商, like C002.
        Assert.Equal("B|廠商", Query("SELECT group_concat(DISTINCT CV_CLASS_ID || '|' || CV_CLASS_NOTE) FROM CUSTOMS"))
    End Sub

End Class
