Public Class LabelTests

    Public Shared ReadOnly TwoAcross As String = "INSERT INTO PAPER_SET VALUES ('',0,1,'兩欄',10,5,2,1,90,40,5,5,'標楷體',12,20,15,'標楷體',12,5,25,'標楷體',12,1,0,0,1,1,1,20,20,'標楷體',12)"

    ''' <summary>
    ''' The queued PrintShow commands of one kind, as "page:X,Y:content".
    ''' </summary>
    Public Shared Function Commands(ByVal Table As DataGridView, ByVal Kind As String) As List(Of String)
        Commands = New List(Of String)
        For Each Row As DataGridViewRow In Table.Rows
            If Row.Cells("指令名稱").Value = Kind Then Commands.Add(Row.Cells("頁數").Value & ":" & Row.Cells("X1").Value & "," & Row.Cells("Y1").Value & ":" & Row.Cells("內容").Value)
        Next
    End Function

    <Fact>
    Public Sub TheLayoutListPreviewsTheSelectedLayoutAndAddsOneWithAName()
        NewDatabase(TwoAcross)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   [When](Of 標籤設定_標籤列印位置設定)(Sub(f)
                                                    Assert.Equal("兩欄", f.資料顯示.Rows(0).Cells("格式名稱").Value)
                                                    Assert.Equal({"1:40,20:", "1:396,20:"}, Commands(f.指令記錄表, "Line").ToArray())
                                                    Assert.Contains("1:119,79:(記錄編號)記錄名稱 鈞啟", Commands(f.指令記錄表, "PrintString"))
                                                    Assert.NotNull(f.畫布.Image)
                                                    f.資料新增.PerformClick()
                                                    Assert.Equal(2, f.資料顯示.Rows.Count)
                                                    Assert.True(f.資料顯示.Rows(1).Cells("格式名稱").Selected)
                                                    Assert.True(f.Enabled)
                                                    f.關閉退出.PerformClick()
                                                End Sub)
                   [When](Of 標籤設定_標籤列印位置新增)(Sub(f)
                                                    f.存入離開.PerformClick()
                                                    f.紙張格式名稱.Text = "三欄"
                                                    f.橫向列印張數.Text = "3"
                                                    f.縱向列印張數.Text = "8"
                                                    f.存入離開.PerformClick()
                                                End Sub)
                   Answer()
                   ClickToolbar(Main, "標籤設定")
                   Assert.Equal({"紙張格式名稱不可為空白!"}, Messages)
               End Sub)
        Assert.Equal("2|三欄|3|8", Query("SELECT MAKE_NO || '|' || PAPER_NAME || '|' || CRABWISE_COUNT || '|' || VERTICAL_COUNT FROM PAPER_SET WHERE MAKE_NO = 2"))
    End Sub

End Class
