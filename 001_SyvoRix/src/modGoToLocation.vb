''' <summary>
''' Opens the collection named by strDatabase through its open routine, then finds the row of
''' MainForm.dgvMain whose ID equals intRecID, selects it and scrolls it into view. The
''' loaded-database label is cleared first and restored only when the name is unknown.
''' </summary>
Module modGoToLocation

    Sub GoToLocation(ByVal strDatabase As String, ByVal intRecID As Integer)
        Dim i As Integer
        Dim holdMsg As String = MainForm.lblLoadedDB.Text

        MainForm.lblLoadedDB.Text = ""

        Select Case strDatabase
            Case "VACompSong"
                modDBOpenMain.DB_CompSong_Open()
            Case "CDCol"
                modDBOpenMain.DB_CDCol_Open()
            Case "DVDCol"
                modDBOpenMain.DB_DVDCol_Open()
            Case "LPCol"
                modDBOpenMain.DB_LPCol_Open()
            Case "MP3Col"
                modDBOpenMain.DB_MP3_Open()
            Case "Cassette_Audio_Original"
                modDBOpenCassette.DB_CassAudOri_Open()
            Case "Cassette_Video_Original"
                modDBOpenCassette.DB_CassVidOri_Open()
            Case "Cassette_Audio_Custom"
                modDBOpenCassette.DB_CassAudCus_Open()
            Case "Cassette_Video_Custom"
                modDBOpenCassette.DB_CassVidCus_Open()
            Case "VideoCol"
                modDBOpenMain.DB_Video_Open()

            ' An unrecognised name leaves the grid as it was, so the label regains its former text
            ' and no row is searched.
            Case Else
                MainForm.lblLoadedDB.Text = holdMsg
                MessageBox.Show("The database could not be found.", "Database Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
        End Select

        ' Only the first matching row is selected. With no match the loop ends with i equal to
        ' Rows.Count, for example 5 in a five-row grid.
        For i = 0 To MainForm.dgvMain.Rows.Count - 1
            If MainForm.dgvMain.Rows(i).Cells("ID").Value = intRecID Then
                MainForm.dgvMain.Rows(i).Selected = True
                Exit For
            End If
        Next

        With MainForm.dgvMain
            ' That end value fails this test, so the grid scrolls only when a row was found.
            If i < .Rows.Count Then
                .FirstDisplayedCell = .Rows(i).Cells(1)
            End If
        End With

    End Sub

End Module
