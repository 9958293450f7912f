' Fills the shared data tables over m_cnADONetConnection, each through its own adapter and command
' builder kept in the g_ fields so the adapter's Update can write edits back. ConnectAllDB and
' ConnectWLDB skip the table whose caption MainForm.lblLoadedDB shows, while ConnectRejects loads
' its table whatever is shown. Each method catches its own errors and shows them in a message box,
' so callers get no signal of failure.
Imports System.Data.OleDb

Module modConnectAllDatabases

    ''' <summary>
    ''' Loads every collection table except the one whose index caption matches lblLoadedDB.Text.
    ''' The captions must match the label text exactly, or that table is loaded as well. The tables
    ''' are emptied first, as Fill adds to the rows they hold.
    ''' </summary>
    Public Sub ConnectAllDB()
        ' Called before the Try, so an exception from it reaches the caller instead of the message
        ' box.
        Call ClearDataConnections()
        ' One Try covers all the tables, so the first failure skips every table after it, while
        ' the tables already filled keep their rows.
        Try
            Dim strMainDB As String = MainForm.lblLoadedDB.Text

            If strMainDB <> "Various Artists CD Collection Track Index" Then
                g_daCompSong = New OleDbDataAdapter("Select * From VACompSong", m_cnADONetConnection)
                ' The command builder derives insert, update and delete commands from the
                ' adapter's Select, so Update on g_daCompSong writes table edits back. The same
                ' adapter and builder pair is set up for each table below.
                g_cbCompSong = New OleDbCommandBuilder(g_daCompSong)
                g_daCompSong.Fill(g_dtCompSong)
            End If

            If strMainDB <> "CD Collection Index" Then
                g_daCDCol = New OleDbDataAdapter("Select * From CDCol", m_cnADONetConnection)
                g_cbCDCol = New OleDbCommandBuilder(g_daCDCol)
                g_daCDCol.Fill(g_dtCDCol)
            End If

            If strMainDB <> "Video Disc Index" Then
                g_daDVDCol = New OleDbDataAdapter("Select * From DVDCol", m_cnADONetConnection)
                g_cbDVDCol = New OleDbCommandBuilder(g_daDVDCol)
                g_daDVDCol.Fill(g_dtDVDCol)
            End If

            If strMainDB <> "Vinyl Record Collection Index" Then
                g_daLPCol = New OleDbDataAdapter("Select * From LPCol", m_cnADONetConnection)
                g_cbLPCol = New OleDbCommandBuilder(g_daLPCol)
                g_daLPCol.Fill(g_dtLPCol)
            End If

            If strMainDB <> "Original Audio Cassette Index" Then
                g_daCassAudOri = New OleDbDataAdapter("Select * From Cassette_Audio_Original", m_cnADONetConnection)
                g_cbCassAudOri = New OleDbCommandBuilder(g_daCassAudOri)
                g_daCassAudOri.Fill(g_dtCassAudOri)
            End If

            If strMainDB <> "Original Video Cassette Index" Then
                g_daCassVidOri = New OleDbDataAdapter("Select * From Cassette_Video_Original", m_cnADONetConnection)
                g_cbCassVidOri = New OleDbCommandBuilder(g_daCassVidOri)
                g_daCassVidOri.Fill(g_dtCassVidOri)
            End If

            If strMainDB <> "Custom Audio Cassette Index" Then
                g_daCassAudCus = New OleDbDataAdapter("Select * From Cassette_Audio_Custom", m_cnADONetConnection)
                g_cbCassAudCus = New OleDbCommandBuilder(g_daCassAudCus)
                g_daCassAudCus.Fill(g_dtCassAudCus)
            End If

            If strMainDB <> "Custom Video Cassette Index" Then
                g_daCassVidCus = New OleDbDataAdapter("Select * From Cassette_Video_Custom", m_cnADONetConnection)
                g_cbCassVidCus = New OleDbCommandBuilder(g_daCassVidCus)
                g_daCassVidCus.Fill(g_dtCassVidCus)
            End If

            If strMainDB <> "Compressed Format Audio Index" Then
                g_daMP3 = New OleDbDataAdapter("Select * From MP3Col", m_cnADONetConnection)
                g_cbMP3 = New OleDbCommandBuilder(g_daMP3)
                g_daMP3.Fill(g_dtMP3)
            End If

            If strMainDB <> "Compressed Format Video Index" Then
                g_daVideoCol = New OleDbDataAdapter("Select * From VideoCol", m_cnADONetConnection)
                g_cbVideoCol = New OleDbCommandBuilder(g_daVideoCol)
                g_daVideoCol.Fill(g_dtVideoCol)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Connect Main DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the wishlist table unless it is the collection shown. No clearing call comes before
    ''' this Fill, so g_dtWishlists keeps any rows it already held.
    ''' </summary>
    Public Sub ConnectWLDB()
        Dim strMainDB As String = MainForm.lblLoadedDB.Text

        Try
            If strMainDB <> "Wishlists" Then
                ' ORDER BY List_Name hands the rows to the table sorted by list name.
                g_daWishlists = New OleDbDataAdapter("Select * From WishlistData ORDER BY List_Name", m_cnADONetConnection)
                g_cbWishlists = New OleDbCommandBuilder(g_daWishlists)
                g_daWishlists.Fill(g_dtWishlists)
            End If
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Connect Wishlist DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Always loads the Rejects table, sorted by file name, whatever collection is shown.
    ''' ClearRejectsDBConnections runs before the Try, so an error there is not caught here.
    ''' </summary>
    Public Sub ConnectRejects()
        Call ClearRejectsDBConnections()
        Try
            g_daRejects = New OleDbDataAdapter("Select * From Rejects ORDER BY File_Name", m_cnADONetConnection)
            g_cbRejects = New OleDbCommandBuilder(g_daRejects)
            g_daRejects.Fill(g_dtRejects)
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Connect Rejects DB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Module
