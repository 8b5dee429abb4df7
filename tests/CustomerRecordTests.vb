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
                                                        Raise(f.聯絡地址, "OnLostFocus", EventArgs.Empty)
                                                        Assert.Equal("104", f.郵遞區號.Text)
                                                        f.客戶分類.SelectedIndex = 2
                                                        f.存入離開.PerformClick()
                                                    End Sub)
                   Answer()
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F2))
                   Assert.Equal({"客戶資料新增完成!"}, Messages)
                   Assert.Equal("C001 C002 C003 C010", CustomerListTests.Ids(Main.資料顯示))
               End Sub)
        Assert.Equal("林志明|104|B|廠商", Query("SELECT CV_NAME || '|' || CV_ADDRESS_ZIP || '|' || CV_CLASS_ID || '|' || CV_CLASS_NOTE FROM CUSTOMS WHERE CV_ID = 'C010'"))
    End Sub

End Class
