' Working replacement for the Jet OleDb provider (Mono's System.Data.OleDb is not implemented and
' Jet can't be had here): the OleDb classes that the forms call, handing the work on to SQLite
' through Mono.Data.Sqlite. The file named by "Data Source=" is opened as the SQLite database.
' Compiled into each project that uses OleDb, as Friend types, so that they take precedence over
' the framework's types of the same names.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Friend Class OleDbConnection
        Friend mConnection As SqliteConnection
        Friend mTransaction As OleDbTransaction

        Public Property ConnectionString As String = ""

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(mConnection Is Nothing, ConnectionState.Closed, mConnection.State)
            End Get
        End Property

        ''' <summary>Backslashes in the path are path separators; a missing file fails as Jet does.</summary>
        Public Sub Open()
            Dim mPath As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim()
            mPath = mPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(mPath) Then Throw New IO.FileNotFoundException("Could not find file '" & mPath & "'.", mPath)
            mConnection = New SqliteConnection("Data Source=" & mPath)
            mConnection.Open()
        End Sub

        Public Sub Close()
            If mConnection Is Nothing Then Exit Sub
            mConnection.Close()
            mConnection = Nothing
            mTransaction = Nothing
        End Sub

        ''' <summary>
        ''' The isolation level is ignored here and the transaction opens at SQLite's default level,
        ''' whereas the real OleDbConnection passes the requested level to the provider.
        ''' </summary>
        Public Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
            mTransaction = New OleDbTransaction(Me, mConnection.BeginTransaction())
            Return mTransaction
        End Function
    End Class

    Friend Class OleDbTransaction
        Private ReadOnly mConnection As OleDbConnection
        Friend ReadOnly mTransaction As SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection, ByVal transaction As SqliteTransaction)
            mConnection = connection
            mTransaction = transaction
        End Sub

        Public Sub Commit()
            mTransaction.Commit()
            mConnection.mTransaction = Nothing
        End Sub

        Public Sub Rollback()
            mTransaction.Rollback()
            mConnection.mTransaction = Nothing
        End Sub
    End Class

    Friend Class OleDbParameterCollection
        Inherits List(Of SqliteParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqliteParameter
            Dim mParameter As New SqliteParameter(parameterName, value)
            Add(mParameter)
            Return mParameter
        End Function
    End Class

    ''' <summary>
    ''' Binds the ? markers by position, whatever the parameters are named, and runs in whatever
    ''' transaction its connection has open.
    ''' </summary>
    Friend Class OleDbCommand
        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Property CommandText As String = ""
        ''' <summary>
        ''' CommandType is never read here, so every command runs as plain SQL text; the real
        ''' OleDbCommand also handles StoredProcedure and TableDirect.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function CreateParameter() As SqliteParameter
            Return New SqliteParameter
        End Function

        Friend Function CreateSqliteCommand() As SqliteCommand
            If Connection Is Nothing OrElse Connection.mConnection Is Nothing Then
                Throw New InvalidOperationException("The connection's current state is closed.")
            End If
            Dim mCommand As SqliteCommand = Connection.mConnection.CreateCommand()
            mCommand.CommandText = CommandText
            ' The Transaction property is never consulted; the real OleDbCommand throws when its
            ' connection has a pending transaction that the command was not given.
            If Connection.mTransaction IsNot Nothing Then mCommand.Transaction = Connection.mTransaction.mTransaction
            For Each mParameter As SqliteParameter In Parameters
                mCommand.Parameters.Add(New SqliteParameter With {.Value = mParameter.Value})
            Next
            Return mCommand
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(CreateSqliteCommand().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using mCommand As SqliteCommand = CreateSqliteCommand()
                Return mCommand.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Friend Class OleDbDataReader
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mReader = reader
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property

        Public Sub Close()
            mReader.Close()
        End Sub
    End Class

    Friend Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using mAdapter As New SqliteDataAdapter(SelectCommand.CreateSqliteCommand())
                Return mAdapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
