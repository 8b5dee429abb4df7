' Stand-in for DAO, a Windows COM library: the members the program calls, working through
' Mono.Data.Sqlite on the same SQLite file that the OLE DB stand-in opens.
Imports Mono.Data.Sqlite

Namespace Global.dao

    Public Class DBEngine

        Public Function OpenDatabase(ByVal Name As String) As Database
            Return New Database(Name)
        End Function

        ''' <summary>
        ''' Writes a compacted copy of SrcName to DstName, and fails when DstName exists, as DAO does.
        ''' </summary>
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            Dim Destination As String = SqlitePath(DstName)
            If System.IO.File.Exists(Destination) Then Throw New System.IO.IOException("Database already exists: " & DstName)
            Dim Source As Database = OpenDatabase(SrcName)
            Try
                Source.Execute("VACUUM INTO '" & Destination.Replace("'", "''") & "'")
            Finally
                Source.Close()
            End Try
        End Sub

        Friend Shared Function SqlitePath(ByVal Name As String) As String
            Return Name.Replace("\", "/")
        End Function

        ''' <summary>
        ''' A connection, not yet open, to the database file Name; the OLE DB stand-in opens files
        ''' this way too. As with Jet, a file that is not there fails to open instead of being created.
        ''' </summary>
        Friend Shared Function Connect(ByVal Name As String) As SqliteConnection
            Return New SqliteConnection("Data Source=" & SqlitePath(Name) & ";FailIfMissing=True")
        End Function

    End Class

    Public Class DBEngineClass
        Inherits DBEngine
    End Class

    Public Class Database

        Friend ReadOnly Connection As SqliteConnection

        Friend Sub New(ByVal Name As String)
            Connection = DBEngine.Connect(Name)
            Connection.Open()
        End Sub

        Public Function TableDefs(ByVal Name As String) As TableDef
            Return New TableDef(Me, Name)
        End Function

        Public Sub Execute(ByVal Query As String)
            Dim Command As New SqliteCommand(Query, Connection)
            Command.ExecuteNonQuery()
            Command.Dispose()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

    End Class

    Public Class TableDef

        Friend ReadOnly Db As Database
        Friend ReadOnly Name As String
        Public ReadOnly Fields As Fields

        Friend Sub New(ByVal Db As Database, ByVal Name As String)
            Me.Db = Db
            Me.Name = Name
            Fields = New Fields(Me)
        End Sub

        Public Function CreateField(ByVal Name As String, ByVal Type As Integer) As Field
            Return New Field(Nothing, Name, Type)
        End Function

    End Class

    Public Class Fields

        Private ReadOnly Table As TableDef

        Friend Sub New(ByVal Table As TableDef)
            Me.Table = Table
        End Sub

        ''' <summary>
        ''' The field as the table declares it now; its SQLite type gives the DAO type number.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Dim Command As New SqliteCommand("PRAGMA table_info(" & Table.Name & ")", Table.Db.Connection)
                Dim Reader As SqliteDataReader = Command.ExecuteReader()
                Try
                    While Reader.Read()
                        If String.Equals(CStr(Reader("name")), Name, System.StringComparison.OrdinalIgnoreCase) Then
                            Dim Declared As String = UCase(CStr(Reader("type")))
                            If Declared.Contains("DOUB") Or Declared.Contains("REAL") Or Declared.Contains("FLOA") Then Return New Field(Table, Name, 7)
                            If Declared.Contains("INT") Then Return New Field(Table, Name, 4)
                            Return New Field(Table, Name, 10)
                        End If
                    End While
                Finally
                    Reader.Close()
                    Command.Dispose()
                End Try
                Throw New System.ArgumentException("Item not found in this collection: " & Name)
            End Get
        End Property

        Public Sub Append(ByVal Field As Field)
            Table.Db.Execute("ALTER TABLE " & Table.Name & " ADD COLUMN " & Field.Name & " " & Field.SqlType)
        End Sub

        Public Sub Delete(ByVal Name As String)
            Table.Db.Execute("ALTER TABLE " & Table.Name & " DROP COLUMN " & Name)
        End Sub

    End Class

    Public Class Field

        Private ReadOnly Table As TableDef
        Private FieldName As String
        Public ReadOnly Type As Integer

        Friend Sub New(ByVal Table As TableDef, ByVal Name As String, ByVal Type As Integer)
            Me.Table = Table
            FieldName = Name
            Me.Type = Type
        End Sub

        Friend ReadOnly Property SqlType() As String
            Get
                Select Case Type
                    Case 7 : Return "DOUBLE"
                    Case 4 : Return "INTEGER"
                    Case Else : Return "VARCHAR(255)"
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Setting the name of a field of a table renames its column.
        ''' </summary>
        Public Property Name() As String
            Get
                Return FieldName
            End Get
            Set(ByVal value As String)
                If Table IsNot Nothing Then Table.Db.Execute("ALTER TABLE " & Table.Name & " RENAME COLUMN " & FieldName & " TO " & value)
                FieldName = value
            End Set
        End Property

        ''' <summary>
        ''' SQLite cannot change a column's default, so the column is added again with the default,
        ''' its values copied over, and the old column dropped.
        ''' </summary>
        Public WriteOnly Property DefaultValue() As Object
            Set(ByVal value As Object)
                Dim Copy As String = FieldName & "_DEFAULT"
                Dim Literal As String = "'" & CStr(value).Replace("'", "''") & "'"
                Table.Db.Execute("ALTER TABLE " & Table.Name & " ADD COLUMN " & Copy & " " & SqlType & " DEFAULT " & Literal)
                Table.Db.Execute("UPDATE " & Table.Name & " SET " & Copy & " = " & FieldName)
                Table.Db.Execute("ALTER TABLE " & Table.Name & " DROP COLUMN " & FieldName)
                Table.Db.Execute("ALTER TABLE " & Table.Name & " RENAME COLUMN " & Copy & " TO " & FieldName)
            End Set
        End Property

    End Class

End Namespace
