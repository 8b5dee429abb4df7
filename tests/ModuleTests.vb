''' <summary>
''' Tests module helpers directly: the zip lookup, CVal, the Big5 escaping pair, line wrapping, and
''' the admin settings store. Only the settings test needs a started program.
''' </summary>
Public Class ModuleTests

    <Fact>
    Public Sub TheZipCodeComesFromTheDistrictThenTheShortDistrictThenTheCity()
        ' 大安區 gives 106, and 中區 and 桃園區 give their codes. Padding around a bare city name, or a
        ' place the lookup does not know, gives "".
        Assert.Equal("106", 取得郵遞區號("臺北市大安區信義路三段"))
        Assert.Equal("400", 取得郵遞區號("臺中市中區三民路"))
        Assert.Equal("330", 取得郵遞區號("桃園市桃園區中正路"))
        Assert.Equal("", 取得郵遞區號(" 台北 "))
        Assert.Equal("", 取得郵遞區號("火星市殖民區"))
    End Sub

    <Fact>
    Public Sub CValReadsTheLeadingNumberWithoutCommasOrPercentSigns()
        ' Commas and the percent sign are dropped. "元12" gives 0 because it has no leading number.
        Assert.Equal(12345.6, CVal("12,345.6%"))
        Assert.Equal(0.0, CVal("元12"))
    End Sub

    <Fact>
    Public Sub NamesOutsideBig5AreEscapedAndComeBack()
        ' Characters outside Big5 become %u escapes of their code points, while ASCII and 王 pass
        ' through unchanged; Big5ToUtf8 reverses this.
        Assert.Equal("王%u4eecA?", Utf8ToBig5("王们A?"))
        Assert.Equal("王们A?", Big5ToUtf8(Utf8ToBig5("王们A?")))
        Assert.Equal("Vi%u1ec7t%u01a1", Utf8ToBig5("Việtơ"))
        Assert.Equal("Việtơ", Big5ToUtf8(Utf8ToBig5("Việtơ")))
    End Sub

    <Fact>
    Public Sub WrappedTextKeepsEveryLineAfterSeveralCharactersOverflowALineEnd()
        Assert.Equal("A中中", GetStrLine("A" & StrDup(12, "中") & "Z", 6, 1))
        Assert.Equal("中中中", GetStrLine("A" & StrDup(12, "中") & "Z", 6, 4))
        Assert.Equal("中Z", GetStrLine("A" & StrDup(12, "中") & "Z", 6, 5))
    End Sub

    <Fact>
    Public Sub AdminSettingsStartAtTheirDefaultAndLongValuesAreCutWithoutSplittingACharacter()
        NewDatabase()
        Ui.Run(Sub()
                   Start()
                   ' The default is stored trimmed on the first read; a later read with another
                   ' default returns the stored value.
                   Assert.Equal("預設", GetAdminSystemSet("測試設定", " 預設 "))
                   Assert.Equal("預設", GetAdminSystemSet("測試設定", "其他"))
                   WriteAdminSystemSet("測試設定", "A" & StrDup(45, "中"))
                   ' A value of 45 characters comes back as A and 39 中, cut on a character
                   ' boundary.
                   Assert.Equal("A" & StrDup(39, "中"), GetAdminSystemSet("測試設定", ""))
               End Sub)
        ' A single row shows the write replaced the setting rather than adding a second one.
        Assert.Equal(1L, Query("SELECT COUNT(*) FROM SYSTEM_DATA WHERE DATA_NOTE = '測試設定'"))
    End Sub

End Class
