''' <summary>
''' Four routines each load one cassette table into the shared main grid and restyle the main form
''' to show which index is open. Each one clears the grid and fills a module-level DataTable through
''' an OleDb data adapter and command builder built on the shared connection. It then binds that
''' table to dgvMain, sets column order and visibility, colors the three menu items leading to this
''' index, and sets the copy-menu and toolbar state. The adapters, command builders and tables live
''' in shared fields, so other code can reach them after loading. If any step throws, a message box
''' appears and the routine returns before the menu and button state is set.
''' </summary>
Module modDBOpenCassette

  Public Sub DB_CassAudOri_Open()

    Try

      ' clear the display
      ClearDataGrid()

      ' When blnNewRec is set, no new adapter is built and the query is not run again; the grid
      ' simply rebinds to g_dtCassAudOri as it already stands.
      If Not blnNewRec Then

        ' original audio cassette database
        g_daCassAudOri = New OleDb.OleDbDataAdapter("Select * From Cassette_Audio_Original ORDER BY Artist", m_cnADONetConnection)
        ' The command builder generates insert, update and delete commands for this adapter from
        ' its select query, and it is kept in a shared field alongside the adapter.
        g_cbCassAudOri = New OleDb.OleDbCommandBuilder(g_daCassAudOri)
        g_daCassAudOri.Fill(g_dtCassAudOri)

      End If

      ' set the display columns
      With MainForm.dgvMain
        .DataSource = g_dtCassAudOri

        ' ID stays in the table and is only hidden from view, so row identity is still there for
        ' updates.
        .Columns("ID").Visible = False

        .Columns("Artist").DisplayIndex = 0
        .Columns("Album").DisplayIndex = 1
        .Columns("Composer").DisplayIndex = 2
        .Columns("Genre").DisplayIndex = 3
        .Columns("Tape_Count").DisplayIndex = 4
        .Columns("Release_Year").DisplayIndex = 5
        .Columns("Country").DisplayIndex = 6

        .Columns("On_Disc").Visible = False
        .Columns("Cover_Art").Visible = False
        .Columns("VA_Compilation").Visible = False

        ' Each visible column among indexes 0 to 10 (eleven positions, by table order rather than
        ' display order) is first sized to its content, so the summed Width is the real content
        ' width.
        Dim intWidth As Integer = 0
        Dim intColumns As Integer = 10
        For i = 0 To intColumns
          If .Columns(i).Visible Then
            .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            intWidth = intWidth + .Columns(i).Width
          End If
        Next i

        ' if the width is less than the screen then autosize the last column
        If intWidth < .Width Then
          ' intColumns - 3 is 7, so the column at table index 7 takes the Fill mode; for example,
          ' visible columns summing 600 pixels in an 800 pixel grid leave 200 pixels for it to
          ' absorb.
          .Columns(intColumns - 3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

      End With

      ' UI changes
      ' text
      With MainForm.lblLoadedDB
        .Text = "Original Audio Cassette Index"
        .Image = My.Resources.cassette_48
      End With

      ' button colors
      Reset_DB_Name_Colors()
      With MainForm.tsmiCassette
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.CassetteCollectionTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.AudioOriginalTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

    Catch ex As Exception
      ' Exit Sub skips the menu and button setup below, so after a failure the grid may be left
      ' only partly configured.
      MessageBox.Show("Error: " & ex.Message, "Original Audio Cassette Data Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End Try

    ' enable menu items
    With MainForm
      .cmnuMainDGVCopyTitle.Text = "Copy artist/album"
      .cmnuMainDGVCopyTitle.Enabled = True
      .cmnuMainDGVCopyAlbum.Enabled = True
    End With

    EnableButtons()
    ' Clears the selection on the first row after binding, so no record appears picked.
    MainForm.dgvMain.Rows(0).Selected = False

  End Sub

  ''' <summary>
  ''' Unlike the original-index routines, this one has no blnNewRec check and always builds a new
  ''' adapter and fills the table.
  ''' </summary>
  Public Sub DB_CassAudCus_Open()

    ' initialize the database tracks list counter
    Dim intCustCount As Integer = 0

    Try

      ' clear the data grid
      ClearDataGrid()

      ' custom audio cassette database
      g_daCassAudCus = New OleDb.OleDbDataAdapter("Select * From Cassette_Audio_Custom ORDER BY Heading", m_cnADONetConnection)
      g_cbCassAudCus = New OleDb.OleDbCommandBuilder(g_daCassAudCus)
      g_daCassAudCus.Fill(g_dtCassAudCus)

      ' set the display columns
      With MainForm.dgvMain
        .DataSource = g_dtCassAudCus

        .Columns("ID").Visible = False

        .Columns("Heading").DisplayIndex = 0

        Dim intIndex As Integer = 1
        ' Each pass places one Title/Artist pair after Heading: pass 1 puts Title1 at 1 and
        ' Artist1 at 2, pass 20 puts Title20 at 39 and Artist20 at 40, which is why Comments gets
        ' 41. The table must contain all forty of these columns; any exception here lands in the
        ' Catch.
        For i = 1 To 20
          intCustCount = intCustCount + 1
          .Columns("Title" & intCustCount).DisplayIndex = intIndex
          .Columns("Artist" & intCustCount).DisplayIndex = intIndex + 1
          intIndex = intIndex + 2
        Next i

        .Columns("Comments").DisplayIndex = 41

      End With

      ' UI changes
      ' text
      With MainForm.lblLoadedDB
        .Text = "Custom Audio Cassette Index"
        .Image = My.Resources.cassette_48
      End With

      ' button colors
      Reset_DB_Name_Colors()

      With MainForm.tsmiCassette
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.CassetteCollectionTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.AudioCustomTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

    Catch ex As Exception
      MessageBox.Show("Error: " & ex.Message, "Custom Audio Cassette Data Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End Try

    ' set menu options
    With MainForm
      .cmnuMainDGVCopyTitle.Text = "Copy artist/title"
      ' Both copy items are disabled for custom indexes even though the caption reads
      ' artist/title.
      .cmnuMainDGVCopyTitle.Enabled = False
      .cmnuMainDGVCopyAlbum.Enabled = False
    End With

    EnableButtons()
    MainForm.dgvMain.Rows(0).Selected = False

    ' disable the word and text buttons on the toolbar
    With MainForm
      ' These are turned off after EnableButtons has run, so that call cannot switch the Word
      ' document and text file items back on for a custom index.
      .WordDocumentTSMI.Enabled = False
      .TextFileTSMI.Enabled = False
    End With

  End Sub

  Public Sub DB_CassVidOri_Open()

    Try

      ' clear the display
      ClearDataGrid()

      ' Same rule as the audio original routine: with blnNewRec set, the grid rebinds to the
      ' existing g_dtCassVidOri without reloading.
      If Not blnNewRec Then

        ' original video cassette database
        g_daCassVidOri = New OleDb.OleDbDataAdapter("Select * From Cassette_Video_Original ORDER BY Title", m_cnADONetConnection)
        g_cbCassVidOri = New OleDb.OleDbCommandBuilder(g_daCassVidOri)
        g_daCassVidOri.Fill(g_dtCassVidOri)

      End If

      ' set the display columns
      With MainForm.dgvMain
        .DataSource = g_dtCassVidOri

        .Columns("ID").Visible = False

        .Columns("Starring").DisplayIndex = 0
        .Columns("Title").DisplayIndex = 1
        .Columns("Director_Producer").DisplayIndex = 2
        .Columns("Description").DisplayIndex = 3
        .Columns("Label").DisplayIndex = 4
        .Columns("Genre").DisplayIndex = 5
        .Columns("Tape_Count").DisplayIndex = 6
        .Columns("Release_Year").DisplayIndex = 7
        .Columns("Country").DisplayIndex = 8

        .Columns("On_Disc").Visible = False
        .Columns("Cover_Art").Visible = False

        .Columns("Rating").DisplayIndex = 9
        .Columns("Review").Visible = False
        .Columns("Summary").Visible = False
        .Columns("Stars").DisplayIndex = 10

        Dim intWidth As Integer = 0
        ' Indexes 0 to 15 are scanned here, sixteen positions, matching the wider video layout.
        Dim intColumns As Integer = 15
        For i = 0 To intColumns
          If .Columns(i).Visible Then
            .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            intWidth = intWidth + .Columns(i).Width
          End If
        Next i

        ' if the width is less than the screen then autosize the last column
        If intWidth < .Width Then
          ' Unlike the audio routine, Fill goes to the column at table index 15 itself rather than
          ' three positions before the end of the range.
          .Columns(intColumns).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        End If

      End With

      ' UI changes
      ' text
      With MainForm.lblLoadedDB
        .Text = "Original Video Cassette Index"
        .Image = My.Resources.cassette_48
      End With

      ' button colors
      Reset_DB_Name_Colors()

      With MainForm.tsmiCassette
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.CassetteCollectionTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.VideoOriginalTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

    Catch ex As Exception
      MessageBox.Show("Error: " & ex.Message, "Original Video Cassette Data Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End Try

    ' set menu options
    With MainForm
      .cmnuMainDGVCopyTitle.Text = "Copy starring/title"
      .cmnuMainDGVCopyTitle.Enabled = True
      .cmnuMainDGVCopyAlbum.Enabled = False
    End With

    EnableButtons()
    MainForm.dgvMain.Rows(0).Selected = False

  End Sub

  ''' <summary>
  ''' Mirrors the custom audio routine step for step, including the Title and Artist column names
  ''' and the twenty-pair layout that puts Comments at 41.
  ''' </summary>
  Public Sub DB_CassVidCus_Open()

    ' initialize the database tracks list counter
    Dim intCustCount As Integer = 0

    Try

      ' clear the data grid
      ClearDataGrid()

      ' custom video cassette database
      g_daCassVidCus = New OleDb.OleDbDataAdapter("Select * From Cassette_Video_Custom ORDER BY Heading", m_cnADONetConnection)
      g_cbCassVidCus = New OleDb.OleDbCommandBuilder(g_daCassVidCus)
      g_daCassVidCus.Fill(g_dtCassVidCus)

      ' set the display columns
      With MainForm.dgvMain
        .DataSource = g_dtCassVidCus

        .Columns("ID").Visible = False

        .Columns("Heading").DisplayIndex = 0

        Dim intIndex As Integer = 1
        ' Pass n sets Title n to display index 2n - 1 and Artist n to 2n, so pass 20 ends at 39
        ' and 40.
        For i = 1 To 20
          intCustCount = intCustCount + 1
          .Columns("Title" & intCustCount).DisplayIndex = intIndex
          .Columns("Artist" & intCustCount).DisplayIndex = intIndex + 1
          intIndex = intIndex + 2
        Next i

        .Columns("Comments").DisplayIndex = 41

      End With

      ' UI changes
      ' text
      With MainForm.lblLoadedDB
        .Text = "Custom Video Cassette Index"
        .Image = My.Resources.cassette_48
      End With

      ' button colors
      Reset_DB_Name_Colors()
      With MainForm.tsmiCassette
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.CassetteCollectionTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

      With MainForm.VideoCustomTSMI
        .BackColor = colDBBackColor
        .ForeColor = colDBForeColor
      End With

    Catch ex As Exception
      MessageBox.Show("Error: " & ex.Message, "Custom Video Cassette Data Load Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End Try

    ' set menu options
    With MainForm
      .cmnuMainDGVCopyTitle.Text = "Copy artist/title"
      .cmnuMainDGVCopyTitle.Enabled = False
      .cmnuMainDGVCopyAlbum.Enabled = False
    End With

    EnableButtons()
    MainForm.dgvMain.Rows(0).Selected = False

    ' disable the word and text buttons on the toolbar
    With MainForm
      ' Set after EnableButtons for the same reason as in the custom audio routine: done earlier,
      ' they could be switched back on.
      .WordDocumentTSMI.Enabled = False
      .TextFileTSMI.Enabled = False
    End With

  End Sub

End Module
