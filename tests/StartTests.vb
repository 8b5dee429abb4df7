Public Class StartTests

    <Fact>
    Public Sub TheStartOpensTheMainWindowChecksTheLayoutFieldsAndBacksUpTheDatabase()
        NewDatabase()
        Ui.Run(Sub()
                   Dim Columns As Integer = -1
                   [When](Of 主畫面_郵寄小幫手)(Sub(f)
                                              Columns = f.資料顯示.Columns.Count
                                              f.Close()
                                          End Sub)
                   Dim Program As New Global.郵寄小幫手_郵寄標簽列印系統.My.MyApplication
                   Program.Run(New String() {})
                   Assert.Equal(7, Columns)
               End Sub)
        For Each Field As String In {"TOP_BORDER", "LEFT_BORDER", "CRABWISE_RANGE", "VERTICAL_RANGE", "POSTAL_NUMBER_X", "DATA_ADDRESS_Y", "COMPANY_NUMBER_Y"}
            Assert.Equal("DOUBLE", Query("SELECT type FROM pragma_table_info('PAPER_SET') WHERE name = '" & Field & "'"))
        Next
        Assert.True(IO.File.Exists(IO.Path.Combine(Folder, "DataBack", Replace(GetNowDate(), "/", "") & ".ddb")))
    End Sub

End Class
