''' <summary>
''' Checks the customer picker opened from the export window's range arrows: its class filter and
''' its text search. OK fills the range box with the chosen id, and Esc leaves the box unchanged.
''' </summary>
Public Class PickerTests

    <Fact>
    Public Sub ThePickerFiltersByClassAndTextAndOkReturnsTheRowWhileEscReturnsNothing()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 記錄管理_記錄資料匯出)(Sub(f)
                                                f.記錄編號起.Text = ""
                                                f.記錄編號止.Text = "C002"
                                                ' The start arrow opens the picker handled next,
                                                ' whose OK returns C003. The end arrow's picker is
                                                ' left with Esc, so C002 stays.
                                                f.客戶起倒三角.PerformClick()
                                                Assert.Equal("C003", f.記錄編號起.Text)
                                                f.客戶止倒三角.PerformClick()
                                                Assert.Equal("C002", f.記錄編號止.Text)
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   [When](Of 視窗管理_客戶資料視窗)(Sub(f)
                                                ' Index 1 is class A, which holds C001 and C003.
                                                ' Typing 美 filters on key-up down to 王美麗, C003.
                                                f.分類查詢名稱.SelectedIndex = 1
                                                Assert.Equal("C001 C003", CustomerListTests.Ids(f.資料顯示))
                                                f.客戶編號.Text = "美"
                                                Raise(f.客戶編號, "OnKeyUp", New KeyEventArgs(Keys.A))
                                                Assert.Equal("C003", CustomerListTests.Ids(f.資料顯示))
                                                f.確定.PerformClick()
                                            End Sub)
                   ' Chr(27) is Esc, so this picker closes without returning a row.
                   [When](Of 視窗管理_客戶資料視窗)(Sub(f) Raise(f, "OnKeyPress", New KeyPressEventArgs(Chr(27))))
                   ClickToolbar(Main, "資料匯出")
               End Sub)
    End Sub

End Class
