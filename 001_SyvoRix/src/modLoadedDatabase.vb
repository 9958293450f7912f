''' <summary>
''' Translates the display name of the loaded index into the short key and the global DataTable that
''' the rest of the program uses for it. It does this through two parallel Select Case lists, which
''' must be kept in step when an index is added or renamed. Both functions compare the whole name
''' exactly, so any other text, including Nothing, falls to the empty Case Else and returns Nothing.
''' For the wishlist index the key also depends on the filter shown in MainForm's status label. One
''' branch writes strWishlistCategory as a side effect, so that value is current only after
''' Determine_Loaded_Database has run.
''' </summary>
Module modLoadedDatabase

    ''' <summary>
    ''' Returns one of ten fixed keys for the collection indexes, or one of four wishlist keys
    ''' chosen from the filter label text.
    ''' </summary>
    Function Determine_Loaded_Database(strLoadedDBName As String) As String

        Select Case strLoadedDBName
            Case Is = "Various Artists CD Collection Track Index"
                Determine_Loaded_Database = "VACompSong"
            Case Is = "CD Collection Index"
                Determine_Loaded_Database = "CDCol"
            Case Is = "Video Disc Index"
                Determine_Loaded_Database = "DVDCol"
            Case Is = "Vinyl Record Collection Index"
                Determine_Loaded_Database = "LPCol"
            Case Is = "Compressed Format Audio Index"
                Determine_Loaded_Database = "MP3Col"
            Case Is = "Compressed Format Video Index"
                Determine_Loaded_Database = "VideoCol"
            Case Is = "Original Audio Cassette Index"
                Determine_Loaded_Database = "OrAuCas"
            Case Is = "Original Video Cassette Index"
                Determine_Loaded_Database = "OrViCas"
            Case Is = "Custom Audio Cassette Index"
                Determine_Loaded_Database = "CuAuCas"
            Case Is = "Custom Video Cassette Index"
                Determine_Loaded_Database = "CuViCas"
            Case Is = "Wishlists"
                With MainForm

                    Select Case .lblStatusFilterIndex.Text
                        Case Is = ""
                            Determine_Loaded_Database = "Wish_All"
                        Case Is = "Filter: Audio"
                            Determine_Loaded_Database = "Wish_Audio"
                        Case Is = "Filter: Video"
                            Determine_Loaded_Database = "Wish_Video"
                        Case Else
                            ' Any other filter text is read as "Filter: " followed by a category,
                            ' and Len minus 8 keeps everything after that prefix: "Filter: Books"
                            ' has length 13, so Right keeps the last 5 characters, "Books". The
                            ' label text must therefore be at least eight characters long here.
                            strWishlistCategory = Right(MainForm.lblStatusFilterIndex.Text, (Len(MainForm.lblStatusFilterIndex.Text) - 8))
                            Determine_Loaded_Database = "Wish_Cat"
                    End Select
                End With
            ' Unknown names assign nothing, so the function returns Nothing.
            Case Else

        End Select

    End Function

    ''' <summary>
    ''' Accepts the same names as Determine_Loaded_Database but returns the shared table object
    ''' instead of a key. The wishlist name always yields the whole g_dtWishlists table, and no
    ''' category filter is applied here.
    ''' </summary>
    Function Determine_LoadedDB_Table(strLoadedDBName As String) As DataTable
        Select Case strLoadedDBName
            Case Is = "Various Artists CD Collection Track Index"
                Determine_LoadedDB_Table = g_dtCompSong
            Case Is = "CD Collection Index"
                Determine_LoadedDB_Table = g_dtCDCol
            Case Is = "Video Disc Index"
                Determine_LoadedDB_Table = g_dtDVDCol
            Case Is = "Vinyl Record Collection Index"
                Determine_LoadedDB_Table = g_dtLPCol
            Case Is = "Compressed Format Audio Index"
                Determine_LoadedDB_Table = g_dtMP3
            Case Is = "Compressed Format Video Index"
                Determine_LoadedDB_Table = g_dtVideoCol
            Case Is = "Original Audio Cassette Index"
                Determine_LoadedDB_Table = g_dtCassAudOri
            Case Is = "Original Video Cassette Index"
                Determine_LoadedDB_Table = g_dtCassVidOri
            Case Is = "Custom Audio Cassette Index"
                Determine_LoadedDB_Table = g_dtCassAudCus
            Case Is = "Custom Video Cassette Index"
                Determine_LoadedDB_Table = g_dtCassVidCus
            Case Is = "Wishlists"
                Determine_LoadedDB_Table = g_dtWishlists
            ' No match leaves the result as Nothing.
            Case Else

        End Select

    End Function
End Module
