' Stand-in for System.Data.OleDb and the Access (Jet) engine behind it, which Mono lacks. It is compiled
' into the program under the same names, with only the members that frmOrganiza calls, and hands the SQL
' on to SQLite (Microsoft.Data.Sqlite). It takes the SQL as Access does: ? bound by position, [names] in
' brackets, DELETE * FROM. A data file that is missing is created from the schema beside it (its name
' with .sql).
Imports System.IO
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        LongVarBinary = 205
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly dataFile As String

        Public Sub New(ByVal connectionString As String)
            Dim settings As New Common.DbConnectionStringBuilder()
            settings.ConnectionString = connectionString
            dataFile = settings("Data Source")
            Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder() With {.DataSource = dataFile, .Pooling = False}.ToString())
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>
        ''' As in OleDb, opening a connection that is already open throws.
        ''' </summary>
        Public Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim schema As String = Nothing
            If Not File.Exists(dataFile) Then
                schema = File.ReadAllText(Path.ChangeExtension(dataFile, ".sql"))
            End If
            Sqlite.Open()
            If schema IsNot Nothing Then
                Using create As New SqliteCommand(schema, Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    ''' <summary>
    ''' As in OleDb, the name is not used: parameters are bound to the ? placeholders in the order they
    ''' were added. SQLite stores a Byte() as a blob, so the type needs no mapping.
    ''' </summary>
    Public Class OleDbParameter
        Public Property Value() As Object
        Public Property Size() As Integer

        Public Sub New(ByVal name As String, ByVal type As OleDbType)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Add(New OleDbParameter(name, Nothing) With {.Value = value})
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly command As SqliteCommand
        Public ReadOnly Property Parameters() As New OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Dim parts() As String = sql.Replace("DELETE * FROM", "DELETE FROM").Split("?"c)
            Dim text As String = parts(0)
            For i As Integer = 1 To parts.Length - 1
                text += "@p" & i & parts(i)
            Next
            command = New SqliteCommand(text, connection.Sqlite)
        End Sub

        Private Function Bound() As SqliteCommand
            command.Parameters.Clear()
            For i As Integer = 0 To Parameters.Count - 1
                command.Parameters.AddWithValue("@p" & (i + 1), Parameters(i).Value)
            Next
            Return command
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Bound().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Bound().ExecuteNonQuery()
        End Function

        Public Sub Cancel()
            command.Cancel()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As SqliteCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New SqliteCommand(sql, connection.Sqlite)
        End Sub

        Public Sub Fill(ByVal data As DataSet, ByVal table As String)
            Using reader As SqliteDataReader = command.ExecuteReader()
                data.Tables.Add(table).Load(reader)
            End Using
        End Sub
    End Class

End Namespace
