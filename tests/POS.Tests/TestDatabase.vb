Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' The tests share one database file and the WinForms thread, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays a new local database from the shipped schema before each test that needs one.
''' </summary>
Public Module TestDatabase

    Public Sub Reset()
        KeepAppSettings()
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

    ''' <summary>
    ''' Under Mono the web services client hands the configuration over to System.Web's on its
    ''' first use, which in the test runner's AppDomain (it has no entry assembly) loses these
    ''' tests' appSettings; the handover is made here once and undone.
    ''' </summary>
    Private Sub KeepAppSettings()
        Static done As Boolean
        If done Then Return
        done = True
        Dim system As FieldInfo = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic)
        Dim ours As Object = system.GetValue(Nothing)
        Try
            Dim handover As New POService.PosService()
        Catch ex As ArgumentNullException
        End Try
        system.SetValue(Nothing, ours)
    End Sub

End Module
