Imports System.Data.OleDb
''' <summary>
''' Runs one statement on its own connection. Parameters bind to the ? placeholders by position.
''' </summary>
Public Class AccessHelper

    Public Shared Function ExecuteNonQuery(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As OleDbParameter()) As Integer
        Using cn As New OleDbConnection(connectionString)
            cn.Open()
            Return CreateCommand(cn, commandType, commandText, commandParameters).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The result table is named "Table", the name the grids' DataMember and table styles map.
    ''' </summary>
    Public Shared Function ExecuteDataset(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As OleDbParameter()) As DataSet
        Using cn As New OleDbConnection(connectionString)
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter(CreateCommand(cn, commandType, commandText, commandParameters))
            da.Fill(ds)
            Return ds
        End Using
    End Function

    ''' <summary>
    ''' The connection closes when the reader is closed.
    ''' </summary>
    Public Shared Function ExecuteReader(ByVal connectionString As String, ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters As OleDbParameter()) As OleDbDataReader
        Dim cn As New OleDbConnection(connectionString)
        cn.Open()
        Return CreateCommand(cn, commandType, commandText, commandParameters).ExecuteReader(CommandBehavior.CloseConnection)
    End Function

    Private Shared Function CreateCommand(ByVal cn As OleDbConnection, ByVal commandType As CommandType, ByVal commandText As String, ByVal commandParameters As OleDbParameter()) As OleDbCommand
        Dim cmd As New OleDbCommand(commandText, cn)
        cmd.CommandType = commandType
        For Each p As OleDbParameter In commandParameters
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

End Class
