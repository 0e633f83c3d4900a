' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which can't be had here: the
' System.Data.OleDb classes the program calls, handing the work on to SQLite through
' Mono.Data.Sqlite. The "Data Source" of the connection string names the database file,
' relative to the program's folder. The given SQL runs as written, but for the Jet dialect that
' SQLite reads otherwise (Order. as a table qualifier).
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        BigInt = 20
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = ConnectionString
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CStr(builder("Data Source")))
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            Sqlite = New SqliteConnection("Data Source=" & DataSource)
            Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            ' Unlike the real OleDbConnection, this stub refuses both changing the database and
            ' starting a transaction, throwing NotSupportedException.
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly mParameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            DbConnection = connection
        End Sub

        Public Overrides Property CommandText As String
        ''' <summary>
        ''' Timeout and command type are stored but never read here: the text always runs as plain
        ''' SQL, while the real OleDbCommand honours both.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Overrides Property DesignTimeVisible As Boolean
        Protected Overrides Property DbConnection As DbConnection
        Protected Overrides Property DbTransaction As DbTransaction

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' The SQLite command for this text, with the parameters bound in order to its ? marks.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            Dim cmd As SqliteCommand = CType(Connection, OleDbConnection).Sqlite.CreateCommand()
            ' Rewrites Order. to [Order]., skipping a name already bracketed or the end of a
            ' longer word; the real provider passes the text to Jet unchanged.
            cmd.CommandText = Regex.Replace(CommandText, "(?<![\[\w])Order\.", "[Order].", RegexOptions.IgnoreCase)
            For Each p As DbParameter In mParameters
                Dim sp As New SqliteParameter()
                ' Only Value is bound, by position; name, direction and size are dropped.
                sp.Value = p.Value
                cmd.Parameters.Add(sp)
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ToSqlite().ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Reads every row at once, so a reader its caller never closes holds no lock on the file.
        ''' </summary>
        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Dim table As New DataTable
            Using cmd As SqliteCommand = ToSqlite()
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
            If (behavior And CommandBehavior.CloseConnection) <> 0 Then
                Connection.Close()
            End If
            Return New OleDbDataReader(table)
        End Function

    End Class

    ''' <summary>
    ''' Unlike the real class, this is not a DbDataReader: it offers only Read, lookup by column
    ''' name and Close.
    ''' </summary>
    Public Class OleDbDataReader

        Private ReadOnly mRows As DataTableReader

        Friend Sub New(ByVal table As DataTable)
            mRows = table.CreateDataReader()
        End Sub

        Public Function Read() As Boolean
            Return mRows.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mRows(name)
            End Get
        End Property

        Public Sub Close()
            mRows.Close()
        End Sub

    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        ''' <summary>
        ''' dataType is ignored in this stub; the real constructor sets OleDbType from it.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
        End Sub

    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly mItems As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return mItems
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            mItems.Add(CType(value, DbParameter))
            Return mItems.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            mItems.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return mItems.Contains(TryCast(value, DbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(mItems, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mItems.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return mItems(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return mItems(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return mItems.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return mItems.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            mItems.Insert(index, CType(value, DbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            mItems.Remove(CType(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            mItems.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            mItems(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            mItems(IndexOf(parameterName)) = value
        End Sub

    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

    End Class

End Namespace
