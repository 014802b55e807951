' Stand-in for the Jet 4.0 OLE DB provider, which can't be had here: the members of System.Data.OleDb
' that the forms call, handing the work to SQLite through Mono.Data.Sqlite. It reads the SQL as Jet
' does: ? binds by position whatever a parameter's name, #...# is a date literal, and the data source
' is a Windows path. A reader holds its rows, so one left open locks nothing. The password is not
' checked. It is compiled into the program, since VB finds System.Data's own types ambiguous beside
' a second assembly's.

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly Connection As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim source As String = Text.RegularExpressions.Regex.Match(connectionString, "data source=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            Dim settings As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder With {.DataSource = source.Replace("\"c, IO.Path.DirectorySeparatorChar), .FailIfMissing = True}
            Connection = New Global.Mono.Data.Sqlite.SqliteConnection(settings.ToString())
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property OleDbType As OleDbType?
        Public Property Value As Object
    End Class

    ''' <summary>The parameters in the order they were added; Jet binds by position, so names are not kept.</summary>
    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim parameter As New OleDbParameter With {.Value = value}
            Add(parameter)
            Return parameter
        End Function

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim parameter As New OleDbParameter With {.OleDbType = oleDbType}
            Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            sql = cmdText
            Me.connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this SQL: each ? takes the next parameter in the order they were
        ''' added, and each #...# date literal becomes a ? of its own in its place.
        ''' </summary>
        Friend Function Prepared() As Global.Mono.Data.Sqlite.SqliteCommand
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(connection.Connection)
            Dim taken As Integer = 0
            command.CommandText = Text.RegularExpressions.Regex.Replace(sql, "'[^']*'|\?|#([^#]*)#",
                Function(m)
                    Dim value As Object
                    If m.Value.StartsWith("'") Then
                        Return m.Value
                    ElseIf m.Value = "?" Then
                        value = Parameters(taken).Value
                        If Parameters(taken).OleDbType = OleDbType.Date Then value = CDate(value)
                        taken += 1
                    Else
                        value = Date.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
                    End If
                    command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter With {.Value = value})
                    Return "?"
                End Function)
            Return command
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using command = Prepared(), reader = command.ExecuteReader()
                Dim names(reader.FieldCount - 1) As String
                For i As Integer = 0 To names.Length - 1
                    names(i) = reader.GetName(i)
                Next
                Dim rows As New List(Of Object())
                While reader.Read()
                    Dim row(names.Length - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
                Return New OleDbDataReader(names, rows)
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using command = Prepared()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command = Prepared()
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    ''' <summary>The rows of a query, read forward one at a time.</summary>
    Public Class OleDbDataReader
        Private ReadOnly names As String()
        Private ReadOnly rows As List(Of Object())
        Private current As Integer = -1

        Friend Sub New(ByVal names As String(), ByVal rows As List(Of Object()))
            Me.names = names
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            current += 1
            Return current < rows.Count
        End Function

        ''' <summary>Lets the rows go; Read gives False from then on.</summary>
        Public Sub Close()
            rows.Clear()
        End Sub

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return rows(current)(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim ordinal As Integer = Array.FindIndex(names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If ordinal < 0 Then Throw New IndexOutOfRangeException(name)
                Return rows(current)(ordinal)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using selectCommand = command.Prepared(), adapter As New Global.Mono.Data.Sqlite.SqliteDataAdapter(selectCommand)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
