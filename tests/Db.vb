''' <summary>
''' The database beside the test program, where the forms find it: made empty from the program's
''' schema before each test, and read back by the tests.
''' </summary>
Friend Module Db

    Friend Sub Fresh()
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "labdatabase.mdb"))
        Run(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "labdatabase.sql")))
    End Sub

    ''' <summary>Runs sql and gives each row's values joined by "|".</summary>
    Friend Function Run(ByVal sql As String) As List(Of String)
        Dim rows As New List(Of String)
        Using connection As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & IO.Path.Combine(Application.StartupPath, "labdatabase.mdb"))
            connection.Open()
            Using reader = New Mono.Data.Sqlite.SqliteCommand(sql, connection).ExecuteReader()
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(String.Join("|", values))
                End While
            End Using
        End Using
        Return rows
    End Function
End Module
