''' <summary>
''' Lists the customer-category rows of the CLASSSET table for the current user and account in a
''' grid, and lets the user add, edit or delete them. LoadData fills the grid through a shared
''' DataView, which the delete handler also uses to drop a deleted row without querying again.
''' LoadData takes a class ID to select and scroll to after a refresh. Editing, from the button or a
''' double-click, reads the selected row back from the database, fills the edit dialog and shows it
''' modally, while adding just opens the add dialog. Escape clears two shared return values and
''' closes the form.
''' </summary>
Public Class 基本資料_客戶類別設定

    ''' <summary>
    ''' LoadData replaces this on each load, and the delete handler removes rows from it so the grid
    ''' updates in place.
    ''' </summary>
    Dim dv As New DataView

#Region "表單活化"
    Private Sub 基本資料_客戶類別設定_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        資料顯示.Focus()
    End Sub
#End Region

    Private Sub 基本資料_客戶類別設定_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Asc of the typed character is compared with Keys.Escape, whose value 27 equals the
        ' Escape character code.
        Select Case Asc(e.KeyChar)
            Case Keys.Escape
                客戶編號傳回 = ""
                客戶名稱傳回 = ""
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Header and row sizes are set before the first fill so the bound rows use them.
    ''' </summary>
    Private Sub 基本資料_客戶類別設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        資料顯示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料顯示.ColumnHeadersHeight = 30
        資料顯示.RowTemplate.Height = 28
        LoadData("")
    End Sub

    Private Sub 關閉退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

    Private Sub 資料新增_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料新增.Click
        基本資料_客戶類別新增視窗.ShowDialog()
    End Sub

    Public Sub LoadData(ByVal CLASS_ID As String)
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim FindCurrentRow As Integer
        SQL = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"
        da = New OleDb.OleDbDataAdapter(SQL, DataDB)
        ' OleDb parameters are positional, so they must be added in the order of the question
        ' marks: user first, then account.
        da.SelectCommand.Parameters.AddWithValue("?", RepString(使用者代號))
        da.SelectCommand.Parameters.AddWithValue("?", 帳本編號)
        da.Fill(ds, "CLASSSET")
        dv = ds.Tables("CLASSSET").DefaultView
        資料顯示.DataSource = dv
        資料顯示.Columns(0).HeaderText = "類別代號"
        資料顯示.Columns(1).HeaderText = "類別名稱"
        資料顯示.Columns(0).Width = 80
        資料顯示.Columns(1).Width = 209
        For Count = 0 To 資料顯示.Columns.Count - 1 Step 1
            資料顯示.Columns(Count).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Find only works on a view sorted by the searched column, and it returns -1 when the ID
        ' is absent, in which case nothing is selected. For example, LoadData("A02") selects and
        ' scrolls to the row whose CLASS_ID is A02.
        dv.Sort = "CLASS_ID"
        FindCurrentRow = dv.Find(RepString(CLASS_ID))
        If FindCurrentRow >= 0 Then
            資料顯示.Rows(FindCurrentRow).Cells(0).Selected = True
            資料顯示.FirstDisplayedScrollingRowIndex = FindCurrentRow
        End If
        da.Dispose()
    End Sub

    Private Sub 資料修改_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料修改.Click
        DataEdit()
    End Sub

    Public Sub DataEdit()
        If 資料顯示.Rows.Count = 0 Then
            MsgBox("沒有任何客戶類別資料可供修改!", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        ' The ID comes from the row holding the current cell, which is not necessarily a selected
        ' row.
        Dim class_id As String = RepString(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells(0).Value)
        Dim SS As String
        Dim Com As OleDb.OleDbCommand
        Dim Dreader As OleDb.OleDbDataReader
        SS = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_NAME = '客戶類別' AND CLASS_ID = ?"
        Com = New OleDb.OleDbCommand(SS, DataDB)
        Com.Parameters.AddWithValue("?", RepString(使用者代號))
        Com.Parameters.AddWithValue("?", 帳本編號)
        Com.Parameters.AddWithValue("?", RepString(class_id))
        Dreader = Com.ExecuteReader
        If Dreader.Read = True Then
            基本資料_客戶類別修改視窗.類別代號.Text = RepString(Dreader("CLASS_ID"))
            基本資料_客戶類別修改視窗.類別代號記錄.Text = RepString(Dreader("CLASS_ID"))
            基本資料_客戶類別修改視窗.類別名稱.Text = RepString(Dreader("CLASS_NOTE"))
            ' The reader is closed before the modal dialog opens, so it does not stay open on the
            ' connection while the dialog is shown.
            Dreader.Close()
            基本資料_客戶類別修改視窗.ShowDialog()
        End If
        Dreader.Close()
        Com.Dispose()
    End Sub

    Private Sub 資料刪除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 資料刪除.Click
        Dim Result As MsgBoxStyle = MsgBoxStyle.YesNo
        If 資料顯示.Rows.Count = 0 Then
            MsgBox("沒有任何客戶類別資料可供刪除!", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        Dim class_id As String = RepString(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells(0).Value)
        Dim class_name As String = RepString(資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Cells(1).Value)
        Result = MsgBox("您確定要將客戶類別代號：" & class_id & " 此筆資料刪除嗎?", MsgBoxStyle.YesNo)
        If Result = MsgBoxResult.Yes Then
            SQL = "DELETE FROM CLASSSET WHERE USER_ID = ? AND ACCOUNT_ID = ? AND CLASS_ID = ? AND CLASS_NAME = '客戶類別'"
            Dim Com As New OleDb.OleDbCommand(SQL, DataDB)
            Com.Parameters.AddWithValue("?", RepString(使用者代號))
            Com.Parameters.AddWithValue("?", 帳本編號)
            Com.Parameters.AddWithValue("?", RepString(class_id))
            ' The grid row is removed only when exactly one database row was deleted; any other
            ' count leaves the grid as it was.
            If Com.ExecuteNonQuery = 1 Then
                dv.Delete(資料顯示.CurrentCell.RowIndex)
            End If
            Com.Dispose()
        End If
        ' After a delete or a cancel, the row under the current cell is highlighted again if any
        ' rows remain.
        If 資料顯示.Rows.Count > 0 Then
            資料顯示.Rows(資料顯示.CurrentCell.RowIndex).Selected = True
        End If
        資料顯示.Focus()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 資料顯示_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellContentClick

    End Sub

    ''' <summary>
    ''' A double-click on any cell takes the same edit path as the edit button.
    ''' </summary>
    Private Sub 資料顯示_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellDoubleClick
        DataEdit()
    End Sub
End Class
