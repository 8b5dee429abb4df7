''' <summary>
''' Checks database compaction and the About and exit commands. The compaction test runs one
''' compaction that succeeds and one on a file damaged after its first page that fails. It shows
''' that both leave no Bdatabase.ddb behind and leave the program usable. The other test checks that
''' both About entries open the window and both exit entries ask before leaving.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub CompactionLeavesTheProgramWorkingOnTheCompactedDatabase()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 資料庫_資料庫壓縮作業)(Sub(f) f.開始壓縮.PerformClick())
                   Answer()
                   ClickToolbar(Main, "資料壓縮")
                   Assert.Equal("資料庫壓縮作業已完成!", Messages(0))
                   ' A successful run leaves no Bdatabase.ddb in the folder and the main window
                   ' enabled again.
                   Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "Bdatabase.ddb")))
                   Assert.True(Main.Enabled)
                   Dim Database As String = IO.Path.Combine(Folder, "database.ddb")
                   Dim Compacted As Byte() = IO.File.ReadAllBytes(Database)
                   ' A damaged page after the first: the file still opens, but compaction fails.
                   Dim Damaged As Byte() = Compacted.Select(Function(b, i) If(i >= 4096 And i < 8192, CByte(255), b)).ToArray()
                   IO.File.WriteAllBytes(Database, Damaged)
                   [When](Of 資料庫_資料庫壓縮作業)(Sub(f)
                                                f.開始壓縮.PerformClick()
                                                ' After the failed compaction the close button is
                                                ' enabled again, so the window can still be left.
                                                Assert.True(f.關閉退出.Enabled)
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   Answer()
                   ClickToolbar(Main, "資料壓縮")
                   ' The failure leaves the damaged file exactly as written, and again no
                   ' Bdatabase.ddb remains.
                   Assert.Equal(Damaged, IO.File.ReadAllBytes(Database))
                   Assert.False(IO.File.Exists(IO.Path.Combine(Folder, "Bdatabase.ddb")))
                   ' The compacted copy is put back. An F4 deletion confirmed with Yes shows the
                   ' program still writes to it: three customers become two.
                   IO.File.WriteAllBytes(Database, Compacted)
                   Answer("Yes")
                   Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.F4))
               End Sub)
        Assert.Equal(2L, Query("SELECT COUNT(*) FROM CUSTOMS"))
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheToolbarAndTheMenuAndExitAsksFirst()
        NewDatabase()
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 支援_關於郵寄小幫手)(Sub(f) f.關閉退出.PerformClick())
                   [When](Of 支援_關於郵寄小幫手)(Sub(f) f.關閉退出.PerformClick())
                   ClickToolbar(Main, "關於系統")
                   Main.關於本軟體.PerformClick()
                   ' Both queued About handlers were used, one for each entry point.
                   Assert.Equal(0, Pending.Count)
                   Answer("No")
                   ClickToolbar(Main, "結束離開")
                   Answer("No")
                   Main.結束離開2.PerformClick()
                   Assert.Equal({"您是否確定要離開本系統?", "您是否確定要離開本系統?"}, Messages)
                   ' A No to each exit question keeps the program running.
                   Assert.True(Main.Visible)
               End Sub)
    End Sub

End Class
