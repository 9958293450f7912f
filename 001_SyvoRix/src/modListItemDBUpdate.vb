' Renames one list entry, such as a genre, distributor, label, media type, rating, era or wishlist
' name, in the collection tables that hold it, then reports each changed row. Each public routine
' picks the column, walks its tables row by row and replaces case-insensitive matches with the new
' name. It saves each table through its adapter in turn and appends a numbered entry to the shared
' strMessage. When at least one row changed, ShowMessage builds the result dialog from that text,
' so it must run after the scans.
Option Explicit On

Module modListItemDBUpdate
    ''' <summary>
    ''' Column name chosen from the list type. It is module-level, so a list type that matches no
    ''' Case keeps the column left by the previous call of either genre routine.
    ''' </summary>
    Dim strColumn As String
    ''' <summary>
    ''' Numbered report of changed rows. Each public routine clears it at its start, and ShowMessage
    ''' reads it.
    ''' </summary>
    Dim strMessage As String
    Dim strDBName As String

    ''' <summary>
    ''' Renames strOldName to strNewName in the CD and LP tables, and for genres also in the
    ''' original audio cassette and MP3 tables. The column comes from strListType, "Genre_Audio" or
    ''' "Distributors".
    ''' </summary>
    Public Sub ListManager_DBUpdate_GenreAud_Dist(ByVal strOldName As String, ByVal strNewName As String, ByVal strListType As String)
        ' Running count across all tables, so the numbering continues from table to table: two CD
        ' matches and one LP match give entries 1, 2 and 3.
        Dim intMsgDBIndex As Integer = 0

        Try
            strMessage = ""

            ' Maps the list type to its column name in the CD and LP tables; the cassette and MP3
            ' tables have only the genre column.
            Select Case strListType
                Case "Genre_Audio"
                    strColumn = "Genre"
                Case "Distributors"
                    strColumn = "Distributor"
            End Select

            'CD Collection
            For i As Integer = 0 To g_dtCDCol.Rows.Count - 1
                ' Empty cells are skipped, including null ones whose ToString is empty, so an
                ' empty strOldName never matches or overwrites anything.
                If Len(g_dtCDCol.Rows(i).Item(strColumn).ToString) > 0 Then
                    ' UCase on both sides makes the match case-insensitive: a stored "rock"
                    ' matches an old name of "Rock" and is replaced by strNewName exactly as
                    ' passed.
                    If UCase(g_dtCDCol.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                        g_dtCDCol.Rows(i).Item(strColumn) = strNewName
                        strDBName = "CD Collection"
                        intMsgDBIndex += 1
                        ' Each entry takes four lines: the database name, columns 1 and 2 of the
                        ' changed row, and a blank line. ShowMessage sizes its label on that
                        ' count.
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtCDCol.Rows(i).Item(1).ToString & vbNewLine & _
                                "Data 2: " & g_dtCDCol.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            ' Saved before the LP scan starts, so if a later table throws, the changes here are
            ' already saved and the result dialog is not shown.
            g_daCDCol.Update(g_dtCDCol)

            'LP Collection
            For i As Integer = 0 To g_dtLPCol.Rows.Count - 1
                If Len(g_dtLPCol.Rows(i).Item(strColumn).ToString) > 0 Then
                    If UCase(g_dtLPCol.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                        g_dtLPCol.Rows(i).Item(strColumn) = strNewName
                        strDBName = "LP Collection"
                        intMsgDBIndex += 1
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtLPCol.Rows(i).Item(1).ToString & vbNewLine & _
                                "Data 2: " & g_dtLPCol.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            g_daLPCol.Update(g_dtLPCol)


            ' Distributor renames stop after the LP table, so the cassette table is changed only
            ' for genres.
            If strColumn = "Genre" Then
                'Cassette Collection - Audio (Original)
                For i As Integer = 0 To g_dtCassAudOri.Rows.Count - 1
                    If Len(g_dtCassAudOri.Rows(i).Item(strColumn).ToString) > 0 Then
                        If UCase(g_dtCassAudOri.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                            g_dtCassAudOri.Rows(i).Item(strColumn) = strNewName
                            strDBName = "Original Audio Cassettes"
                            intMsgDBIndex += 1
                            strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                    "Data 1: " & g_dtCassAudOri.Rows(i).Item(1).ToString & vbNewLine & _
                                    "Data 2: " & g_dtCassAudOri.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                        End If
                    End If
                Next
                ' The cassette table is saved before the MP3 scan begins, keeping the same
                ' one-table-at-a-time order.
                g_daCassAudOri.Update(g_dtCassAudOri)
            End If

            ' Only genre renames reach the compressed audio files, which have no distributor.
            If strColumn = "Genre" Then
                'MP3 Collection
                For i As Integer = 0 To g_dtMP3.Rows.Count - 1
                    If Len(g_dtMP3.Rows(i).Item(strColumn).ToString) > 0 Then
                        If UCase(g_dtMP3.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                            g_dtMP3.Rows(i).Item(strColumn) = strNewName
                            strDBName = "CD Collection"
                            intMsgDBIndex += 1
                            strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                    "Data 1: " & g_dtMP3.Rows(i).Item(1).ToString & vbNewLine & _
                                    "Data 2: " & g_dtMP3.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                        End If
                    End If
                Next
                g_daMP3.Update(g_dtMP3)
            End If

            ' No dialog appears when nothing matched, although each scanned table was still passed
            ' to its adapter's Update.
            If intMsgDBIndex > 0 Then
                ShowMessage(strOldName, strNewName, CStr(intMsgDBIndex))
            End If

        Catch ex As Exception
            ' Any failure in a scan or a save ends the routine here, skipping the tables after it
            ' and the results dialog.
            MessageBox.Show("Error: " & ex.Message, "List Manager Audio DB Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Video counterpart of the audio routine. The DVD table is scanned for every list type, and
    ''' the original and recorded video cassette tables only for genres.
    ''' </summary>
    Public Sub ListManager_DBUpdate_GenreVid_Label(ByVal strOldName As String, ByVal strNewName As String, ByVal strListType As String)
        Dim intMsgDBIndex As Integer = 0

        Try
            strMessage = ""

            ' Label, media type and rating renames reach only the DVD table. Each mapped name must
            ' match a column there, or the Item lookup throws and the error box appears.
            Select Case strListType
                Case "Genre_Video"
                    strColumn = "Genre"
                Case "Labels"
                    strColumn = "Label"
                Case "Media_Type"
                    strColumn = "Media_Type"
                Case "Film_Rating"
                    strColumn = "Rating"
            End Select

            'DVD Collection
            For i As Integer = 0 To g_dtDVDCol.Rows.Count - 1
                If Len(g_dtDVDCol.Rows(i).Item(strColumn).ToString) > 0 Then
                    If UCase(g_dtDVDCol.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                        g_dtDVDCol.Rows(i).Item(strColumn) = strNewName
                        strDBName = "Video Disc Collection"
                        intMsgDBIndex += 1
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtDVDCol.Rows(i).Item(1).ToString & vbNewLine & _
                                "Data 2: " & g_dtDVDCol.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            g_daDVDCol.Update(g_dtDVDCol)

            ' Genre is the only column shared with the two video cassette tables, so the other
            ' list types skip both scans.
            If strColumn = "Genre" Then
                'Cassette Collection - Video (Original)
                For i As Integer = 0 To g_dtCassVidOri.Rows.Count - 1
                    If Len(g_dtCassVidOri.Rows(i).Item(strColumn).ToString) > 0 Then
                        If UCase(g_dtCassVidOri.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                            g_dtCassVidOri.Rows(i).Item(strColumn) = strNewName
                            strDBName = "Original Video Cassettes"
                            intMsgDBIndex += 1
                            strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                    "Data 1: " & g_dtCassVidOri.Rows(i).Item(1).ToString & vbNewLine & _
                                    "Data 2: " & g_dtCassVidOri.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                        End If
                    End If
                Next
                g_daCassVidOri.Update(g_dtCassVidOri)

                'Cassette Collection - Video (Recorded)
                For i As Integer = 0 To g_dtVideoCol.Rows.Count - 1
                    If Len(g_dtVideoCol.Rows(i).Item(strColumn).ToString) > 0 Then
                        If UCase(g_dtVideoCol.Rows(i).Item(strColumn)) = UCase(strOldName) Then
                            g_dtVideoCol.Rows(i).Item(strColumn) = strNewName
                            strDBName = "Video Disc Collection"
                            intMsgDBIndex += 1
                            strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                    "Data 1: " & g_dtVideoCol.Rows(i).Item(1).ToString & vbNewLine & _
                                    "Data 2: " & g_dtVideoCol.Rows(i).Item(2).ToString & vbNewLine & vbNewLine
                        End If
                    End If
                Next
                ' The recorded cassette table is saved last, after the DVD and original cassette
                ' tables have already been written.
                g_daVideoCol.Update(g_dtVideoCol)
            End If

            If intMsgDBIndex > 0 Then
                ShowMessage(strOldName, strNewName, CStr(intMsgDBIndex))
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "List Manager Video DB Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Renames an era in the MP3 table and then the video table, always in the fixed Era column.
    ''' </summary>
    Public Sub ListManager_DBUpdate_Era(ByVal strOldName As String, ByVal strNewName As String, ByVal strListType As String)
        Dim intMsgDBIndex As Integer = 0

        Try
            strMessage = ""

            'MP3 Collection
            For i As Integer = 0 To g_dtMP3.Rows.Count - 1
                If Len(g_dtMP3.Rows(i).Item("Era").ToString) > 0 Then
                    If UCase(g_dtMP3.Rows(i).Item("Era")) = UCase(strOldName) Then
                        g_dtMP3.Rows(i).Item("Era") = strNewName
                        strDBName = "Era"
                        intMsgDBIndex += 1
                        ' Era entries report columns 2 and 3 of the row, not 1 and 2 as the genre
                        ' routines do.
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtMP3.Rows(i).Item(2).ToString & vbNewLine & _
                                "Data 2: " & g_dtMP3.Rows(i).Item(3).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            ' The MP3 changes are saved before the video table is scanned, so a failure there
            ' leaves them in place.
            g_daMP3.Update(g_dtMP3)

            'Video Collection
            For i As Integer = 0 To g_dtVideoCol.Rows.Count - 1
                If Len(g_dtVideoCol.Rows(i).Item("Era").ToString) > 0 Then
                    If UCase(g_dtVideoCol.Rows(i).Item("Era")) = UCase(strOldName) Then
                        g_dtVideoCol.Rows(i).Item("Era") = strNewName
                        strDBName = "Era"
                        intMsgDBIndex += 1
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtVideoCol.Rows(i).Item(2).ToString & vbNewLine & _
                                "Data 2: " & g_dtVideoCol.Rows(i).Item(3).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            g_daVideoCol.Update(g_dtVideoCol)

            If intMsgDBIndex > 0 Then
                ShowMessage(strOldName, strNewName, CStr(intMsgDBIndex))
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "List Manager Era DB Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Renames a wishlist by rewriting List_Name on every row that carries the old name. One rename
    ''' can therefore change many rows, and each one is listed in the report.
    ''' </summary>
    Public Sub ListManager_DBUpdate_WL(ByVal strOldName As String, ByVal strNewName As String, ByVal strListType As String)
        Dim intMsgDBIndex As Integer = 0

        Try
            strMessage = ""

            'Wishlists
            For i As Integer = 0 To g_dtWishlists.Rows.Count - 1
                If Len(g_dtWishlists.Rows(i).Item("List_Name").ToString) > 0 Then
                    If UCase(g_dtWishlists.Rows(i).Item("List_Name")) = UCase(strOldName) Then
                        g_dtWishlists.Rows(i).Item("List_Name") = strNewName
                        strDBName = "Wishlists"
                        intMsgDBIndex += 1
                        ' Like the era routine, the report shows columns 2 and 3 of each changed
                        ' row.
                        strMessage += intMsgDBIndex & ". Database: " & strDBName & vbNewLine & _
                                "Data 1: " & g_dtWishlists.Rows(i).Item(2).ToString & vbNewLine & _
                                "Data 2: " & g_dtWishlists.Rows(i).Item(3).ToString & vbNewLine & vbNewLine
                    End If
                End If
            Next
            g_daWishlists.Update(g_dtWishlists)

            If intMsgDBIndex > 0 Then
                ShowMessage(strOldName, strNewName, CStr(intMsgDBIndex))
            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "List Manager Wishlist DB Update Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the result dialog from strMessage, which the calling routine has just built. The count
    ''' arrives as text and is converted back to a number for sizing.
    ''' </summary>
    Private Sub ShowMessage(ByVal strOldName As String, ByVal strNewName As String, ByVal intMsgDBIndex As String)
        With frmCustDialogMessage
            .Text = "List Manager Change Results"
            ' Both names are shown in upper case, whatever case was stored or typed.
            .lblCustMessage.Text = "[" & UCase(strOldName) & "] was replaced by [" & UCase(strNewName) & "] at the following " & intMsgDBIndex & " occurrence(s):" & vbNewLine & vbNewLine & strMessage
            ' Allows 64 pixels per entry (four lines of 16) plus 100 for the heading, so 3
            ' occurrences give 3 * 64 + 100 = 292.
            .lblCustMessage.Height = CInt(CDbl(intMsgDBIndex) * 16 * 4 + 100)
            .lblCustMessage.Width = 325
            ' ShowDialog is modal, so the calling routine returns only after the user closes the
            ' dialog.
            .ShowDialog()
        End With
    End Sub

End Module
