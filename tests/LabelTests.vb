''' <summary>
''' Checks the label layout windows and the label preview. The layout tests add, edit and delete
''' PAPER_SET rows through the list window and its add and edit windows. The preview tests print a
''' customer range and read where each label lands from the preview window's command grid, which
''' Commands turns into short strings. Caption finds the label a user sees beside a box, so captions
''' are checked by position rather than by control name.
''' </summary>
Public Class LabelTests

    ''' <summary>
    ''' A single layout row named 兩欄, with its values given in PAPER_SET's column order; the
    ''' positions asserted below follow from them.
    ''' </summary>
    Public Shared ReadOnly TwoAcross As String = "INSERT INTO PAPER_SET VALUES ('',0,1,'兩欄',10,5,2,1,90,40,5,5,'標楷體',12,20,15,'標楷體',12,5,25,'標楷體',12,1,0,0,1,1,1,20,20,'標楷體',10)"

    ''' <summary>
    ''' The queued PrintShow commands of one kind, as "page:X,Y:content".
    ''' </summary>
    Public Shared Function Commands(ByVal Table As DataGridView, ByVal Kind As String) As List(Of String)
        ' Rows whose 指令名稱 differs from Kind are skipped. A row on page 1 with X1 20, Y1 40 and
        ' empty content gives "1:20,40:". Grid order is kept, which the array asserts depend on.
        Commands = New List(Of String)
        For Each Row As DataGridViewRow In Table.Rows
            If Row.Cells("指令名稱").Value = Kind Then Commands.Add(Row.Cells("頁數").Value & ":" & Row.Cells("X1").Value & "," & Row.Cells("Y1").Value & ":" & Row.Cells("內容").Value)
        Next
    End Function

    ''' <summary>
    ''' The text of the label just left of Box on the same line, as the user reads it.
    ''' </summary>
    Public Shared Function Caption(ByVal Box As Control) As String
        ' Keeps labels under the same parent whose Top is within 10 pixels of the box and whose
        ' Left is smaller, then takes the one with the smallest gap. First throws if no label
        ' qualifies.
        Return Box.Parent.Controls.OfType(Of Label)().Where(Function(l) Math.Abs(l.Top - Box.Top) < 10 AndAlso l.Left < Box.Left).OrderBy(Function(l) Box.Left - l.Left).First().Text
    End Function

    <Fact>
    Public Sub TheLayoutListPreviewsTheSelectedLayoutAndAddsOneWithANameAndTheChosenFontSize()
        NewDatabase(TwoAcross)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 標籤設定_標籤列印位置設定)(Sub(f)
                                                    ' Opening the list window shows the first layout and
                                                    ' builds its preview. There are two Line commands,
                                                    ' at x 20 and x 376, and the sample text uses
                                                    ' placeholders in place of a record.
                                                    Assert.Equal("兩欄", f.資料顯示.Rows(0).Cells("格式名稱").Value)
                                                    Assert.Equal("紙張的上邊界：", Caption(f.紙張上邊界))
                                                    Assert.Equal(Drawing.Printing.PrinterSettings.InstalledPrinters.Count, f.印表機.Items.Count)
                                                    Assert.Equal({"1:20,40:", "1:376,40:"}, Commands(f.指令記錄表, "Line").ToArray())
                                                    Assert.Contains("1:99,99:(記錄編號)記錄名稱 鈞啟", Commands(f.指令記錄表, "PrintString"))
                                                    ' In this layout the company placeholder is drawn at
                                                    ' size 10.
                                                    Assert.Equal("10", f.指令記錄表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("內容").Value = "公司名稱").Cells("字型大小").Value)
                                                    Assert.NotNull(f.畫布.Image)
                                                    ' Adding opens the add window handled below. After
                                                    ' it saves, the list holds two rows with the new one
                                                    ' selected, and its across count of 3 is shown.
                                                    f.資料新增.PerformClick()
                                                    Assert.Equal(2, f.資料顯示.Rows.Count)
                                                    Assert.True(f.資料顯示.Rows(1).Cells("格式名稱").Selected)
                                                    Assert.Equal("3", f.橫向列印張數.Text)
                                                    Assert.True(f.Enabled)
                                                    f.關閉退出.PerformClick()
                                                End Sub)
                   [When](Of 標籤設定_標籤列印位置新增)(Sub(f)
                                                    Assert.Equal("紙張的上邊界：", Caption(f.紙張上邊界))
                                                    Assert.Equal("列印記錄編號記錄名稱後方", f.列印記錄編號記錄名稱後方.Text)
                                                    ' Saving with a blank name is refused with the
                                                    ' single message answered below; the second save
                                                    ' goes through.
                                                    f.存入離開.PerformClick()
                                                    f.紙張格式名稱.Text = "三欄"
                                                    f.橫向列印張數.Text = "3"
                                                    f.縱向列印張數.Text = "8"
                                                    ' The one font size box sets all four font sizes, as
                                                    ' the final query shows 16 four times.
                                                    f.字體大小.Text = "16"
                                                    f.存入離開.PerformClick()
                                                End Sub)
                   Answer()
                   ClickToolbar(Main, "標籤設定")
                   Assert.Equal({"紙張格式名稱不可為空白!"}, Messages)
               End Sub)
        ' The new layout is stored under MAKE_NO 2.
        Assert.Equal("2|三欄|3|8|16|16|16|16", Query("SELECT MAKE_NO || '|' || PAPER_NAME || '|' || CRABWISE_COUNT || '|' || VERTICAL_COUNT || '|' || POSTAL_FONT_SIZE || '|' || NAME_FONT_SIZE || '|' || ADDRESS_FONT_SIZE || '|' || COMPANY_FONT_SIZE FROM PAPER_SET WHERE MAKE_NO = 2"))
    End Sub

    <Fact>
    Public Sub ALayoutIsEditedWithItsFontSizeAndDeletedAfterTheConfirmation()
        NewDatabase(TwoAcross)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 標籤設定_標籤列印位置設定)(Sub(f)
                                                    ' The edit window opens from 資料修改; when it returns,
                                                    ' the list shows the new name and the font box shows
                                                    ' 16.
                                                    f.資料修改.PerformClick()
                                                    Assert.Equal("雙欄", f.資料顯示.Rows(0).Cells("格式名稱").Value)
                                                    Assert.Equal("16", f.郵遞區號文字大小.Text)
                                                    ' The edit is already saved when this query runs:
                                                    ' name 雙欄, top border 12.5, and 16 for every font
                                                    ' size.
                                                    Assert.Equal("雙欄|12.5|16|16|16|16", Query("SELECT PAPER_NAME || '|' || TOP_BORDER || '|' || POSTAL_FONT_SIZE || '|' || NAME_FONT_SIZE || '|' || ADDRESS_FONT_SIZE || '|' || COMPANY_FONT_SIZE FROM PAPER_SET"))
                                                    ' The delete question names the edited layout, and
                                                    ' the Yes empties both the list and the table.
                                                    f.資料刪除.PerformClick()
                                                    Assert.Equal(0, f.資料顯示.Rows.Count)
                                                    f.關閉退出.PerformClick()
                                                End Sub)
                   [When](Of 標籤設定_標籤列印位置修改)(Sub(f)
                                                    Assert.Equal("兩欄", f.紙張格式名稱.Text)
                                                    Assert.Equal("紙張的上邊界：", Caption(f.紙張上邊界))
                                                    ' The edit window starts from the seeded layout,
                                                    ' with name 兩欄 and font 12.
                                                    Assert.Equal("12", f.字體大小.Text)
                                                    f.紙張格式名稱.Text = "雙欄"
                                                    f.紙張上邊界.Text = "12.5"
                                                    f.字體大小.Text = "16"
                                                    f.存入離開.PerformClick()
                                                End Sub)
                   Answer("Yes")
                   Main.標籤列印位置設定.PerformClick()
                   Assert.Equal({"您是否確定要刪除 雙欄 此筆標籤格式設定資料?"}, Messages)
               End Sub)
        Assert.Equal(0L, Query("SELECT COUNT(*) FROM PAPER_SET"))
    End Sub

    <Fact>
    Public Sub PreviewPutsOneLabelForEachCustomerInItsPlaceWithNoBlankPageAfterARangeThatFillsItsLastSheet()
        NewDatabase(CustomerListTests.TwoClasses.Concat({TwoAcross}).ToArray())
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 標籤列印_標籤列印作業)(Sub(f)
                                                f.記錄編號起.Text = "C001"
                                                f.記錄編號止.Text = "C003"
                                                ' Index 1 starts at the second label slot. With two
                                                ' labels across, C001 takes the right slot of page 1
                                                ' at x 455, and C002 and C003 fill page 2, so no
                                                ' third page is made.
                                                f.開始張數.SelectedIndex = 1
                                                f.列印時加印方框.Checked = True
                                                f.預覽列印.PerformClick()
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   [When](Of PrintShow)(Sub(f)
                                            ' Only the name lines end with 鈞啟, which leaves out
                                            ' the rest of each label's text.
                                            Assert.Equal({"1:455,99:(C001)王小明 鈞啟", "2:99,99:(C002)陳大華 鈞啟", "2:455,99:(C003)王美麗 鈞啟"}, Commands(f.指令記錄表, "PrintString").Where(Function(c) c.EndsWith("鈞啟")).ToArray())
                                            ' The Line commands follow the three used slots: the
                                            ' right one on page 1 and both on page 2.
                                            Assert.Equal({"1:376,40:", "2:20,40:", "2:376,40:"}, Commands(f.指令記錄表, "Line").ToArray())
                                            Assert.Equal("10", f.指令記錄表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("內容").Value = "大華公司").Cells("字型大小").Value)
                                            ' There are two pages in all, so the end page box
                                            ' shows 2.
                                            Assert.Equal("共 2 頁 之 第 1 頁", f.頁數顯示.Text)
                                            Assert.Equal("2", f.終止頁數.Text)
                                            f.關閉.PerformClick()
                                        End Sub)
                   ClickToolbar(Main, "標籤列印")
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewTakesARangePickedFromTheCustomerWindowInZipOrder()
        NewDatabase(CustomerListTests.TwoClasses.Concat({TwoAcross, "INSERT INTO CUSTOMS VALUES ('',0,'C004','張三','','臺北市中正區','100','','B','廠商','')"}).ToArray())
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 標籤列印_標籤列印作業)(Sub(f)
                                                ' Each arrow opens the customer picker, and the two
                                                ' handlers below are used in order. The first picker
                                                ' returns C002, which the start box then shows.
                                                f.記錄編號起倒三角.PerformClick()
                                                f.記錄編號止倒三角.PerformClick()
                                                Assert.Equal("C002", f.記錄編號起.Text)
                                                f.依郵遞區後排序.Checked = True
                                                f.預覽列印.PerformClick()
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   [When](Of 視窗管理_客戶資料視窗)(Sub(f)
                                                ' The grid starts on C001; Down, Down, Up leaves it
                                                ' on C002, which OK returns.
                                                For Each Key As Keys In {Keys.Down, Keys.Down, Keys.Up}
                                                    Raise(f.客戶編號, "OnKeyDown", New KeyEventArgs(Key))
                                                Next
                                                f.確定.PerformClick()
                                            End Sub)
                   [When](Of 視窗管理_客戶資料視窗)(Sub(f)
                                                f.資料顯示.CurrentCell = f.資料顯示.Rows(3).Cells(0)
                                                ' ProcessCmdKey is not public, so it is called
                                                ' through reflection to press Enter on row 3, C004.
                                                f.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New Message(), Keys.Enter})
                                            End Sub)
                   [When](Of PrintShow)(Sub(f)
                                            ' Sorting by zip orders the range C002 to C004 as C004
                                            ' (100), C002 (400), C003 (800), filling page 1 and
                                            ' then the left slot of page 2.
                                            Assert.Equal({"1:99,99:(C004)張三 鈞啟", "1:455,99:(C002)陳大華 鈞啟", "2:99,99:(C003)王美麗 鈞啟"}, Commands(f.指令記錄表, "PrintString").Where(Function(c) c.EndsWith("鈞啟")).ToArray())
                                            f.關閉.PerformClick()
                                        End Sub)
                   ' Here the print window is opened from the menu item rather than the toolbar.
                   Main.標簽列印.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub LabelPrintingWithNoLayoutSaysSoAndCloses()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   ' With no layout in PAPER_SET, the print command shows one message and opens no
                   ' window, and the main window stays enabled.
                   Answer()
                   ClickToolbar(Main, "標籤列印")
                   Assert.Equal({"您尚未設定標籤列印格式，請您先設定好標籤列印格式後再使用本功能!"}, Messages)
                   Assert.True(Main.Enabled)
               End Sub)
    End Sub

End Class
