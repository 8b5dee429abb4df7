''' <summary>
''' Drives the print preview window through the real label-printing path and also drives its page
''' printing directly. The first test queues form handlers that the Ui module runs as each window
''' appears: first the label form, then the preview. It then clicks the toolbar, and after the UI
''' run ends it waits for a new PDF to reach the disk. The second test calls the preview's page
''' methods without showing it and raises its print event by reflection.
''' </summary>
Public Class PrintShowTests

    <Fact>
    Public Sub ThePreviewTurnsPagesAndPrintsTheChosenPagesOnThePrinter()
        NewDatabase(CustomerListTests.TwoClasses.Concat({LabelTests.TwoAcross}).ToArray())
        ' Files already in the folder are noted, so only a PDF made by this test counts.
        Dim Output As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim Before As String() = If(IO.Directory.Exists(Output), IO.Directory.GetFiles(Output), {})
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   ' Both handlers must be queued before the toolbar click, because the click
                   ' opens the label form modally.
                   [When](Of 標籤列印_標籤列印作業)(Sub(f)
                                                f.記錄編號起.Text = "C001"
                                                f.記錄編號止.Text = "C003"
                                                f.開始張數.SelectedIndex = 1
                                                f.預覽列印.PerformClick()
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   [When](Of PrintShow)(Sub(f)
                                            Dim Pages As New List(Of String)
                                            ' The buttons go last, previous, next, next, first.
                                            ' The second next stays on page 2, so the expected
                                            ' texts are 2, 1, 2, 2, 1.
                                            For Each Button As ToolStripButton In {f.最後頁, f.上一頁, f.下一頁, f.下一頁, f.最前頁}
                                                Button.PerformClick()
                                                Pages.Add(f.頁數顯示.Text)
                                            Next
                                            Assert.Equal({"共 2 頁 之 第 2 頁", "共 2 頁 之 第 1 頁", "共 2 頁 之 第 2 頁", "共 2 頁 之 第 2 頁", "共 2 頁 之 第 1 頁"}, Pages)
                                            Dim Printers As ToolStripComboBox = f.功能框.Items("印表機")
                                            Printers.SelectedIndex = Printers.Items.IndexOf("PDF")
                                            ' Index 1 in both the start and the end page lists
                                            ' sends exactly one page to the printer, which the
                                            ' pdfinfo check below confirms.
                                            f.起始頁數.SelectedIndex = 1
                                            f.終止頁數.SelectedIndex = 1
                                            f.列印.PerformClick()
                                            f.關閉.PerformClick()
                                        End Sub)
                   ClickToolbar(Main, "標籤列印")
               End Sub)
        Dim Printed As String = Nothing
        ' The check polls every 500 ms, up to 120 times, so it waits about one minute at most.
        For Wait As Integer = 1 To 120
            If IO.Directory.Exists(Output) Then Printed = IO.Directory.GetFiles(Output, "*.pdf").Except(Before).FirstOrDefault()
            If Printed IsNot Nothing Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.NotNull(Printed)
        Threading.Thread.Sleep(1000)
        ' pdfinfo is an external command-line tool. The test expects its Pages line to show
        ' exactly 1.
        Dim Info As Process = Process.Start(New ProcessStartInfo("pdfinfo", """" & Printed & """") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        Assert.Matches("Pages:\s+1\s", Info.StandardOutput.ReadToEnd())
    End Sub

    <Fact>
    Public Sub APageStartedBeforeAnyCommandIsQueuedPrints()
        Ui.Run(Sub()
                   Dim f As PrintShow = Global.郵寄小幫手_郵寄標簽列印系統.My.MyProject.Forms.PrintShow
                   f.InitPage()
                   f.NewPageP()
                   f.PrintP(10, 10, "第二頁")
                   ' Both fields are set to 2 so that the raised print event asks for the page
                   ' started by NewPageP. The test passes if drawing that page on a 100×100 bitmap
                   ' throws nothing.
                   f.目前列印頁數 = 2
                   f.終止列印頁數 = 2
                   Using Page As New Drawing.Bitmap(100, 100), Canvas As Drawing.Graphics = Drawing.Graphics.FromImage(Page)
                       Raise(f.資料列印, "OnPrintPage", New Drawing.Printing.PrintPageEventArgs(Canvas, New Drawing.Rectangle(0, 0, 100, 100), New Drawing.Rectangle(0, 0, 100, 100), f.資料列印.DefaultPageSettings))
                   End Using
               End Sub)
    End Sub

End Class
