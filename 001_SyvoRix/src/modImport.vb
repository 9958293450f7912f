' Imports each file path in a list into an audio table, a video table or a rejects table. Each
' name is lowercased, cleaned by the chosen options, split around a dash into artist and title,
' and checked against the allowed extensions. Rows go into the shared g_dtMP3, g_dtVideoCol and
' g_dtRejects tables and are written at once through their OleDb data adapters. New rows carry ID
' -1 until OnRowUpdated writes back the generated key after the insert. ImportFromFile runs on a
' BackgroundWorker, reports progress, and returns the count of files it passed on for saving;
' LoadFilesArray builds its path list from the selected grid rows.
Imports System.Data.OleDb

Module modImport

    ''' <summary>
    ''' Runs the cleaning steps in a fixed order for each path: strip special characters, replace
    ''' text, replace underscores, drop leading characters, remove listed strings, strip the lead,
    ''' then find artist, title and extension. Each step works on the output of the one before, so
    ''' reordering them changes the results. The Boolean options are ByVal copies, so turning one
    ''' off inside the loop only lasts for the rest of this call.
    ''' </summary>
    Public Sub ImportFromFile(ByVal strFilePaths As String(),
                        ByVal strAudioExt As String(),
                        ByVal strVideoExt As String(),
                        ByVal strEra As String,
                        ByVal strGenre As String,
                        ByVal strYear As String,
                        ByVal strUseArtist As String,
                        ByVal strReplaceThis As String,
                        ByVal strReplaceWith As String,
                        ByVal strDB As String,
                        ByVal strVideoCategory As String,
                        ByVal strRemString As String,
                        ByVal strAlbumArtist As String,
                        ByVal strAlbumTitle As String,
                        ByVal strBitRate As String,
                        ByVal blnCheckRemFirst As Boolean,
                        ByVal blnCheckRemLead As Boolean,
                        ByVal blnCheckReplaceChar As Boolean,
                        ByVal blnCheckReplaceUnderscore As Boolean,
                        ByVal blnCheckUseArtist As Boolean,
                        ByVal blnCheckRemString As Boolean,
                        ByVal blnCheckOverwrite As Boolean,
                        ByVal blnCheckRemSpecChar As Boolean,
                        ByVal intRemoveFirst As Integer,
                        ByVal worker As System.ComponentModel.BackgroundWorker,
                        ByVal e As System.ComponentModel.DoWorkEventArgs)


        ' Set by the audio or video extension scan and cleared right after a save, so it is False
        ' again when the next file starts.
        Dim blnFoundExt As Boolean = False


        Dim iLoop1 As Integer = 0
        Dim iCnt As Integer = 0
        Dim iCnt2 As Integer = 0
        Dim intProgress As Integer = 0
        Dim intPrevProgress As Integer = 0
        Dim e1 As Integer = 0
        ' True when the text before the first dash matches an exception name; it then skips the
        ' stripping of leading non-letters. It is reset at the end of every file.
        Dim blnOverWriteTitle As Boolean = False
        Dim lngExceptStart As Long = 0
        Dim iLoop2 As Integer
        Dim iCheckCnt As Integer

        Dim arrRemString As Integer()

        Dim strHoldFound As String

        Dim strExcept As System.Text.StringBuilder = New System.Text.StringBuilder()
        Dim strCombine As String
        Dim arrExcept As String()
        Dim sLoop1 As String
        Dim sLoop2 As String
        Dim sLoop3 As String
        Dim sChecker As String
        Dim sLoop4 As String
        Dim strFirstChar As String
        Dim strLastChar As String
        Dim strExceptCombine As String
        Dim strRemItem As String
        Dim strLeadPart As String
        Dim iLoop3 As Integer
        Dim arrSpecChar As Char()
        Dim sTempChr As Char
        Dim [cChar] As Char
        Dim iSubStringCtr As Integer
        Dim sCheck As Char
        Dim sThisFileName As String
        Dim lngTheLen As Long
        Dim sLoop5 As String
        Dim iLoop4 As Integer
        Dim iAudLoop As Integer
        Dim iVidLoop As Integer

        Try

            ' Worker cancellation is only looked at once, before the loop. Inside the loop,
            ' stopping depends on strProcCancel.
            If worker.CancellationPending = True Then

                e.Cancel = True

            Else

                ' Empty entries skip all processing, but they still reach the per-file resets and
                ' the strProcCancel check.
                For iLoop1 = 0 To strFilePaths.Length - 1
                    If strFilePaths(iLoop1) <> "" Then

                        sThisFileName = strFilePaths(iLoop1)

                        ' LastIndexOf returns -1 when there is no path separator ("\" on Windows, "/"
                        ' here), so Substring(0) keeps the whole string.
                        e1 = sThisFileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
                        ' The name is lowercased before every later step, so removal items and
                        ' matches work on lowercase text. For example, "C:\Music\01 - Abba -
                        ' SOS.mp3" becomes "01 - abba - sos.mp3".
                        sLoop3 = sThisFileName.Substring(e1 + 1).ToLower
                        ' Keeps the lowercased name before any cleaning; this is the text stored
                        ' when the audio import rejects the file.
                        strHoldFound = sLoop3
                        ' Progress is the share of files already done, so it starts at 0 and never
                        ' reaches 100 inside the loop. With 4 files it reports 0, 25, 50 and 75. A
                        ' report is sent only when the percentage has risen.
                        intProgress = CType(((iLoop1 / CSng(strFilePaths.Length)) * 100), Integer)

                        If intProgress > intPrevProgress Then
                            intPrevProgress = intProgress
                            worker.ReportProgress(intProgress, "Processing " & sLoop3)
                        End If

                        If blnCheckRemSpecChar = True Then

                            strExcept = New System.Text.StringBuilder

                            ' InStrRev gives the 1-based position of the last dot. Left keeps the
                            ' e1 - 1 characters before it, and Right keeps the dot and extension.
                            ' For "a_b!.mp3", e1 = 5, so sLoop1 = "a_b!" and strFirstChar =
                            ' ".mp3".
                            e1 = InStrRev(sLoop3, ".")
                            sLoop1 = Microsoft.VisualBasic.Left(sLoop3, sLoop3.Length - (sLoop3.Length - e1 + 1))
                            strFirstChar = Microsoft.VisualBasic.Right(sLoop3, sLoop3.Length - (e1 - 1))

                            ' Only the part before the extension is filtered against
                            ' strMP3CharArray, so the extension is never stripped. An empty
                            ' character array leaves the name unchanged.
                            If strMP3CharArray.Length > 0 Then

                                arrSpecChar = strMP3CharArray

                                For Each [cChar] In sLoop1

                                    If Array.IndexOf(arrSpecChar, [cChar]) = -1 Then
                                        strExcept.Append([cChar])
                                    End If

                                Next

                                sLoop3 = Trim(strExcept.ToString & strFirstChar)
                                strExcept = Nothing

                            End If

                        End If

                        If blnCheckReplaceChar = True Then
                            sLoop3 = Replace(sLoop3, strReplaceThis, strReplaceWith)
                        End If

                        If blnCheckReplaceUnderscore = True Then
                            sLoop3 = Replace(sLoop3, "_", " ")
                        End If

                        If blnCheckRemFirst = True Then

                            ' Check - to make sure that the filename contains at least 5 characters BEFORE removing the number(s) at the beginning of the file name
                            If Len(sLoop3) - intRemoveFirst < 5 Then
                                MessageBox.Show("Removing too many characters." & vbNewLine & vbNewLine & _
                                                "The minimum allowable length of a file name is 5 characters. This option will now be cancelled for the remainder of the files.", "Character Removal", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The option is turned off for the remaining files of this call
                                ' only, because the flag is a ByVal copy.
                                blnCheckRemFirst = False
                            Else
                                ' Characters are cut from the whole name, extension included. For
                                ' example, "01 song.mp3" with intRemoveFirst = 3 gives "song.mp3".
                                sLoop3 = Microsoft.VisualBasic.Right(sLoop3, Len(sLoop3) - intRemoveFirst)
                            End If

                        End If

                        If blnCheckRemString = True Then

                            e1 = 0

                            ' Rem first character position of the first occurance of each REM STRING and load into array position.
                            If strRemString.Contains("+") Then
                                ' arrRemString collects the 1-based position of each "+". For
                                ' "ab+cd+ef" it holds {3, 6}, and iLoop2 ends as 2, the number of
                                ' separators.
                                iLoop2 = 0
                                iCnt = 0
                                For Each sTempChr In strRemString
                                    iCnt = iCnt + 1
                                    If sTempChr = "+"c Then
                                        ReDim Preserve arrRemString(iLoop2)
                                        arrRemString(iLoop2) = iCnt
                                        iLoop2 = iLoop2 + 1
                                    End If
                                Next

                                ' One slot more than there are separators, so "ab+cd+ef" gives
                                ' three slots.
                                ReDim arrExcept(iLoop2)
                                iCnt = 0
                                iLoop2 = 0
                                For iLoop3 = 0 To arrRemString.Length - 1
                                    If IsDBNull(arrRemString(iLoop3)) = False Then
                                        e1 = arrRemString(iLoop3)
                                        ' Each item runs from the end of the last "+" to just
                                        ' before the next one. For "ab+cd+ef" the first pass takes
                                        ' Substring(0, 2) = "ab" and the second takes Substring(3,
                                        ' 2) = "cd". iLoop2 moves past each "+".
                                        arrExcept(iLoop3) = Microsoft.VisualBasic.Trim(strRemString.Substring(iLoop2, e1 - iLoop2 - 1))
                                        iLoop2 = e1
                                    End If
                                Next
                                ' After the For, iLoop3 equals arrRemString.Length, the last slot
                                ' of arrExcept. Each item is trimmed of the spaces around the "+".
                                arrExcept(iLoop3) = Microsoft.VisualBasic.Trim(strRemString.Substring(iLoop2, strRemString.Length - iLoop2))

                            Else

                                ReDim arrExcept(0)
                                arrExcept(0) = Microsoft.VisualBasic.Trim(strRemString)

                            End If

                            ' Items are lowercased to match sLoop3, which was lowercased when it
                            ' was read.
                            For iLoop3 = 0 To arrExcept.Length - 1
                                strRemItem = arrExcept(iLoop3).ToString.ToLower

                                If strRemItem.Contains("*") Then

                                    ' An item containing "*" is read as a bracket pattern: its
                                    ' first character opens the span and its last closes it. For
                                    ' example, "(*)" removes "(" through ")" with everything
                                    ' between.
                                    strFirstChar = strRemItem.Substring(0, 1)
                                    strLastChar = strRemItem.Substring(strRemItem.Length - 1, 1)
                                    iSubStringCtr = 0

                                    ' Count the number of code (*) to remove.
                                    For Each sCheck In sLoop3
                                        If CStr(sCheck) = strFirstChar Then
                                            iSubStringCtr = iSubStringCtr + 1
                                        End If
                                    Next

                                    ' Remove first number of characters based on code (*)
                                    For iLoop4 = 1 To iSubStringCtr

                                        ' Both searches are case-insensitive. Math.Max keeps the
                                        ' start at 1 or more when no opener is found, because
                                        ' InStr throws when its start is below 1.
                                        iCnt = InStr(sLoop3, strFirstChar, CompareMethod.Text)
                                        iCnt2 = InStr(Math.Max(iCnt, 1), sLoop3, strLastChar, CompareMethod.Text)


                                        If iCnt > 0 AndAlso iCnt2 > 0 Then

                                            ' The cut covers the opener through the closer,
                                            ' inclusive. For "song (live).mp3" with "(*)", iCnt =
                                            ' 6 and iCnt2 = 11, so Substring(5, 6) = "(live)".
                                            ' Replace then removes every copy of that span.
                                            strExceptCombine = sLoop3.Substring(iCnt - 1, iCnt2 - (iCnt - 1))
                                            sLoop3 = Replace(sLoop3, strExceptCombine, "").Trim()

                                        End If

                                    Next

                                Else

                                    ' A plain item is removed wherever it occurs, including inside
                                    ' the extension, and the result is trimmed at both ends.
                                    sLoop3 = Replace(sLoop3, strRemItem, "").Trim()

                                End If

                                strExceptCombine = String.Empty
                                strRemItem = String.Empty

                            Next

                        End If

                        If blnCheckRemLead = True Then

                            ' Remove Leading Numbers and dash
                            e1 = 0
                            lngExceptStart = 0
                            e1 = InStr(sLoop3, "-", CompareMethod.Text)

                            If e1 > 0 Then

                                lngExceptStart = e1
                                ' Walks back from the dash to the nearest letter. IsAlphaNumeric
                                ' accepts only A to Z, so digits and spaces are passed over. If no
                                ' letter is found, the loop ends with lngExceptStart = 0.
                                For lngExceptStart = lngExceptStart To 1 Step -1


                                    sChecker = Mid(sLoop3, lngExceptStart, 1)

                                    If IsAlphaNumeric(sChecker) = True Then
                                        Exit For
                                    End If

                                Next

                                ' For "2pac - x.mp3", the walk stops at the "c" at position 4, so
                                ' the lead part is "2pac". For "01 - abba - sos.mp3" no letter
                                ' comes before the dash, so the lead part is "".
                                strLeadPart = Microsoft.VisualBasic.Left(sLoop3, lngExceptStart)

                                ' Starts at 1, as row 0 of g_dtExcept is the "<deleted>" entry. A match
                                ' means the lead part is an exception name, and its leading
                                ' characters are kept.
                                For iLoop3 = 1 To g_dtExcept.Rows.Count - 1

                                    ' The lead part is proper-cased before the comparison, so the
                                    ' Except_Name values must be stored in that form to match.
                                    If StrConv(strLeadPart, VbStrConv.ProperCase) = g_dtExcept.Rows(iLoop3).Item("Except_Name") Then
                                        blnOverWriteTitle = True
                                        Exit For
                                    End If

                                Next

                            End If

                            If blnOverWriteTitle = False Then

                                sLoop3 = Trim(sLoop3)
                                lngTheLen = Len(sLoop3)

                                ' Finds the first letter of the trimmed name. For "01 - abba -
                                ' sos.mp3" that is position 6, so Right keeps 19 - 5 = 14
                                ' characters: "abba - sos.mp3".
                                For lngExceptStart = 1 To lngTheLen

                                    sChecker = Mid(sLoop3, lngExceptStart, 1)

                                    If IsAlphaNumeric(sChecker) = True Then
                                        Exit For
                                    End If

                                Next

                                ' When the name has no letter at all, the loop ends at lngTheLen +
                                ' 1 and Right returns "", so the whole name is dropped.
                                If lngExceptStart > 0 Then
                                    sLoop3 = Microsoft.VisualBasic.Right(sLoop3, lngTheLen - (lngExceptStart - 1))
                                End If

                            End If

                        End If

                        sLoop3 = Trim(sLoop3)

                        ' A given artist is used for every file. Otherwise, a name with exactly
                        ' two dashes may have a dashed artist, which is checked against the
                        ' exception names.
                        If blnCheckUseArtist = True Then

                            sLoop4 = strUseArtist

                        Else

                            iCnt2 = 0

                            For Each [cChar] In sLoop3
                                If CStr([cChar]) = "-" Then
                                    iCnt2 = iCnt2 + 1
                                End If
                            Next

                            If iCnt2 = 2 Then

                                strExcept = New System.Text.StringBuilder

                                ' LastIndexOf is 0-based while Mid is 1-based, so the loop covers
                                ' the characters before the one that precedes the last dash. For
                                ' "jay-z - song.mp3", e1 = 6 and positions 1 to 5 give "jay-z".
                                e1 = sLoop3.LastIndexOf("-", sLoop3.Length)

                                If e1 > 0 Then

                                    For lngExceptStart = 1 To e1 - 1

                                        sChecker = Mid(sLoop3, lngExceptStart, 1)

                                        ' Only letters, digits and "-" are kept, so spaces inside
                                        ' the artist are dropped before the comparison.
                                        If IsAlphaNumeric(sChecker) Or IsNumericOnly(sChecker) Or sChecker = "-" Then
                                            strExcept.Append(sChecker)
                                        End If

                                    Next

                                    strCombine = Trim(strExcept.ToString)


                                    ' The exception name is taken as the artist only on a match;
                                    ' with no match sLoop4 stays empty and the first-dash rule
                                    ' below is used.
                                    For iLoop3 = 1 To g_dtExcept.Rows.Count - 1

                                        If StrConv(strCombine, VbStrConv.ProperCase) = g_dtExcept.Rows(iLoop3).Item("Except_Name") Then
                                            sLoop4 = strCombine
                                            Exit For
                                        End If

                                    Next

                                    strExcept = Nothing

                                End If

                            End If

                        End If

                        ' sLoop4 is Nothing for the first file and "" after each reset; both
                        ' compare equal to "" in Visual Basic.
                        If sLoop4 = "" Then

                            ' Get Track Artist based on "-" position
                            e1 = 0
                            iLoop3 = 0
                            lngExceptStart = 0
                            e1 = InStr(sLoop3, "-", CompareMethod.Text)

                            If e1 > 0 Then

                                e1 = e1 - 1
                                lngExceptStart = e1

                                ' Walks back over trailing spaces, but only while the position is
                                ' 5 or more. For "abba - sos.mp3", e1 becomes 5, which is a space,
                                ' so the artist is Left 4 = "abba". For "u2 - one.mp3" the loop
                                ' does not run and "u2 " is kept; it is trimmed later.
                                For lngExceptStart = lngExceptStart To 5 Step -1


                                    sChecker = Mid(sLoop3, lngExceptStart, 1)

                                    If sChecker <> " " Then
                                        Exit For
                                    End If

                                Next

                                sLoop4 = Microsoft.VisualBasic.Left(sLoop3, lngExceptStart)

                            End If

                        End If

                        e1 = 0
                        iLoop3 = 0
                        lngExceptStart = 0

                        ' Get Track Title based on "." position
                        e1 = InStrRev(sLoop3, ".")
                        ' InStrRev gives the position of " - "; adding 1 points at its dash. When
                        ' there is no " - ", the sum is 1 and the last bare "-" is used; iLoop3 is
                        ' 0 when the name has no dash.
                        iLoop3 = InStrRev(sLoop3, " - ") + 1
                        If iLoop3 = 1 Then iLoop3 = InStrRev(sLoop3, "-")

                        If iLoop3 > 0 Then

                            lngExceptStart = iLoop3

                            For lngExceptStart = lngExceptStart To 5

                                sChecker = Mid(sLoop3, lngExceptStart, 1)

                                If sChecker <> " " Then
                                    Exit For
                                End If

                            Next

                            ' The title is the text after the dash, cut at its last dot. For "abba
                            ' - sos.mp3", iLoop3 = 6, so Right keeps 8 characters, " sos.mp3", and
                            ' Left then gives " sos".
                            sLoop5 = Microsoft.VisualBasic.Right(sLoop3, Len(sLoop3) - (lngExceptStart))
                            e1 = InStrRev(sLoop5, ".")
                            If e1 > 0 Then sLoop5 = Microsoft.VisualBasic.Left(sLoop5, e1 - 1)


                        Else
                            ' Get where to strip out the Extension
                            If iLoop3 = 0 Then
                                ' A name with no dash gets a title only when an artist is
                                ' supplied; the title is then the whole name before the last dot.
                                If blnCheckUseArtist = True Then
                                    sLoop5 = Microsoft.VisualBasic.Left(sLoop3, e1 - 1)
                                End If
                            End If
                        End If

                        e1 = InStrRev(sLoop3, ".")

                        ' The extension keeps its leading dot. When the name has no dot, e1 is 0
                        ' and Right returns the whole name.
                        sLoop2 = Microsoft.VisualBasic.Right(sLoop3, Len(sLoop3) - (e1 - 1))

                        ' Artist and title are trimmed and proper-cased here, after all the
                        ' cleaning, so "sos" is stored as "Sos".
                        sLoop5 = StrConv(Trim(sLoop5), VbStrConv.ProperCase)
                        sLoop4 = StrConv(Trim(sLoop4), VbStrConv.ProperCase)

                        If strDB = "Compressed Format Audio Index" Then

                            ' An audio file needs both an artist and a title. If either is
                            ' missing, its original lowercased name goes to the rejects table.
                            If sLoop4 <> "" AndAlso sLoop5 <> "" Then

                                ' Validation for acceptable EXTENTIONS only
                                For iAudLoop = 0 To UBound(strAudioExt)
                                    ' The dot is removed and the text uppercased before the
                                    ' comparison, so strAudioExt entries must look like "MP3". A
                                    ' file with a valid name but an unlisted extension is neither
                                    ' saved nor rejected.
                                    If sLoop2.Replace(".", "").ToUpper = strAudioExt(iAudLoop) Then
                                        blnFoundExt = True
                                        Exit For
                                    End If
                                Next

                                If blnFoundExt = True Then

                                    blnFoundExt = False

                                    ' Counts files handed to the save method, whether or not the
                                    ' save then succeeds.
                                    iCheckCnt = iCheckCnt + 1

                                    FileImportSaveToDB(sLoop5, sLoop4, strAlbumArtist, strAlbumTitle, sLoop2, strEra, strGenre, strYear, strBitRate, blnCheckOverwrite, sThisFileName)

                                End If

                            Else

                                FileImportSaveToRejects(strHoldFound)

                            End If

                        ElseIf strDB = "Compressed Format Video Index" Then


                            ' A video only needs a non-empty name. Artist and title may be empty,
                            ' because the video save falls back to the file name for the title.
                            If sLoop3 <> "" Then

                                For iVidLoop = 0 To UBound(strVideoExt)
                                    If sLoop2.Replace(".", "").ToUpper = strVideoExt(iVidLoop) Then
                                        blnFoundExt = True
                                        Exit For
                                    End If
                                Next

                                If blnFoundExt = True Then

                                    blnFoundExt = False

                                    iCheckCnt = iCheckCnt + 1

                                    ' Bundles the values for FileImportSaveToVideo, which copies
                                    ' them back out.
                                    Dim objVideo As New ImportFiles
                                    With objVideo
                                        .fiEra = strEra
                                        .fiGenre = strGenre
                                        .fiYear = strYear
                                        .fiVideoCategory = strVideoCategory
                                        .fiFileName = sLoop3
                                        .fiFileExt = sLoop2
                                        .fiVideoName = sLoop5
                                        .fiVideoArtist = sLoop4
                                        .fiCheckOverwrite = blnCheckOverwrite
                                        .fiBitRate = strBitRate
                                        .fiPathName = sThisFileName
                                    End With

                                    FileImportSaveToVideo(objVideo)

                                End If

                            End If

                        End If

                    End If

                    ' These per-file resets are what make the empty-artist check and the title
                    ' logic start fresh for the next file.
                    sLoop4 = ""
                    sLoop5 = ""
                    sLoop2 = ""
                    strHoldFound = ""
                    blnOverWriteTitle = False


                    ' Checked after each file, so the file in progress always finishes before the
                    ' loop stops.
                    If strProcCancel = "CANCEL" Then
                        Exit For
                    End If

                Next

                e.Result = iCheckCnt

            End If

        Catch ex As NullReferenceException

            ' A NullReferenceException, such as a Nothing path list from LoadFilesArray when no
            ' rows are selected, ends the import quietly and returns the count so far.
            e.Result = iCheckCnt

        Catch ex As Exception

            ' Any other exception goes back to the BackgroundWorker, which reports it as the Error
            ' of its completed event.
            Throw

        End Try

    End Sub

    Private Function IsAlphaNumeric(ByVal sChr As String) As Boolean

        ' True only for a single ASCII letter; digits and longer strings give False.
        Return sChr Like "[A-Za-z]"

    End Function

    Private Function IsNumericOnly(ByVal sChr As String) As Boolean

        ' True only for a single character from 0 to 9.
        Return sChr Like "[0-9]"

    End Function

    ''' <summary>
    ''' Saves one audio track into g_dtMP3 and writes the table through g_daMP3. In overwrite mode
    ''' it updates matching rows and adds a new row only when none match; otherwise it always adds a
    ''' row, even a duplicate. Errors are shown in a message box and are not passed to the caller.
    ''' </summary>
    Private Sub FileImportSaveToDB(ByVal strTrackName As String, _
                                ByVal strTrackArtist As String, _
                                ByVal strAlbumArtist As String, _
                                ByVal strAlbumTitle As String, _
                                ByVal strExtension As String, _
                                ByVal strEra As String, _
                                ByVal strGenre As String, _
                                ByVal strYear As String, _
                                ByVal strBitRate As String, _
                                ByVal blnCheckOverwrite As Boolean, _
                                ByVal strPathName As String)

        Dim blnOverWriteRecord As Boolean

        Try

            If blnCheckOverwrite = True Then

                blnOverWriteRecord = False

                For iLoop0 = 0 To g_dtMP3.Rows.Count - 1

                    ' A match needs both title and artist to be equal, ignoring case. Every
                    ' matching row is updated, each followed by its own Update call.
                    If LCase(g_dtMP3.Rows(iLoop0).Item("TrackTitle")) = LCase(strTrackName) AndAlso LCase(g_dtMP3.Rows(iLoop0).Item("TrackArtist")) = LCase(strTrackArtist) Then

                        drDataRow = g_dtMP3.Rows(iLoop0)

                        drDataRow!TrackTitle = strTrackName
                        drDataRow!TrackArtist = strTrackArtist
                        drDataRow!AlbumTitle = strAlbumTitle
                        drDataRow!AlbumArtist = strAlbumArtist
                        drDataRow!Genre = strGenre
                        drDataRow!ReleaseYear = strYear
                        drDataRow!Era = strEra
                        drDataRow!BitRate = strBitRate
                        drDataRow!FileExtension = LCase(strExtension)

                        ' A path of 256 characters or more is stored as an empty string.
                        If strPathName.Length < 256 Then
                            drDataRow!FilePath = strPathName
                        Else
                            drDataRow!FilePath = ""
                        End If

                        ' RefreshSchema makes the command builder rebuild its commands, and Update
                        ' then sends every pending change in the table.
                        g_cbMP3.RefreshSchema()
                        g_daMP3.Update(g_dtMP3)

                        blnOverWriteRecord = True

                    End If

                Next


                If blnOverWriteRecord = False Then
                    FileImportSaveToDB_AddNew(strTrackName, strTrackArtist, strAlbumArtist, strAlbumTitle,
                                              strExtension, strEra, strGenre, strYear, strBitRate, blnCheckOverwrite, strPathName)
                End If

            ElseIf blnCheckOverwrite = False Then

                FileImportSaveToDB_AddNew(strTrackName, strTrackArtist, strAlbumArtist, strAlbumTitle,
                                          strExtension, strEra, strGenre, strYear, strBitRate, blnCheckOverwrite, strPathName)

            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Audio File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Appends a new audio row marked as imported from a file and inserts it right away. ID -1
    ''' stands in until OnRowUpdated replaces it with the generated key.
    ''' </summary>
    Private Sub FileImportSaveToDB_AddNew(ByVal strTrackName As String, _
                                          ByVal strTrackArtist As String, _
                                          ByVal strAlbumArtist As String, _
                                          ByVal strAlbumTitle As String, _
                                          ByVal strExtension As String, _
                                          ByVal strEra As String, _
                                          ByVal strGenre As String, _
                                          ByVal strYear As String, _
                                          ByVal strBitRate As String, _
                                          ByVal blnCheckOverwrite As Boolean, _
                                          ByVal strPathName As String)

        Try

            Dim drAddRow As DataRow = g_dtMP3.NewRow()

            drAddRow("ID") = -1
            drAddRow("TrackTitle") = strTrackName
            drAddRow("TrackArtist") = strTrackArtist
            drAddRow("AlbumTitle") = strAlbumTitle
            drAddRow("AlbumArtist") = strAlbumArtist
            drAddRow("Genre") = strGenre
            drAddRow("ReleaseYear") = strYear
            drAddRow("Era") = strEra
            drAddRow("BitRate") = strBitRate
            drAddRow("FileExtension") = LCase(strExtension)
            drAddRow("ImportFrom") = "FILE"

            If strPathName.Length < 256 Then
                drAddRow("FilePath") = strPathName
            Else
                drAddRow("FilePath") = ""
            End If

            g_dtMP3.Rows.Add(drAddRow)

            ' Removing the handler before adding it keeps exactly one subscription, however many
            ' times this runs, so each insert reads its key once.
            RemoveHandler g_daMP3.RowUpdated, AddressOf OnRowUpdated
            AddHandler g_daMP3.RowUpdated, AddressOf OnRowUpdated

            g_cbMP3.RefreshSchema()
            g_daMP3.Update(g_dtMP3)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Audio File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Records a file whose name gave no artist or title. It stores the lowercased name, before
    ''' cleaning, that ImportFromFile passed in.
    ''' </summary>
    Private Sub FileImportSaveToRejects(ByVal strFileHold As String)

        Try

            Dim drAddRow As DataRow = g_dtRejects.NewRow()

            drAddRow("ID") = -1
            drAddRow("File_Name") = strFileHold
            drAddRow("Import_From") = "FILE"

            g_dtRejects.Rows.Add(drAddRow)

            RemoveHandler g_daRejects.RowUpdated, AddressOf OnRowUpdated
            AddHandler g_daRejects.RowUpdated, AddressOf OnRowUpdated

            g_cbRejects.RefreshSchema()
            g_daRejects.Update(g_dtRejects)

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Rejects File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Saves one video into g_dtVideoCol using the same rules as the audio save: update matching
    ''' title and artist rows in overwrite mode, otherwise add a row.
    ''' </summary>
    Private Sub FileImportSaveToVideo(ByVal objVideoImport As ImportFiles)

        Dim blnOverwriteRecord As Boolean
        Dim iCnt As Integer = 0
        Dim strFileName As String
        Dim strTrackName As String
        Dim strTrackArtist As String
        Dim strGenre As String
        Dim strYear As String
        Dim strEra As String
        Dim strExtension As String
        Dim strVideoCategory As String
        Dim strBitRate As String
        Dim strPathName As String
        Dim blnCheckOverwrite As Boolean

        Try

            With objVideoImport

                strFileName = .fiFileName
                strTrackName = .fiVideoName
                strTrackArtist = .fiVideoArtist
                strGenre = .fiGenre
                strYear = .fiYear
                strEra = .fiEra
                strExtension = .fiFileExt
                strVideoCategory = .fiVideoCategory
                strBitRate = .fiBitRate
                strPathName = .fiPathName
                blnCheckOverwrite = .fiCheckOverwrite

            End With

            If blnCheckOverwrite = True Then

                blnOverwriteRecord = False

                For iLoop0 = 0 To g_dtVideoCol.Rows.Count - 1

                    ' The match uses the title before the file-name fallback below, so an empty
                    ' title matches rows whose VideoTitle is empty.
                    If LCase(g_dtVideoCol.Rows(iLoop0).Item("VideoTitle")) = LCase(strTrackName) AndAlso LCase(g_dtVideoCol.Rows(iLoop0).Item("VideoArtist")) = LCase(strTrackArtist) Then

                        drDataRow = g_dtVideoCol.Rows(iLoop0)

                        ' Cuts at the first dot, not the last, so "my.clip.mp4" gives "my".
                        ' Cutting again in the add path leaves the name the same.
                        iCnt = InStr(strFileName, ".")

                        If iCnt <> 0 Then
                            strFileName = Microsoft.VisualBasic.Left(strFileName, iCnt - 1)
                        End If

                        If strTrackName = "" Then
                            strTrackName = strFileName
                        End If

                        drDataRow!VideoTitle = strTrackName
                        drDataRow!VideoArtist = strTrackArtist
                        drDataRow!Genre = strGenre
                        drDataRow!Era = strEra
                        drDataRow!ReleaseYear = strYear
                        drDataRow!VideoCategory = strVideoCategory
                        drDataRow!FileExtension = LCase(strExtension)
                        drDataRow!BitRate = strBitRate
                        drDataRow!ImportFrom = "FILE"

                        If strPathName.Length < 256 Then
                            drDataRow!FilePath = strPathName
                        Else
                            drDataRow!FilePath = ""
                        End If

                        g_cbVideoCol.RefreshSchema()
                        g_daVideoCol.Update(g_dtVideoCol)

                        blnOverwriteRecord = True

                    End If

                Next

                If blnOverwriteRecord = False Then
                    FileImportSaveToVideo_AddNew(strFileName, strTrackName, strTrackArtist, strGenre, strYear, _
                                                 strEra, strExtension, strVideoCategory, strBitRate, strPathName)
                End If

            ElseIf blnCheckOverwrite = False Then

                FileImportSaveToVideo_AddNew(strFileName, strTrackName, strTrackArtist, strGenre, strYear, _
                                                strEra, strExtension, strVideoCategory, strBitRate, strPathName)

            End If

        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Video File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    Private Sub FileImportSaveToVideo_AddNew(ByVal strFileName As String, _
                                      ByVal strVideoName As String, _
                                      ByVal strVideoArtist As String, _
                                      ByVal strGenre As String, _
                                      ByVal strYear As String, _
                                      ByVal strEra As String, _
                                      ByVal strExtension As String, _
                                      ByVal strVideoCategory As String, _
                                      ByVal strBitRate As String, _
                                      ByVal strPathName As String)

        Dim iCnt As Integer = 0
        Dim drAddRow As DataRow

        Try

            drAddRow = g_dtVideoCol.NewRow()

            ' An empty title is filled from the file name up to its first dot.
            iCnt = InStr(strFileName, ".")

            If iCnt <> 0 Then
                strFileName = Microsoft.VisualBasic.Left(strFileName, iCnt - 1)
            End If

            If strVideoName = "" Then
                strVideoName = strFileName
            End If

            drAddRow("ID") = -1
            drAddRow("VideoTitle") = strVideoName
            drAddRow("VideoArtist") = strVideoArtist
            drAddRow("Genre") = strGenre
            drAddRow("Era") = strEra
            drAddRow("ReleaseYear") = strYear
            drAddRow("VideoCategory") = strVideoCategory
            drAddRow("FileExtension") = LCase(strExtension)
            drAddRow("BitRate") = strBitRate
            drAddRow("ImportFrom") = "FILE"

            If strPathName.Length < 256 Then
                drAddRow("FilePath") = strPathName
            Else
                drAddRow("FilePath") = ""
            End If

            g_dtVideoCol.Rows.Add(drAddRow)

            RemoveHandler g_daVideoCol.RowUpdated, AddressOf OnRowUpdated
            AddHandler g_daVideoCol.RowUpdated, AddressOf OnRowUpdated

            g_cbVideoCol.RefreshSchema()
            g_daVideoCol.Update(g_dtVideoCol)


        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Video File Import Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Friend Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)

        Dim intID As Integer = 0
        Dim iCmd As New OleDbCommand("SELECT @@IDENTITY", m_cnADONetConnection)

        If args.StatementType = StatementType.Insert Then
            intID = iCmd.ExecuteScalar
            args.Row("ID") = intID
        End If

    End Sub

    ''' <summary>
    ''' Collects the "Found Files" value of each selected row in frmMP3Manager.dgvMP3, in grid row
    ''' order, to serve as ImportFromFile's path list.
    ''' </summary>
    Public Function LoadFilesArray() As String()

        Dim sFileArray As String()
        Dim iCnt As Integer = 0
        Dim iLoop1 As Integer = 0

        Try

            For iLoop1 = 0 To frmMP3Manager.dgvMP3.Rows.Count - 1
                If frmMP3Manager.dgvMP3.Rows(iLoop1).Selected = True Then
                    ' The array grows by one slot for each selected row. If no row is selected it
                    ' is never created, and Nothing is returned.
                    ReDim Preserve sFileArray(iCnt)

                    sFileArray(iCnt) = frmMP3Manager.dgvMP3.Rows(iLoop1).Cells("Found Files").Value
                    iCnt = iCnt + 1

                End If
            Next

        Catch ex As Exception
        End Try

        ' Any error ends the scan silently, so the caller gets only the paths gathered up to that
        ' point.
        Return sFileArray

    End Function

End Module
