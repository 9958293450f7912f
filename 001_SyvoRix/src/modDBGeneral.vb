' Brings the application's Access database up to the current schema by adding missing columns and
' renaming old ones. Add_DB_Columns opens an OleDb connection to amm_main_db.mdb in the strAppData
' & strAppName folder and fills the seven shared g_dt tables to read their current columns. For
' each group of new columns it checks one marker table, then runs ALTER TABLE on every table in
' that group. It then closes the connection, drops the shared adapters and builders, and clears
' the rows of the shared tables. Rename_DB_Columns runs at the end of Add_DB_Columns whether or
' not adding failed, and reopens the same file through ADOX to rename three legacy columns.
Imports SyvoRix.modDeclarations
Imports System.Data.OleDb

Module modDBGeneral

    ' ****************************
    ' Add all new columns to table for this app version.
    '
    ' Should add only once.  Open db connection and add if does not exist
    ' By here the connection to db is open and tables are filled.
    ' ****************************
    Public Sub Add_DB_Columns()

            ' One command variable is reused for every ALTER TABLE statement, so after the loops
            ' it holds only the last command created, which is the one disposed below.
            Dim cmdColAdd As OleDbCommand = Nothing
            ' Declared outside the Try so the Catch handler can close and dispose the connection
            ' when opening, filling or altering fails.
            Dim cnDB As OleDbConnection = Nothing
            Dim strColAdd As String
            Dim x, y As Integer
            Dim ch() As String

            Try
            ' Sets the shared strApplicationPath, which Rename_DB_Columns recomputes the same way;
            ' the database file is expected directly under that folder.
            strApplicationPath = strAppData & strAppName

                cnDB = New OleDbConnection
                cnDB.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strApplicationPath & "\amm_main_db.mdb"
                cnDB.Open()

            g_daCompSong = New OleDbDataAdapter("Select * From VACompSong ORDER BY Album", cnDB)
            g_cbCompSong = New OleDbCommandBuilder(g_daCompSong)
            ' Fill loads the table's columns as well as its rows into the shared DataTable, and
            ' the Columns.Contains checks below rely on that; a missing table throws here and
            ' skips every ALTER below.
            g_daCompSong.Fill(g_dtCompSong)

            g_daCDCol = New OleDbDataAdapter("Select * From CDCol ORDER BY Artist", cnDB)
            g_cbCDCol = New OleDbCommandBuilder(g_daCDCol)
            g_daCDCol.Fill(g_dtCDCol)

            g_daLPCol = New OleDbDataAdapter("Select * From LPCol ORDER BY Artist", cnDB)
            g_cbLPCol = New OleDbCommandBuilder(g_daLPCol)
            g_daLPCol.Fill(g_dtLPCol)

            g_daDVDCol = New OleDbDataAdapter("Select * From DVDCol ORDER BY Title", cnDB)
            g_cbDVDCol = New OleDbCommandBuilder(g_daDVDCol)
            g_daDVDCol.Fill(g_dtDVDCol)

            g_daCassAudOri = New OleDbDataAdapter("Select * From Cassette_Audio_Original ORDER BY Artist", cnDB)
            g_cbCassAudOri = New OleDbCommandBuilder(g_daCassAudOri)
            g_daCassAudOri.Fill(g_dtCassAudOri)

            g_daMP3 = New OleDbDataAdapter("Select * From MP3Col", cnDB)
            g_cbMP3 = New OleDbCommandBuilder(g_daMP3)
            g_daMP3.Fill(g_dtMP3)

            g_daVideoCol = New OleDbDataAdapter("Select * From VideoCol", cnDB)
            g_cbVideoCol = New OleDbCommandBuilder(g_daVideoCol)
            g_daVideoCol.Fill(g_dtVideoCol)

            ' column in CDCol, DvDCol = 2.4.0
            If g_dtCompSong.Columns.Contains("Personal_Rec") = False Then
                ' Only VACompSong is inspected: if it lacks Personal_Rec, the column is tried on
                ' all three tables, and if it already has it, CDCol and DVDCol are not checked at
                ' all.
                ch = {"VACompSong", "CDCol", "DVDCol"}
                For x = 0 To 2
                    strColAdd = "ALTER TABLE " & ch(x) & " ADD COLUMN Personal_Rec TEXT(50)"
                    cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                    Try
                        ' Errors are swallowed per statement, so a table that already has the
                        ' column or cannot be altered does not stop the remaining tables from
                        ' being tried.
                        cmdColAdd.ExecuteNonQuery()
                    Catch ex As OleDbException
                    Catch exall As Exception

                    End Try
                Next
                Array.Clear(ch, 0, ch.Length)
            End If

            ' column in MP3Col, VideoCol = 3.1.0
            If g_dtMP3.Columns.Contains("FilePath") = False Then
                ' MP3Col decides for both tables, so FilePath is tried on VideoCol only when
                ' MP3Col lacks it.
                ch = {"MP3Col", "VideoCol"}
                For x = 0 To 1
                    strColAdd = "ALTER TABLE " & ch(x) & " ADD COLUMN FilePath TEXT(255)"
                    cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                    Try
                        cmdColAdd.ExecuteNonQuery()
                    Catch ex As OleDbException
                    Catch exall As Exception

                    End Try
                Next
                Array.Clear(ch, 0, ch.Length)
            End If

            ' column in MP3Col, VideoCol = 4.5.0
            If g_dtMP3.Columns.Contains("Composer") = False Then
                ' Composer and Duration are added together but keyed only on Composer, so a table
                ' that already has Composer but not Duration gets neither.
                ch = {"MP3Col", "VideoCol"}
                For x = 0 To 1
                    strColAdd = "ALTER TABLE " & ch(x) & " ADD COLUMN Composer TEXT(255)"
                    cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                    Try
                        cmdColAdd.ExecuteNonQuery()
                    Catch ex As OleDbException
                    Catch exall As Exception

                    End Try
                    strColAdd = "ALTER TABLE " & ch(x) & " ADD COLUMN Duration TEXT(100)"
                    cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                    Try
                        cmdColAdd.ExecuteNonQuery()
                    Catch ex As OleDbException
                    Catch exall As Exception

                    End Try
                Next
                Array.Clear(ch, 0, ch.Length)
            End If

            ' column in VideoCol - Bitrate etc = 4.9.1
            If g_dtVideoCol.Columns.Contains("BitRate") = False Then
                ' A missing BitRate in VideoCol triggers all three VideoCol additions; each has
                ' its own Try, so an existing CoverArt or ImportFrom does not block the others.
                strColAdd = "ALTER TABLE VideoCol ADD COLUMN BitRate TEXT(50)"
                cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                Try
                    cmdColAdd.ExecuteNonQuery()
                Catch ex As OleDbException
                Catch exall As Exception

                End Try

                strColAdd = "ALTER TABLE VideoCol ADD COLUMN CoverArt TEXT(255)"
                cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                Try
                    cmdColAdd.ExecuteNonQuery()
                Catch ex As OleDbException
                Catch exall As Exception

                End Try

                strColAdd = "ALTER TABLE VideoCol ADD COLUMN ImportFrom TEXT(50)"
                cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                Try
                    cmdColAdd.ExecuteNonQuery()
                Catch ex As OleDbException
                Catch exall As Exception

                End Try
            End If

            ' column in CDCol = 5.0.0
            If g_dtCDCol.Columns.Contains("VA_Compilation") = False Then
                ' The marker is CDCol, but VA_Compilation is also tried on LPCol and
                ' Cassette_Audio_Original; the loop bound 2 matches the three names.
                ch = {"CDCol", "LPCol", "Cassette_Audio_Original"}
                For y = 0 To 2
                    strColAdd = "ALTER TABLE " & ch(y) & " ADD COLUMN VA_Compilation TEXT(50)"
                    cmdColAdd = New System.Data.OleDb.OleDbCommand(strColAdd, cnDB)
                    Try
                        cmdColAdd.ExecuteNonQuery()
                    Catch ex As OleDbException
                    Catch exall As Exception

                    End Try
                Next
                Array.Clear(ch, 0, ch.Length)
            End If


            ' Reached only when every Fill succeeded. The new columns are now in the file but not
            ' in the shared DataTables, which still hold the columns read before the ALTERs.
            cnDB.Close()
            ' Release objects.
            If cmdColAdd IsNot Nothing Then
                cmdColAdd.Dispose()
                cmdColAdd = Nothing
            End If
            If cnDB IsNot Nothing Then
                cnDB.Dispose()
                cnDB = Nothing
            End If

            ' Each adapter and builder is released and the table's rows are cleared. The DataTable
            ' objects and their columns remain, so any later use needs a fresh Fill.
            If g_daCompSong IsNot Nothing Then
                g_daCompSong = Nothing
                g_cbCompSong = Nothing
                g_dtCompSong.Clear()
            End If
            If g_daCDCol IsNot Nothing Then
                g_daCDCol = Nothing
                g_cbCDCol = Nothing
                g_dtCDCol.Clear()
            End If
            If g_daLPCol IsNot Nothing Then
                g_daLPCol = Nothing
                g_cbLPCol = Nothing
                g_dtLPCol.Clear()
            End If
            If g_daDVDCol IsNot Nothing Then
                g_daDVDCol = Nothing
                g_cbDVDCol = Nothing
                g_dtDVDCol.Clear()
            End If
            If g_daCassAudOri IsNot Nothing Then
                g_daCassAudOri = Nothing
                g_cbCassAudOri = Nothing
                g_dtCassAudOri.Clear()
            End If
            If g_daMP3 IsNot Nothing Then
                g_daMP3 = Nothing
                g_cbMP3 = Nothing
                g_dtMP3.Clear()
            End If
            If g_daVideoCol IsNot Nothing Then
                g_daVideoCol = Nothing
                g_cbVideoCol = Nothing
                g_dtVideoCol.Clear()
            End If
            Catch EX As Exception
                ' Any failure outside the inner Try blocks lands here. Later column groups are
                ' then never tried, and the shared adapters and filled rows stay in place;
                ' Rename_DB_Columns still runs after this handler.
                MessageBox.Show("Error: " & EX.Message, "Database ColumnAdd Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If cnDB IsNot Nothing Then
                    cnDB.Close()
                    cnDB.Dispose()
                    cnDB = Nothing
                End If
            End Try

            ' Check and rename necessary columns
            Rename_DB_Columns()

    End Sub

    ' ****************************
    ' Rename columns in dB tables if needed..
    '
    ' Should add only once.  Open with ADOX.Catalog 
    ' ****************************
    Private Sub Rename_DB_Columns()

        Dim adoxCat As ADOX.Catalog = Nothing
        Dim adoxTable As ADOX.Table
        Dim adoxColumn As ADOX.Column
        Dim adoxCon As ADODB.Connection
        Dim strColOld, strColNew, strPhyiscalTable As String
        Dim strDBTables(), strDBColOld(), strDBColNew() As String
        Dim b As Boolean
        Dim i As Integer

        Try
            strApplicationPath = strAppData & strAppName

            adoxCat = New ADOX.Catalog
            adoxCon = New ADODB.Connection
            ' The three arrays are parallel: index i names a table, the column to look for in it
            ' and that column's new name. For example, index 1 renames MP3Col.TrackName to
            ' MP3Col.TrackTitle; the loop bound 2 assumes three entries in each array.
            strDBTables = {"VACompSong", "MP3Col", "VideoCol"}
            strDBColOld = {"CD_Nr", "TrackName", "VideoName"}
            strDBColNew = {"Media_Nr", "TrackTitle", "VideoTitle"}

            ' A separate ADO connection to the same file is assigned as the catalog's
            ' ActiveConnection, and ADOX makes its schema changes through it.
            adoxCon.Open("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & strApplicationPath & "\amm_main_db.mdb; Jet OLEDB:Engine Type=5;")
            adoxCat.ActiveConnection = adoxCon

            '---loop through all tables and rename the old columns
            For i = 0 To 2
                strPhyiscalTable = strDBTables(i).ToString
                strColOld = strDBColOld(i).ToString
                strColNew = strDBColNew(i).ToString
                adoxTable = adoxCat.Tables(strPhyiscalTable)

                ' Every column is scanned and renamed only on an exact name match, so a table
                ' whose old column is already renamed is left unchanged and repeated runs do
                ' nothing.
                For Each adoxColumn In adoxCat.Tables(strPhyiscalTable).Columns
                    b = (adoxColumn.Name = strColOld)
                    If b = True Then
                        ' Setting Name on the ADOX column renames it in the database file itself
                        ' through the open catalog.
                        adoxCat.Tables(strPhyiscalTable).Columns(strColOld).Name = strColNew
                    End If
                Next adoxColumn
                adoxTable = Nothing
            Next

            ' Closing through the catalog closes adoxCon, and clearing ActiveConnection detaches
            ' the catalog from it.
            adoxCat.ActiveConnection.Close()
            adoxCat.ActiveConnection = Nothing
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Database ColumnRename Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' ActiveConnection is set only once the connection has opened.
            If adoxCat IsNot Nothing AndAlso adoxCat.ActiveConnection IsNot Nothing Then
                adoxCat.ActiveConnection.Close()
            End If
        End Try
    End Sub

End Module
