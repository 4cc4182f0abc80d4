' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which is not to be had here: the
' System.Data.OleDb classes the program uses, handing the work on to SQLite through Mono.Data.Sqlite.
' The build compiles these files into the program where the real provider is missing, so they take
' the place of System.Data.dll's classes. Databases (.mdb, .cdb) are SQLite files.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Boolean] = 11
        DBDate = 133
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection

        Private m_connectionString As String = ""
        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetDate))
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_connectionString
            End Get
            Set(ByVal value As String)
                m_connectionString = value
            End Set
        End Property

        ' The file named by Data Source, quoted or not, with \ turned into /.
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim m As Match = Regex.Match(m_connectionString, "Data Source\s*=\s*(?:""([^""]*)""|([^;]*))", RegexOptions.IgnoreCase)
                Return (m.Groups(1).Value & m.Groups(2).Value).Trim().Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' When the connection is closed, Sqlite is Nothing and this throws a
                ' NullReferenceException; the real OleDbConnection throws an
                ' InvalidOperationException.
                Return Sqlite.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ' Jet opens only an existing file, where SQLite alone would create an empty one.
        Public Overrides Sub Open()
            ' A missing file comes out here as a FileNotFoundException, where the real provider
            ' raises an OleDbException.
            If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("Could not find file '" & DataSource & "'.")
            ' Only Data Source is read, and Provider and every other keyword are ignored, unlike
            ' the real class, which hands them to the named provider.
            Sqlite = New SqliteConnection("Data Source=""" & DataSource & """")
            Sqlite.Open()
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' Transactions are refused here, though the real OleDbConnection begins them on Jet.
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function
    End Class

    Public Class OleDbCommand
        Inherits DbCommand

        Private m_connection As OleDbConnection
        Private ReadOnly m_parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            m_connection = connection
        End Sub

        Public Overrides Property CommandText() As String
        Public Overrides Property CommandTimeout() As Integer
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.Both
        Protected Overrides Property DbTransaction() As DbTransaction

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return m_connection
            End Get
            Set(ByVal value As DbConnection)
                m_connection = CType(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return m_parameters
            End Get
        End Property

        ''' <summary>
        ''' Does nothing, where the real Cancel tries to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing, where the real Prepare readies the command on the provider and throws if
        ''' the connection is closed.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter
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

        ' The ? parameters bind in order. A DBDate parameter keeps the date alone, as Jet's does.
        Private Function ToSqlite() As SqliteCommand
            If m_connection Is Nothing OrElse m_connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim cmd As New SqliteCommand(Translate(CommandText), m_connection.Sqlite)
            ' Binding uses only Value: ParameterName, Size, Direction and every OleDbType but
            ' DBDate are ignored, where the real provider converts each value to its OleDbType.
            For Each p As OleDbParameter In m_parameters
                Dim value As Object = p.Value
                If p.OleDbType = OleDbType.DBDate AndAlso TypeOf value Is Date Then value = CDate(value).Date
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        ' SQLite refuses a table name before a column that UPDATE ... SET assigns, so it is dropped.
        ' Jet turns what is assigned to a date column into a date, which JETDATE does here.
        Private Function Translate(ByVal sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*UPDATE\s+\[?(\w+)\]?\s+SET\s", RegexOptions.IgnoreCase)
            If Not m.Success Then Return sql
            Dim dates As New List(Of String)
            Using info As New SqliteCommand("PRAGMA table_info([" & m.Groups(1).Value & "])", m_connection.Sqlite)
                Using r As SqliteDataReader = info.ExecuteReader()
                    While r.Read()
                        If r.GetString(2).ToUpperInvariant().Contains("DATE") Then dates.Add(r.GetString(1).ToUpperInvariant())
                    End While
                End Using
            End Using
            Return Regex.Replace(sql, "\[?\w+\]?\.\[?(\w+)\]?\s*=\s*((?:\[?\w+\]?\.)?\[?\w+\]?|\?)", _
                Function(a As Match) a.Groups(1).Value & " = " & If(dates.Contains(a.Groups(1).Value.ToUpperInvariant()), "JETDATE(" & a.Groups(2).Value & ")", a.Groups(2).Value))
        End Function
    End Class

    ' Text such as "09:05" becomes a date; a time alone stands on Jet's zero date, 30 Dec 1899.
    <SqliteFunction(Name:="JETDATE", Arguments:=1, FuncType:=FunctionType.Scalar)> _
    Public Class JetDate
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As Date
            If Not (TypeOf args(0) Is String AndAlso Date.TryParse(CStr(args(0)), Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.NoCurrentDateDefault, d)) Then Return args(0)
            If d.Date = Date.MinValue Then d = New Date(1899, 12, 30).Add(d.TimeOfDay)
            Return d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size, ParameterDirection.Input, True, 0, 0, srcColumn, DataRowVersion.Current, Nothing)
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.ParameterName = parameterName
            OleDbType = dbType
            Me.Size = size
            Me.Direction = direction
            Me.IsNullable = isNullable
            SourceColumn = srcColumn
            SourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Property OleDbType() As OleDbType
        ''' <summary>
        ''' DbType and OleDbType are unrelated here, while on the real OleDbParameter setting either
        ''' one sets the other.
        ''' </summary>
        Public Overrides Property DbType() As DbType
        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value() As Object

        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly m_list As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_list.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_list
            End Get
        End Property

        ''' <summary>
        ''' Takes Nothing and any DbParameter, where the real collection throws on Nothing and
        ''' accepts only an OleDbParameter.
        ''' </summary>
        Public Overrides Function Add(ByVal value As Object) As Integer
            m_list.Add(CType(value, DbParameter))
            Return m_list.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_list.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_list.Contains(TryCast(value, DbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_list.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return m_list(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return m_list(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_list.IndexOf(TryCast(value, DbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_list.Insert(index, CType(value, DbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_list.Remove(CType(value, DbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            m_list(index) = value
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            SetParameter(IndexOf(parameterName), value)
        End Sub
    End Class

    ''' <summary>
    ''' Has only the constructor without arguments, where the real adapter also has ones taking a
    ''' select command, or a query and a connection.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
    End Class

End Namespace
