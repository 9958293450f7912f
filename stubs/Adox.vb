' Stands in for the COM libraries ADODB (Microsoft ActiveX Data Objects) and ADOX (Microsoft ADO
' Ext. for DDL and Security) as Rename_DB_Columns (modDBGeneral.vb) uses them: an ADODB connection
' to the database file, and ADOX tables whose column renames are done on the SQLite file through
' the OleDb stand-in (stubs/OleDb.vb).
Imports Mono.Data.Sqlite

Namespace Global.ADODB

    Public Class Connection
        Friend cnOleDb As New System.Data.OleDb.OleDbConnection

        Public Sub Open(ByVal ConnectionString As String)
            cnOleDb.ConnectionString = ConnectionString
            cnOleDb.Open()
        End Sub

        Public Sub Close()
            cnOleDb.Close()
        End Sub
    End Class

End Namespace

Namespace Global.ADOX

    Public Class Catalog
        Public Property ActiveConnection() As ADODB.Connection

        ' A table that is not in the database throws, as ADOX's Tables collection does.
        Public ReadOnly Property Tables(ByVal Name As String) As Table
            Get
                Return New Table(ActiveConnection, Name)
            End Get
        End Property
    End Class

    Public Class Table
        Public ReadOnly Columns As New Columns
        Friend Connection As ADODB.Connection
        Friend Name As String

        Friend Sub New(ByVal con As ADODB.Connection, ByVal strName As String)
            Connection = con
            Name = strName
            Dim cmdColumns As New SqliteCommand("SELECT name FROM pragma_table_info(@table)", con.cnOleDb.Connection)
            cmdColumns.Parameters.AddWithValue("@table", strName)
            Using drColumns As SqliteDataReader = cmdColumns.ExecuteReader()
                While drColumns.Read()
                    Columns.Add(New Column(Me, drColumns.GetString(0)))
                End While
            End Using
            If Columns.Count = 0 Then
                Throw New ArgumentException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
            End If
        End Sub
    End Class

    Public Class Columns
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, Column)

        Protected Overrides Function GetKeyForItem(ByVal item As Column) As String
            Return item.Name
        End Function
    End Class

    Public Class Column
        Private tblOwner As Table
        Private strName As String

        Friend Sub New(ByVal owner As Table, ByVal name As String)
            tblOwner = owner
            strName = name
        End Sub

        ' Setting the name renames the column in the database.
        Public Property Name() As String
            Get
                Return strName
            End Get
            Set(ByVal value As String)
                Dim cmdRename As New System.Data.OleDb.OleDbCommand("ALTER TABLE [" & tblOwner.Name & "] RENAME COLUMN [" & strName & "] TO [" & value & "]", tblOwner.Connection.cnOleDb)
                cmdRename.ExecuteNonQuery()
                strName = value
            End Set
        End Property
    End Class

End Namespace
