' Stand-in for the Jet OLE DB provider (System.Data.OleDb over an Access .mdb): the members that
' mdProcedures calls, handing on to Mono.Data.Sqlite. The .mdb files are SQLite databases made
' from src/*.sql. Compiled into the program, so VB takes these types before System.Data's own.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Opens the Data Source file of the connection string as an SQLite database; the rest of the
    ''' string (provider, password) is not used. Backslashes in the path read as separators.
    ''' </summary>
    Friend Class OleDbConnection

        Public Property ConnectionString As String

        Friend Sqlite As SqliteConnection

        Public Sub Open()
            Dim dataSource As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    dataSource = pair(1).Trim().Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            ' Jet fails on a missing file rather than making an empty one.
            Sqlite = New SqliteConnection("Data Source=" & dataSource & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub

    End Class

    ''' <summary>
    ''' Runs CommandText on the connection; the "?" placeholders take the parameters by position,
    ''' as in Jet (their names are not used).
    ''' </summary>
    Friend Class OleDbCommand

        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Function MakeCommand() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(MakeCommand().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = MakeCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Class

    Friend Class OleDbParameterCollection

        Friend ReadOnly Values As New List(Of Object)

        ''' <summary>Adds a value for the next "?"; the name is ignored, as Jet does.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub

    End Class

    ''' <summary>
    ''' Reads fields by name with Jet's types: whole numbers as Integer (Jet's Long), and a date
    ''' column, which holds the text the SQL wrote in the current culture, as a Date.
    ''' </summary>
    Friend Class OleDbDataReader

        Private ReadOnly Sqlite As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Sqlite = reader
        End Sub

        Public Function Read() As Boolean
            Return Sqlite.Read()
        End Function

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i As Integer = Sqlite.GetOrdinal(name)
                ' Mono.Data.Sqlite gives -1 for an unknown name; Jet fails there.
                If i < 0 Then Throw New IndexOutOfRangeException(name)
                If Sqlite.IsDBNull(i) Then Return DBNull.Value
                ' Mono.Data.Sqlite reads a date column only in its own format; GetString reads any.
                If Sqlite.GetFieldType(i) Is GetType(Date) Then Return CDate(Sqlite.GetString(i))
                Dim value As Object = Sqlite.GetValue(i)
                If TypeOf value Is Long Then Return CInt(value)
                Return value
            End Get
        End Property

    End Class

End Namespace
