' Stand-in for the Jet OLE DB provider, which Linux does not have: the members the program calls,
' handing on to SQLite through Mono.Data.Sqlite on the file that "Data Source=" names. Compiled
' into the program, these classes take the place of Mono's System.Data.OleDb, which throws.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Friend ReadOnly Connection As SqliteConnection

        ''' <summary>
        ''' Only Data Source is read, and the file is opened as the DAO stand-in opens it.
        ''' </summary>
        Public Sub New(ByVal ConnectionString As String)
            Dim Source As String = ""
            For Each Part As String In ConnectionString.Split(";"c)
                If Part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then Source = Part.Substring(Part.IndexOf("="c) + 1).Trim()
            Next
            Connection = Global.dao.DBEngine.Connect(Source)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

    End Class

    Public Class OleDbCommand

        Friend ReadOnly Command As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal CommandText As String, ByVal Connection As OleDbConnection)
            Command = New SqliteCommand(CommandText, Connection.Connection)
            Parameters = New OleDbParameterCollection(Command)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command.ExecuteReader())
        End Function

        ''' <summary>
        ''' Returns the number of rows changed. An ALTER TABLE ... ADD that lists several columns
        ''' adds each of them, as Jet does, one statement a column, since SQLite takes one.
        ''' </summary>
        Public Function ExecuteNonQuery() As Integer
            Dim Alter As Match = Regex.Match(Command.CommandText, "^\s*ALTER\s+TABLE\s+(\S+)\s+ADD\s+(?:COLUMN\s+)?(.*,.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not Alter.Success Then Return Command.ExecuteNonQuery()
            For Each Column As String In Regex.Split(Alter.Groups(2).Value, ",(?![^(]*\))")
                Command.CommandText = "ALTER TABLE " & Alter.Groups(1).Value & " ADD COLUMN " & Column.Trim()
                Command.ExecuteNonQuery()
            Next
            Return 0
        End Function

        Public Sub Dispose()
            Command.Dispose()
        End Sub

    End Class

    Public Class OleDbParameterCollection

        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal Command As SqliteCommand)
            Me.Command = Command
        End Sub

        ''' <summary>
        ''' As with Jet, each value fills the next ? in order, whatever name it is given.
        ''' </summary>
        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Dim Parameter As New SqliteParameter()
            Parameter.Value = Value
            Command.Parameters.Add(Parameter)
        End Sub

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal Reader As SqliteDataReader)
            Me.Reader = Reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal Name As String) As Object
            Get
                Return Reader(Name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub

        Public Sub Dispose()
            Reader.Dispose()
        End Sub

    End Class

    Public Class OleDbDataAdapter

        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(ByVal SelectCommandText As String, ByVal SelectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(SelectCommandText, SelectConnection)
        End Sub

        Public Function Fill(ByVal DataSet As DataSet, ByVal SrcTable As String) As Integer
            Dim Adapter As New SqliteDataAdapter(SelectCommand.Command)
            Fill = Adapter.Fill(DataSet, SrcTable)
            Adapter.Dispose()
        End Function

        Public Sub Dispose()
            SelectCommand.Dispose()
        End Sub

    End Class

End Namespace
