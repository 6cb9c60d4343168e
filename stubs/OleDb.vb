' Stand-in for the Jet engine and its OLE DB provider, which Mono does not have (its System.Data.OleDb
' throws NotImplementedException). It keeps only the System.Data.OleDb members the forms call and
' hands the work on to SQLite through Mono.Data.Sqlite: Fill, Update, table mappings, row versions
' and concurrency errors stay those of System.Data.Common. It takes Data Source alone from the
' connection string, as MONO_IOMAP=all reads the program's own paths (backslashes to slashes,
' relative to the working folder); the Jet password and options are not checked. The project
' compiles this file off Windows only.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Friend ReadOnly Sqlite As New SqliteConnection()
        Private connectionText As String = ""

        Public Overrides Property ConnectionString() As String
            Get
                Return connectionText
            End Get
            Set(ByVal value As String)
                connectionText = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim found As Match = Regex.Match(connectionText, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
                ' Unlike OleDbConnection, which returns the Data Source text as written, this
                ' returns a full path: backslashes become slashes and the text is joined to the
                ' current folder. With no Data Source in the string, it returns the current folder
                ' itself.
                Return Path.Combine(Environment.CurrentDirectory, found.Groups(1).Value.Replace("\", "/"))
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' Reports the SQLite engine's version, where OleDbConnection reports the
                ' provider's.
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>
        ''' Opens only a database file that exists, as Jet does, and turns on the foreign keys that
        ''' carry a deleted or renamed category or recipient to Archivio.
        ''' </summary>
        Public Overrides Sub Open()
            If Not File.Exists(DataSource) Then
                Throw New FileNotFoundException("Impossibile trovare il file '" & DataSource & "'.", DataSource)
            End If
            Sqlite.ConnectionString = "Data Source=" & DataSource
            Sqlite.Open()
            Using pragma As New SqliteCommand("PRAGMA foreign_keys = ON", Sqlite)
                pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public Overrides Sub Close()
            Sqlite.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions fail here with NotSupportedException, while
        ''' OleDbConnection.BeginTransaction starts a real transaction.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand With {.Connection = Me}
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly parameterList As New OleDbParameterCollection()

        Public Overrides Property CommandText() As String
        Public Overrides Property CommandTimeout() As Integer
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        ''' <summary>
        ''' Defaults to None, where OleDbCommand defaults to Both; the CommandTimeout above is kept
        ''' but never applied to the SQLite command.
        ''' </summary>
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None
        Public Shadows Property Connection() As OleDbConnection
        Protected Overrides Property DbTransaction() As DbTransaction

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return parameterList
            End Get
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return parameterList
            End Get
        End Property

        ''' <summary>
        ''' The SQL as given, its '?' placeholders bound to the parameters in their order.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            ' CommandType is never read, so every command runs as SQL text. Parameter names, types
            ' and sizes are dropped, and only their values are bound, by position.
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter As OleDbParameter In parameterList
                command.Parameters.Add(New SqliteParameter() With {.Value = If(parameter.Value, DBNull.Value)})
            Next
            Return command
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ToSqlite().ExecuteReader(behavior)
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Overrides Sub Cancel()
            ' Throws here, where OleDbCommand.Cancel only attempts the cancel and raises no
            ' exception.
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Does nothing here; OleDbCommand.Prepare throws InvalidOperationException when the
        ''' connection is not open.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Overrides Property DbType() As DbType
        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String = ""
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String = ""
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value() As Object
        ''' <summary>
        ''' Setting OleDbType leaves DbType unchanged, where OleDbParameter keeps the two in step.
        ''' </summary>
        Public Property OleDbType() As OleDbType

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            ParameterName = name
            OleDbType = dataType
            Me.Size = size
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, _
                ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, _
                ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            ' Precision and scale are dropped, while OleDbParameter keeps them.
            Me.New(parameterName, dbType, size, srcColumn)
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly items As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            items.Add(value)
            Return value
        End Function

        Default Public Shadows ReadOnly Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                ' An unknown name throws ArgumentOutOfRangeException from the list, where OleDb
                ' throws IndexOutOfRangeException; RemoveAt and SetParameter by name behave the
                ' same way.
                Return items(IndexOf(parameterName))
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            items.Add(CType(value, OleDbParameter))
            Return items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return items.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Remove(ByVal value As Object)
            items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            items.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            items(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return items
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand() As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
