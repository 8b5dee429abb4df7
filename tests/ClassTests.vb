''' <summary>
''' Drives the customer class window against a database seeded with classes A and B. The handlers
''' for the class list, add and edit windows are queued first, along with the message-box answers,
''' in the order those windows and messages will appear. The toolbar click then sets them off. The
''' recorded messages and a query on CLASSSET check what was refused and what was saved.
''' </summary>
Public Class ClassTests

    <Fact>
    Public Sub ClassesAreAddedEditedAndDeletedWithTheirChecks()
        NewDatabase(CustomerListTests.TwoClasses)
        Ui.Run(Sub()
                   Dim Main As 主畫面_郵寄小幫手 = Start()
                   ' The add window opens from 資料新增 inside this handler, so the third row is
                   ' counted only after that window closes.
                   [When](Of 基本資料_客戶類別設定)(Sub(f)
                                                f.資料新增.PerformClick()
                                                Assert.Equal(3, f.資料顯示.Rows.Count)
                                                f.資料顯示.CurrentCell = f.資料顯示.Rows(2).Cells(0)
                                                f.資料修改.PerformClick()
                                                Assert.Equal("同仁", f.資料顯示.Rows(2).Cells(1).Value)
                                                f.資料顯示.CurrentCell = f.資料顯示.Rows(0).Cells(0)
                                                f.資料刪除.PerformClick()
                                                Assert.Equal(2, f.資料顯示.Rows.Count)
                                                f.關閉退出.PerformClick()
                                            End Sub)
                   ' A blank id and the seeded A are each refused with a message. C is saved, and
                   ' the id box is cleared for the next entry, as the empty text shows.
                   [When](Of 基本資料_客戶類別新增視窗)(Sub(f)
                                                  f.新增加入.PerformClick()
                                                  f.類別代號.Text = "A"
                                                  f.類別名稱.Text = "家人"
                                                  f.新增加入.PerformClick()
                                                  f.類別代號.Text = "C"
                                                  f.類別名稱.Text = "同事"
                                                  f.新增加入.PerformClick()
                                                  Assert.Equal("", f.類別代號.Text)
                                                  f.關閉退出.PerformClick()
                                              End Sub)
                   ' These two answers dismiss the blank-id message and the duplicate-A message
                   ' raised in the add window.
                   Answer()
                   Answer()
                   ' The edit window loads row 2, the new C. Renaming it to B collides with the
                   ' seeded B; the second save keeps C and gives it the name 同仁.
                   [When](Of 基本資料_客戶類別修改視窗)(Sub(f)
                                                  Assert.Equal("C", f.類別代號.Text)
                                                  f.類別代號.Text = "B"
                                                  f.修改存入.PerformClick()
                                                  f.類別代號.Text = "C"
                                                  f.類別名稱.Text = "同仁"
                                                  f.修改存入.PerformClick()
                                              End Sub)
                   ' This answer dismisses the duplicate-B message; the Yes confirms deleting A,
                   ' the row made current before 資料刪除.
                   Answer()
                   Answer("Yes")
                   ClickToolbar(Main, "類別設定")
                   Assert.Equal({"客戶類別代號不可為空白!", "此客戶類別代號已使用過,請重新輸入!", "此客戶類別代號已使用過,請重新輸入!", "您確定要將客戶類別代號：A 此筆資料刪除嗎?"}, Messages)
               End Sub)
        ' After A is deleted, only the seeded B and the renamed C remain, ordered by id.
        Assert.Equal("B:廠商 C:同仁", Query("SELECT group_concat(CLASS_ID || ':' || CLASS_NOTE, ' ') FROM (SELECT * FROM CLASSSET ORDER BY CLASS_ID)"))
    End Sub

End Class
