' A customer picker dialog. On load it fills two index-aligned category combos, names and codes,
' with a leading "all" entry. Selecting that entry loads the user's customers into a DataView
' bound to the grid. Each key release in the search box re-filters that view by ID or name, and
' Up/Down move the grid's current row without leaving the box. Enter and OK copy the current row
' into 客戶編號傳回 and 客戶名稱傳回 and close; Escape and Cancel blank both and close.
Imports System.Windows.Forms
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports dao


Public Class 視窗管理_客戶資料視窗
    ''' <summary>
    ''' Starts empty and is replaced on every customer load by the filled table's default view,
    ''' which both the load and the search-box handler filter.
    ''' </summary>
    Dim dv As New System.Data.DataView

    ''' <summary>
    ''' Enter is caught here before the focused control handles it, so it confirms the pick from any
    ''' control; other keys fall through with the function's default value of False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                Call ReturnCustoms()
                ProcessCmdKey = True
            Case Else
        End Select
    End Function

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 視窗管理_客戶資料視窗_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        dv.Dispose()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 視窗管理_客戶資料視窗_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Character codes are compared against Keys values, which match for these keys: Enter is
        ' 13 and Escape is 27.
        If Asc(e.KeyChar) = Keys.Enter Then
            Call ReturnCustoms()
        End If
        If Asc(e.KeyChar) = Keys.Escape Then
            客戶編號傳回 = ""
            客戶名稱傳回 = ""
            Me.Close()
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 視窗管理_客戶資料視窗_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadCustomsClass()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 客戶編號_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 客戶編號.KeyDown
        ' The row-count guard matters because CurrentCell is Nothing on an empty grid. Setting
        ' Handled keeps the arrows from reaching the text box, and focus goes back to it so typing
        ' keeps filtering.
        If 資料顯示.Rows.Count > 0 Then
            If e.KeyCode = Keys.Up Then
                e.Handled = True
                If 資料顯示.CurrentCell.RowIndex > 0 Then
                    資料顯示.CurrentCell = 資料顯示.Rows.Item(資料顯示.CurrentCell.RowIndex - 1).Cells(1)
                End If
                客戶編號.Focus()
            End If
            If e.KeyCode = Keys.Down Then
                e.Handled = True
                ' Stops at the last row: with 5 rows, index 4 is not below 4, so Down does
                ' nothing.
                If 資料顯示.CurrentCell.RowIndex < 資料顯示.RowCount - 1 Then
                    資料顯示.CurrentCell = 資料顯示.Rows.Item(資料顯示.CurrentCell.RowIndex + 1).Cells(1)
                End If
                客戶編號.Focus()
            End If
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 客戶編號_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles 客戶編號.KeyPress

    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 客戶編號_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles 客戶編號.KeyUp
        ' Substring match on either column. Typing "12" keeps rows whose ID or name contains "12",
        ' and rebinding shows the filtered rows.
        dv.RowFilter = "(CV_ID LIKE '%" & RepString(客戶編號.Text) & "%' " & "OR CV_NAME LIKE '%" & RepString(客戶編號.Text) & "%')"
        資料顯示.DataSource = dv
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 取消.Click
        客戶編號傳回 = ""
        客戶名稱傳回 = ""
        客戶編號.Text = ""
        dv.Dispose()
        Me.Close()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 確定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 確定.Click
        Call ReturnCustoms()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Public Sub ReturnCustoms()
        ' With no rows the return variables keep their earlier values, but the form still closes.
        If 資料顯示.Rows.Count > 0 Then
            客戶編號傳回 = RepString(資料顯示.CurrentRow.Cells(0).Value)
            客戶名稱傳回 = RepString(資料顯示.CurrentRow.Cells(1).Value)
        End If
        Me.Close()
    End Sub

    '-----------------------------------------------------------------------------------------------------------------

    Private Sub 資料顯示_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles 資料顯示.CellContentClick

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    '顯示分類代號
    Public Sub LoadCustomsClass()
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        ' Reads only the customer category rows for the current user and ledger, ordered by ID.
        SQL = "SELECT CLASS_ID,CLASS_NOTE FROM CLASSSET WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CLASS_NAME = '客戶類別' ORDER BY CLASS_ID"
        Cmd = New OleDb.OleDbCommand(SQL, DataDB)
        Reader = Cmd.ExecuteReader()
        分類查詢名稱.Items.Clear()
        分類查詢代號.Items.Clear()
        分類查詢名稱.Items.Add("全部的分類")
        分類查詢代號.Items.Add("")

        ' Each row adds its note and its ID at the same index in the two combos. Setting index 0
        ' afterwards fires SelectedIndexChanged, which performs the first customer load.
        Do While Reader.Read()
            分類查詢名稱.Items.Add(Trim(Reader("CLASS_NOTE")))
            分類查詢代號.Items.Add(Trim(Reader("CLASS_ID")))
        Loop
        分類查詢名稱.SelectedIndex = 0
        Reader.Close()
    End Sub

    Public Sub LoadCustomsData()
        Dim RS As DataSet = New DataSet
        Dim CMD_DA As OleDb.OleDbDataAdapter
        資料顯示.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        資料顯示.ColumnHeadersHeight = 30
        資料顯示.RowTemplate.Height = 28

        ' The "all" entry has an empty code, which lists every customer. Any other code adds a
        ' CV_CLASS_ID condition.
        If Trim(分類查詢代號.Text) = "" Then
            SQL = "SELECT CV_ID,CV_NAME FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " ORDER BY CV_ID"
        Else
            SQL = "SELECT CV_ID,CV_NAME FROM CUSTOMS WHERE USER_ID = '" & RepString(使用者代號) & "' AND ACCOUNT_ID = " & Str(帳本編號) & " AND CV_CLASS_ID = '" & RepString(分類查詢代號.Text) & "' ORDER BY CV_ID"
        End If
        CMD_DA = New OleDb.OleDbDataAdapter(SQL, DataDB)
        CMD_DA.Fill(RS, "CUSTOMS")
        ' The current search text is reapplied, so changing the category keeps the typed filter.
        dv = RS.Tables("CUSTOMS").DefaultView
        dv.RowFilter = "(CV_ID LIKE '%" & RepString(客戶編號.Text) & "%' " & "OR CV_NAME LIKE '%" & RepString(客戶編號.Text) & "%')"
        資料顯示.DataSource = dv
        資料顯示.Columns(0).HeaderText = "客戶編號"
        資料顯示.Columns(1).HeaderText = "客戶名稱"
        資料顯示.Columns(0).Width = 120
        資料顯示.Columns(1).Width = 240

        ' Only rows that pass the current filter are visited. Each name cell is rewritten with the
        ' result of Big5ToUtf8.
        For Loop1 As Integer = 0 To 資料顯示.Rows.Count - 1
            資料顯示.Rows(Loop1).Cells.Item("CV_NAME").Value = Big5ToUtf8(資料顯示.Rows(Loop1).Cells.Item("CV_NAME").Value)
        Next

        ' Header-click sorting is turned off, so rows stay in CV_ID order and Up/Down step through
        ' them in that order.
        For Loop1 As Integer = 0 To 資料顯示.Columns.Count - 1
            資料顯示.Columns(Loop1).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        CMD_DA.Dispose()
        RS.Dispose()
    End Sub


    ''' <summary>
    ''' Keeps the code combo on the same index, so 分類查詢代號.Text holds the chosen category's code when
    ''' LoadCustomsData reads it.
    ''' </summary>
    Private Sub 分類查詢名稱_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 分類查詢名稱.SelectedIndexChanged
        分類查詢代號.SelectedIndex = 分類查詢名稱.SelectedIndex
        LoadCustomsData()
    End Sub

   
End Class
