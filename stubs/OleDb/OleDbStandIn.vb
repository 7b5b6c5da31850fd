' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement and which has no
' Access engine on Linux. These classes shadow System.Data's types of the same full name inside this program and
' hand every call on to SQLite through Mono.Data.Sqlite. Only the members the program calls are here. The SQL the
' program sends runs on SQLite as it is, apart from the three Jet-only statements translated in OleDbCommand.
Option Strict On
Option Explicit On

Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits Global.System.Runtime.InteropServices.ExternalException

        ' DB_E_ERRORSINCOMMAND: Jet's code for "table already exists" in SELECT ... INTO.
        Public Const TableExistsCode As Integer = -2147217900
        ' E_FAIL for every other error.
        Public Const FailCode As Integer = -2147467259

        Public Sub New(ByVal message As String, ByVal errorCode As Integer, Optional ByVal inner As Exception = Nothing)
            MyBase.New(message, inner)
            HResult = errorCode
        End Sub

        Friend Shared Function FromSqlite(ByVal ex As Exception) As OleDbException
            Dim code As Integer = FailCode
            If ex.Message.Contains("already exists") Then code = TableExistsCode
            Return New OleDbException(ex.Message, code, ex)
        End Function
    End Class

    Public Class OleDbConnection
        Inherits DbConnection

        Private m_ConnectionString As String = ""
        Private m_Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_ConnectionString
            End Get
            Set(ByVal value As String)
                m_ConnectionString = value
            End Set
        End Property

        ''' <summary>The file named by Data Source, with |DataDirectory| expanded and '\' turned into '/'.</summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim m As Match = Regex.Match(m_ConnectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
                If Not m.Success Then Return ""
                Dim path As String = m.Groups(1).Value.Trim()
                If path.Contains("|DataDirectory|") Then
                    Dim dataDir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                    If String.IsNullOrEmpty(dataDir) Then dataDir = AppDomain.CurrentDomain.BaseDirectory
                    path = path.Replace("|DataDirectory|", dataDir.TrimEnd("\"c, "/"c) & "/")
                End If
                Return Regex.Replace(path.Replace("\", "/"), "/{2,}", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' Returns this fixed text whether or not the connection is open, whereas
                ' OleDbConnection throws InvalidOperationException while closed and otherwise
                ' reports the provider's version.
                Return "Jet stand-in on SQLite"
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If m_Sqlite Is Nothing Then Return ConnectionState.Closed
                Return m_Sqlite.State
            End Get
        End Property

        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                Return m_Sqlite
            End Get
        End Property

        Public Overrides Sub Open()
            ' Jet fails on a missing file; SQLite would create an empty one.
            If Not IO.File.Exists(DataSource) Then
                Throw New OleDbException("Could not find file '" & DataSource & "'.", OleDbException.FailCode)
            End If
            Try
                ' Opening a connection that is already open makes a new SQLite connection here,
                ' whereas OleDbConnection throws InvalidOperationException.
                m_Sqlite = New SqliteConnection("Data Source=" & DataSource & ";Version=3;")
                m_Sqlite.Open()
            Catch ex As SqliteException
                m_Sqlite = Nothing
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            If m_Sqlite IsNot Nothing Then
                m_Sqlite.Close()
                m_Sqlite.Dispose()
                m_Sqlite = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Every BeginTransaction call throws NotSupportedException here, while OleDbConnection
            ' starts a transaction and returns an OleDbTransaction.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        ''' <summary>Only OleDbSchemaGuid.Tables: one row per table (TABLE), view (VIEW) or sqlite_* table (SYSTEM TABLE).</summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            ' Any schema but OleDbSchemaGuid.Tables throws NotSupportedException here, while
            ' OleDbConnection answers the other OleDbSchemaGuid values as well.
            If schema <> OleDbSchemaGuid.Tables Then Throw New NotSupportedException(schema.ToString)
            Dim dt As New DataTable("Tables")
            For Each c As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE", "TABLE_GUID", "DESCRIPTION", "TABLE_PROPID", "DATE_CREATED", "DATE_MODIFIED"}
                dt.Columns.Add(c)
            Next
            Using cmd As New SqliteCommand("SELECT name, type FROM sqlite_master WHERE type IN ('table','view') ORDER BY name", m_Sqlite)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        Dim name As String = r.GetString(0)
                        Dim type As String = If(name.StartsWith("sqlite_"), "SYSTEM TABLE", If(r.GetString(1) = "view", "VIEW", "TABLE"))
                        If Not Restricts(restrictions, 2, name) AndAlso Not Restricts(restrictions, 3, type) Then
                            dt.Rows.Add(Nothing, Nothing, name, type)
                        End If
                    End While
                End Using
            End Using
            Return dt
        End Function

        Private Shared Function Restricts(ByVal restrictions As Object(), ByVal index As Integer, ByVal value As String) As Boolean
            If restrictions Is Nothing OrElse restrictions.Length <= index OrElse restrictions(index) Is Nothing Then Return False
            Return Not String.Equals(restrictions(index).ToString, value, StringComparison.OrdinalIgnoreCase)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbTransaction
        Inherits DbTransaction

        ''' <summary>
        ''' Gives Nothing, whereas OleDbTransaction.Connection returns the connection that began the
        ''' transaction.
        ''' </summary>
        Protected Overrides ReadOnly Property DbConnection() As DbConnection
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return IsolationLevel.Unspecified
            End Get
        End Property

        ''' <summary>
        ''' Commit and Rollback do nothing here, while OleDbTransaction commits or rolls back the
        ''' provider's transaction.
        ''' </summary>
        Public Overrides Sub Commit()
        End Sub

        Public Overrides Sub Rollback()
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Private m_Value As Object
        Private m_Name As String = ""
        Private m_SourceColumn As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            m_Name = name
            Me.OleDbType = dataType
            Me.Size = size
            Me.Direction = direction
            Me.SourceColumn = sourceColumn
            Me.SourceVersion = sourceVersion
            Me.SourceColumnNullMapping = sourceColumnNullMapping
            m_Value = value
        End Sub

        ''' <summary>
        ''' OleDbType and DbType are kept apart here; in OleDbParameter, setting either one also
        ''' sets the other to the matching type.
        ''' </summary>
        Public Property OleDbType As OleDbType
        Public Overrides Property DbType As DbType
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property ParameterName() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                m_Name = value
            End Set
        End Property

        Public Overrides Property SourceColumn() As String
            Get
                Return m_SourceColumn
            End Get
            Set(ByVal value As String)
                m_SourceColumn = value
            End Set
        End Property

        Public Overrides Property Value() As Object
            Get
                Return m_Value
            End Get
            Set(ByVal value As Object)
                m_Value = value
            End Set
        End Property

        ''' <summary>
        ''' Does nothing here, while OleDbParameter.ResetDbType goes back to the type inferred from
        ''' Value.
        ''' </summary>
        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_List As New List(Of OleDbParameter)

        ''' <summary>
        ''' A null parameter is stored here, whereas OleDbParameterCollection.Add throws
        ''' ArgumentNullException.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            m_List.Add(value)
            Return value
        End Function

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_List(index)
            End Get
            Set(ByVal value As OleDbParameter)
                m_List(index) = value
            End Set
        End Property

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            m_List.Add(DirectCast(value, OleDbParameter))
            Return m_List.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_List.Clear()
        End Sub

        Public Overloads Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_List.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_List, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_List.GetEnumerator()
        End Function

        Public Overloads Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_List.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overloads Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_List.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_List.Insert(index, DirectCast(value, OleDbParameter))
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
            m_List.Remove(DirectCast(value, OleDbParameter))
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)
            m_List.RemoveAt(index)
        End Sub

        Public Overloads Overrides Sub RemoveAt(ByVal parameterName As String)
            m_List.RemoveAt(IndexOf(parameterName))
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_List
            End Get
        End Property

        Protected Overloads Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_List(index)
        End Function

        Protected Overloads Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return m_List(IndexOf(parameterName))
        End Function

        Protected Overloads Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_List(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overloads Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            m_List(IndexOf(parameterName)) = DirectCast(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private m_Connection As OleDbConnection
        Private m_Transaction As OleDbTransaction
        Private ReadOnly m_Parameters As New OleDbParameterCollection

        Private Shared ReadOnly SelectIntoIn As New Regex("^\s*SELECT\s+\[?(\w+)\]?\.\*\s+INTO\s+\[?(\w+)\]?\s+IN\s+'((?:[^']|'')*)'\s+FROM\s+\[?(\w+)\]?\s*;?\s*$", RegexOptions.IgnoreCase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            m_Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As OleDbConnection)
                m_Connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As DbConnection)
                m_Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Shadows Property Transaction() As OleDbTransaction
            Get
                Return m_Transaction
            End Get
            Set(ByVal value As OleDbTransaction)
                m_Transaction = value
            End Set
        End Property

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return m_Transaction
            End Get
            Set(ByVal value As DbTransaction)
                m_Transaction = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Cancel and Prepare do nothing here, unlike OleDbCommand, which asks the provider to
        ''' cancel the running command or to prepare the statement.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>The statement as SQLite takes it: Jet's DELETE * FROM and SELECT @@IDENTITY rewritten.</summary>
        Private Function SqliteCommandText() As String
            Dim sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
        End Function

        ' '?' placeholders are positional: values are bound unnamed, in collection order.
        Private Function CreateSqliteCommand() As SqliteCommand
            If m_Connection Is Nothing OrElse m_Connection.Sqlite Is Nothing Then
                Throw New InvalidOperationException("The connection is not open.")
            End If
            ' CommandType, CommandTimeout and Transaction are not handed to SQLite, so the text
            ' always runs as plain SQL; OleDbCommand honours all three.
            Dim cmd As New SqliteCommand(SqliteCommandText(), m_Connection.Sqlite)
            For Each p As OleDbParameter In m_Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Dim m As Match = SelectIntoIn.Match(CommandText)
                If m.Success Then Return CopyTableInto(m.Groups(1).Value, m.Groups(2).Value, m.Groups(3).Value.Replace("''", "'"))
                Using cmd As SqliteCommand = CreateSqliteCommand()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using cmd As SqliteCommand = CreateSqliteCommand()
                    Return cmd.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Try
                ' Hands back the SqliteDataReader itself rather than an OleDbDataReader as
                ' OleDbCommand.ExecuteReader does, so a cast to OleDbDataReader fails.
                Return CreateSqliteCommand().ExecuteReader(behavior)
            Catch ex As SqliteException
                Throw OleDbException.FromSqlite(ex)
            End Try
        End Function

        ''' <summary>Jet's SELECT T.* INTO T IN 'file' FROM T: creates the table in the other file and copies its rows.</summary>
        Private Function CopyTableInto(ByVal source As String, ByVal target As String, ByVal destFile As String) As Integer
            Dim db As SqliteConnection = m_Connection.Sqlite
            Dim createSql As String
            Using cmd As New SqliteCommand("SELECT sql FROM main.sqlite_master WHERE type = 'table' AND name = ?", db)
                cmd.Parameters.Add(New SqliteParameter With {.Value = source})
                createSql = TryCast(cmd.ExecuteScalar(), String)
            End Using
            If createSql Is Nothing Then Throw New OleDbException("no such table: " & source, OleDbException.FailCode)
            Dim destPath As String = New OleDbConnection("Data Source=" & destFile).DataSource
            Using cmd As New SqliteCommand("ATTACH DATABASE ? AS copydest", db)
                cmd.Parameters.Add(New SqliteParameter With {.Value = destPath})
                cmd.ExecuteNonQuery()
            End Using
            Try
                createSql = Regex.Replace(createSql, "^\s*CREATE\s+TABLE\s+(\S+)", "CREATE TABLE copydest.[" & target & "]", RegexOptions.IgnoreCase)
                Using cmd As New SqliteCommand(createSql, db)
                    cmd.ExecuteNonQuery()
                End Using
                Using cmd As New SqliteCommand("INSERT INTO copydest.[" & target & "] SELECT * FROM main.[" & source & "]", db)
                    Return cmd.ExecuteNonQuery()
                End Using
            Finally
                Using cmd As New SqliteCommand("DETACH DATABASE copydest", db)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Only the parameterless constructor exists here; OleDbDataAdapter also takes a select
    ''' command, or select text with a connection or a connection string.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand() As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
