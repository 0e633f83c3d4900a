Imports System.IO
Imports Mono.Data.Sqlite

' The tests share one database file and the WinForms thread, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays a new local database from the shipped schema before each test that needs one.
''' </summary>
Public Module TestDatabase

    Public Sub Reset()
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PosTests.db")
        SqliteConnection.ClearAllPools()
        System.IO.File.Delete(file)
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = System.IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClientPOS.sql"))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module
