''' <summary>
''' Compacts database.ddb in the startup folder through DAO while the shared connection DataDB is
''' closed. The file is renamed to Bdatabase.ddb and compacted back under its own name, then the
''' renamed copy is deleted. After that, conn is rebuilt and DataDB reopened; any error restores the
''' renamed file and reopens DataDB.
''' </summary>
Public Class 資料庫_資料庫壓縮作業

    Private Sub 關閉退出_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 關閉退出.Click
        Me.Close()
    End Sub

    Private Sub 資料庫_資料庫壓縮作業_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        開始壓縮.Focus()
    End Sub

    Private Sub 資料庫_資料庫壓縮作業_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub 開始壓縮_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 開始壓縮.Click
        On Error GoTo Err1
        Dim dbe As DAO.DBEngine = New DAO.DBEngine
        ' Closing first releases the file so it can be renamed and compacted.
        DataDB.Close()
        開始壓縮.Enabled = False
        關閉退出.Enabled = False
        Me.Text = "資料庫正在壓縮中請梢後......"
        Dim StartupFolder As String = RepString(Application.StartupPath)
        Dim NewDB As String, OldDB As String
        Dim 已移開 As Boolean = False
        ' Adds a separator only when the path lacks one, as for a drive root like "C:\".
        If StrRight(StartupFolder, 1) = "\" Then
            NewDB = StartupFolder & "Bdatabase.ddb"
            OldDB = StartupFolder & "database.ddb"
        Else
            NewDB = StartupFolder & "\Bdatabase.ddb"
            OldDB = StartupFolder & "\database.ddb"
        End If
        Rename(OldDB, NewDB) '將原來database.ddb改成Bdatabase.ddb
        已移開 = True
        ' DAO compaction fails if the destination already exists, so the rename must come first.
        dbe.CompactDatabase(NewDB, OldDB, , , )
        Kill(NewDB)
        If StrRight(StartupFolder, 1) = "\" Then
            conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RepString(StartupFolder) & "database.ddb"
        Else
            conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RepString(StartupFolder) & "\database.ddb"
        End If

        DataDB = New OleDb.OleDbConnection(conn)
        DataDB.Open()
        MsgBox("資料庫壓縮作業已完成!", MsgBoxStyle.Information)
        開始壓縮.Enabled = True
        關閉退出.Enabled = True
        Close()
        Dispose()
        Exit Sub
Err1:
        MsgBox(Err.Description)
        ' While the original file is still moved aside, it is put back under its name in place of
        ' any copy the failed compaction left.
        If 已移開 And IO.File.Exists(NewDB) Then
            If IO.File.Exists(OldDB) Then Kill(OldDB)
            Rename(NewDB, OldDB)
        End If
        開始壓縮.Enabled = True
        關閉退出.Enabled = True
        Me.Text = "資料庫壓縮作業"
        ' conn holds whatever value it had when the error occurred.
        DataDB = New OleDb.OleDbConnection(conn)
        DataDB.Open()
    End Sub
End Class
