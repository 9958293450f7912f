' Stands in for System.Data.OleDb with the Microsoft Jet 4.0 provider: Mono's OleDb is not
' implemented and Jet is a Windows component. Compiled into the program, these classes shadow
' System.Data's OleDb types and hand on to Mono.Data.Sqlite; the .mdb files are SQLite files.
' Only the members the program calls are here.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        ' One SQLite connection for the life of this object, so that SELECT @@IDENTITY run on it
        ' sees the insert the adapter made on it.
        Friend Connection As New SqliteConnection
        Private strConnectionString As String

        ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=...": only the Data Source counts, with its
        ' backslashes turned into "/". Jet refuses a missing file, so SQLite must not create one.
        Public Property ConnectionString() As String
            Get
                Return strConnectionString
            End Get
            Set(ByVal value As String)
                Dim csbJet As New DbConnectionStringBuilder
                csbJet.ConnectionString = value
                Dim csbSqlite As New SqliteConnectionStringBuilder
                csbSqlite.DataSource = csbJet("Data Source").ToString.Replace("\", "/")
                csbSqlite.FailIfMissing = True
                Connection.ConnectionString = csbSqlite.ToString
                strConnectionString = value
            End Set
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Connection.State
            End Get
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose()
            Connection.Dispose()
        End Sub

        ' Jet's "Tables" list for the restriction "Table": the user tables in name order, with
        ' TABLE_NAME in column 2. SQLite's own tables (sqlite_sequence) are left out.
        Public Function GetSchema(ByVal collectionName As String, ByVal restrictionValues() As String) As DataTable
            Dim cmdTables As New SqliteCommand("SELECT NULL AS TABLE_CATALOG, NULL AS TABLE_SCHEMA, name AS TABLE_NAME, 'TABLE' AS TABLE_TYPE " & _
                                               "FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite!_%' ESCAPE '!' ORDER BY name COLLATE JETTEXT", Connection)
            Dim dtTables As New DataTable(collectionName)
            dtTables.Load(cmdTables.ExecuteReader())
            Return dtTables
        End Function

        ' Jet SQL the program writes, in SQLite's words: @@IDENTITY is last_insert_rowid(), and
        ' ORDER BY sorts and comparisons with a value (=, <>, <, >) compare text as Jet does (the
        ' JETTEXT collation below), without regard to case.
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            sql = Regex.Replace(sql, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "([=<>]\s*\?)", "$1 COLLATE JETTEXT")
            Return Regex.Replace(sql, "(ORDER BY \S+)", "$1 COLLATE JETTEXT", RegexOptions.IgnoreCase)
        End Function
    End Class

    ' Jet's text order: without regard to case, punctuation before digits before letters. The
    ' lists' placeholder "<deleted>" comes before every other name. Mono.Data.Sqlite registers it
    ' on every connection it opens, found by its attribute.
    <SqliteFunction(Name:="JETTEXT", FuncType:=FunctionType.Collation)> _
    Friend Class JetTextCollation
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            If (param1 = "<deleted>") Xor (param2 = "<deleted>") Then
                Return If(param1 = "<deleted>", -1, 1)
            End If
            Return String.Compare(param1, param2, StringComparison.InvariantCultureIgnoreCase)
        End Function
    End Class

    Public Class OleDbCommand
        Private Command As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(OleDbConnection.ToSqlite(cmdText), connection.Connection)
        End Sub

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        ' Jet's parameters are "?" marks filled in the order the values are added; SQLite binds
        ' a named value to a "?" by that order too.
        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return Command.Parameters
            End Get
        End Property

        Public Function ExecuteScalar() As Object
            Try
                Return Command.ExecuteScalar()
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Return Command.ExecuteNonQuery()
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function

        Public Sub Dispose()
            Command.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend Adapter As SqliteDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(OleDbConnection.ToSqlite(selectCommandText), selectConnection.Connection)
            AddHandler Adapter.RowUpdated, AddressOf Adapter_RowUpdated
        End Sub

        ' The adapter's SELECT, for its parameters.
        Public ReadOnly Property SelectCommand() As OleDbCommand
            Get
                Return New OleDbCommand(Adapter.SelectCommand)
            End Get
        End Property

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Adapter.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Adapter.Update(dataTable)
        End Function

        Private Sub Adapter_RowUpdated(ByVal sender As Object, ByVal e As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, New OleDbRowUpdatedEventArgs(e.Row, e.Command, e.StatementType, e.TableMapping))
        End Sub
    End Class

    ' Makes the adapter's INSERT, UPDATE and DELETE. The ID column (INTEGER PRIMARY KEY
    ' AUTOINCREMENT) is left out of INSERT and of UPDATE's SET, as Jet leaves out an AutoNumber.
    Public Class OleDbCommandBuilder
        Private Builder As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub

        Public Sub RefreshSchema()
            Builder.RefreshSchema()
        End Sub
    End Class

    Public Delegate Sub OleDbRowUpdatedEventHandler(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal dataRow As DataRow, ByVal command As IDbCommand, ByVal statementType As StatementType, ByVal tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Public Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

End Namespace
