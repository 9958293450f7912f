' Copies the two Access database files from the application data folder into a backup folder,
' either both together or one at a time. DB_Backup serves both manual and automatic backups and
' switches on the shared blnAutoBackupActive flag. In automatic mode it asks nothing, creates a
' missing folder, reports no errors, and records the new backup period start in the registry and
' in a text file. The folder comes from My.Settings.BackupFolder or from a folder browser.
' My.Settings.BackupTimeStamp chooses between a timestamped copy and a fixed name that may replace
' an older backup. Each method assigns a new FolderBrowserDialog to the shared field and disposes
' of it before every Exit Sub and at its end.
Imports System.IO

Module modBackupRestore
    ''' <summary>
    ''' Full registry path under the current user, including the root name that Registry.SetValue
    ''' requires. An automatic backup writes its BackupPeriodStart value here, and SetValue creates
    ''' the key if it is missing.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Shared by all three backup methods. Each one assigns a new dialog at its start, so a dialog
    ''' disposed in one call is never shown again in the next.
    ''' </summary>
    Private FolderBrowserDialog As FolderBrowserDialog

    ''' <summary>
    ''' Backs up both database files in one run. The destination and the prompts depend on
    ''' blnAutoBackupActive, which must be set before the call. The copy loop, the final report and
    ''' the error handling are shared by both modes.
    ''' </summary>
    Public Sub DB_Backup()
        Dim i As Integer, strBkupDB_Path As String = ""
        Dim strSrc_DB As String, strFile As String
        Dim strFilePath As String, strTextDB As String = ""
        Dim strMainDB As String, strCustomDB As String, strTimeStamp As String
        Dim dtmDate As Date
        strSrc_DB = ""
        strFile = ""
        strMainDB = "amm_main_db.mdb"
        strCustomDB = "amm_custom_db.mdb"
        strFilePath = ""
        FolderBrowserDialog = New FolderBrowserDialog
        ' Source folder for both files, built by plain concatenation and kept in the shared
        ' strApplicationPath. Each file name is joined to it with a backslash below.
        strApplicationPath = strAppData & strAppName

        ' Manual run: a saved folder is used without showing the browser. If that folder no longer
        ' exists, the user either has it created or abandons the backup before anything is copied.
        If Not blnAutoBackupActive Then
            If My.Settings.BackupFolder <> "" Then
                If System.IO.Directory.Exists(My.Settings.BackupFolder) = False Then
                    If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        My.Computer.FileSystem.CreateDirectory(My.Settings.BackupFolder)
                    Else
                        FolderBrowserDialog.Dispose()
                        Exit Sub
                    End If
                End If
                strBkupDB_Path = My.Settings.BackupFolder
            Else
                With FolderBrowserDialog
                    .Description = "Select the folder where you would like to backup the database files."
                    .RootFolder = System.Environment.SpecialFolder.Desktop
                    .ShowNewFolderButton = True
                End With
                ' Cancel leaves strBkupDB_Path empty, which the check inside the Try treats as
                ' nothing to do, so the method copies nothing and shows no message.
                If FolderBrowserDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                    strBkupDB_Path = FolderBrowserDialog.SelectedPath
                End If
            End If
        Else
            ' Automatic run: nothing is asked. A missing saved folder is created without a prompt,
            ' and with no saved folder the files go to the desktop.
            If blnAutoBackupActive Then
                If My.Settings.BackupFolder <> "" Then
                    If System.IO.Directory.Exists(My.Settings.BackupFolder) = False Then
                        My.Computer.FileSystem.CreateDirectory(My.Settings.BackupFolder)
                    End If
                    strBkupDB_Path = My.Settings.BackupFolder
                Else
                    strBkupDB_Path = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                End If
            End If
        End If

        Try
            If strBkupDB_Path <> "" Then
                strFile = strMainDB
                ' Two passes in which strFile does the real work: it starts as the main file and
                ' is switched to the custom file at the bottom of the first pass. The order
                ' matters, because any exit during the second pass leaves the main copy already
                ' written.
                For i = 1 To 2
                    strTextDB = strApplicationPath & "\" & strFile
                    strSrc_DB = strBkupDB_Path & "\" & strFile
                    ' A missing source file ends the whole backup, silently in automatic mode.
                    ' When only the custom file is missing, the main copy stays in place, but no
                    ' success message is shown and no period start is recorded.
                    If My.Computer.FileSystem.FileExists(strTextDB) = False Then
                        If blnAutoBackupActive = False Then
                            MessageBox.Show("The database file '" & strFile & "' could not be found. Make sure the file name is " & strFile & ".", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                        FolderBrowserDialog.Dispose()
                        Exit Sub
                    End If
                    If My.Settings.BackupTimeStamp = True Then
                        dtmDate = Now
                        ' Underscores keep the stamp valid in a file name. It gives day,
                        ' abbreviated month name, four-digit year, 12-hour hour, minute, second
                        ' and AM/PM designator, with month and designator following the current
                        ' culture. Two runs within the same second produce the same name, and
                        ' Copy's overwrite flag lets the later copy replace the earlier one.
                        strTimeStamp = Format(dtmDate, "dd_MMM_yyyy_hh_mm_ss_tt")
                        ' strFile holds one of the two names on each pass, so one of these
                        ' branches always sets strFilePath.
                        If strFile = strMainDB Then
                            strFilePath = strBkupDB_Path & "\amm_main_db_(" & strTimeStamp & ").mdb"
                        ElseIf strFile = strCustomDB Then
                            strFilePath = strBkupDB_Path & "\amm_custom_db_(" & strTimeStamp & ").mdb"
                        End If
                        File.Copy(strTextDB, strFilePath, True)
                    ElseIf My.Settings.BackupTimeStamp = False Then
                        ' Fixed-name mode: in a manual run an existing copy is replaced only after
                        ' the user agrees. An automatic run skips the question and relies on
                        ' Copy's overwrite flag.
                        If My.Computer.FileSystem.FileExists(strSrc_DB) = True Then
                            If blnAutoBackupActive = False Then
                                If MessageBox.Show("The file '" & strFile & "' exist in the destination folder. Do you want to replace it?", "File Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                                    FolderBrowserDialog.Dispose()
                                    ' Answering No on the second pass still leaves the main file
                                    ' copied during the first pass.
                                    Exit Sub
                                End If
                                System.IO.File.Delete(strSrc_DB)
                            End If
                        End If
                        File.Copy(strTextDB, strSrc_DB, True)
                    End If
                    strFile = strCustomDB
                Next
                ' Reported once, after both files have been copied. An automatic backup starts the
                ' next backup period from today instead, as saving the option does.
                If blnAutoBackupActive = False Then
                    MessageBox.Show("The database files were successfully copied to " & strBkupDB_Path & ".", "Database Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' Reached only when both passes have finished, so a failed or stopped
                    ' automatic run does not move the period start.
                    My.Computer.Registry.SetValue(c_strKeyName, "BackupPeriodStart", Today)
                    ' WriteAllText replaces any earlier content, so the file holds just the latest
                    ' start date in the current culture's long date format, followed by a newline.
                    File.WriteAllText(strApplicationPath & "\autbckupstrt.txt", Today.ToLongDateString & vbNewLine)
                End If
            End If
        Catch ex As Exception
            ' Manual runs show error number 57 with Err.Description under their own wording, and
            ' any other error with the exception message. Automatic runs clear the error and
            ' report nothing, so there a failure shows only as a missing backup.
            If blnAutoBackupActive = False Then
                If Err.Number <> 57 Then
                    MessageBox.Show("Error: " & ex.Message, "Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("The database files could not be copied to the destination." & vbNewLine & vbNewLine & Err.Description, "Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            ElseIf blnAutoBackupActive Then
                Err.Clear()
            End If
        End Try
        ' Reached after a full copy, after a handled error, or when no folder was chosen.
        FolderBrowserDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Backs up only the main database file through the same steps as a manual DB_Backup run. It
    ''' never reads blnAutoBackupActive, so it always prompts and always reports success when it
    ''' finishes.
    ''' </summary>
    Public Sub DB_Backup_Main()
        Dim i As Integer
        Dim strBkupDB_Path As String = ""
        Dim strSrc_DB As String = ""
        Dim strFilePath As String, strDest_DB As String
        Dim strMainDB As String
        Dim strTimeStamp As String
        Dim dtmDate As Date
        strDest_DB = ""
        strMainDB = "amm_main_db.mdb"
        FolderBrowserDialog = New FolderBrowserDialog
        strApplicationPath = strAppData & strAppName

        If My.Settings.BackupFolder <> "" Then
            If System.IO.Directory.Exists(My.Settings.BackupFolder) = False Then
                If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    My.Computer.FileSystem.CreateDirectory(My.Settings.BackupFolder)
                Else
                    FolderBrowserDialog.Dispose()
                    Exit Sub
                End If
            End If
            strBkupDB_Path = My.Settings.BackupFolder
        Else
            With FolderBrowserDialog
                .Description = "Select the folder where you would like to backup the main database file."
                .RootFolder = System.Environment.SpecialFolder.Desktop
                .ShowNewFolderButton = True
            End With
            If FolderBrowserDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strBkupDB_Path = FolderBrowserDialog.SelectedPath
            End If
        End If

        Try
            ' An empty path, left by Cancel in the browser, skips both the copy and the success
            ' message.
            If strBkupDB_Path <> "" Then
                strSrc_DB = strApplicationPath & "\" & strMainDB
                strDest_DB = strBkupDB_Path & "\" & strMainDB
                If My.Computer.FileSystem.FileExists(strSrc_DB) = False Then
                    MessageBox.Show("The file could not be found. Make sure the file name is " & strMainDB & ".", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    FolderBrowserDialog.Dispose()
                    Exit Sub
                End If
                ' With timestamps on, no existence check is made, since each name carries the
                ' moment of the copy.
                If My.Settings.BackupTimeStamp = True Then
                    dtmDate = Now
                    strTimeStamp = Format(dtmDate, "dd_MMM_yyyy_hh_mm_ss_tt")
                    strFilePath = strBkupDB_Path & "\amm_main_db_(" & strTimeStamp & ").mdb"
                    File.Copy(strSrc_DB, strFilePath, True)
                ElseIf My.Settings.BackupTimeStamp = False Then
                    If My.Computer.FileSystem.FileExists(strDest_DB) = True Then
                        ' Declining leaves the existing backup untouched and ends the method
                        ' without a message.
                        If MessageBox.Show("The file exist in the destination folder. Do you want to replace it?", "File Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                            FolderBrowserDialog.Dispose()
                            Exit Sub
                        End If
                        System.IO.File.Delete(strDest_DB)
                    End If
                    File.Copy(strSrc_DB, strDest_DB, True)
                End If
                MessageBox.Show("The database file was successfully copied to " & strBkupDB_Path & ".", "Database Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Error number 57 gets the Err.Description text under a generic title, and other
            ' errors show the exception message under this method's own title.
            If Err.Number <> 57 Then
                MessageBox.Show("Error: " & ex.Message, "Main Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("The database file could not be copied to the destination." & vbNewLine & vbNewLine & Err.Description, "Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
        FolderBrowserDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Mirrors DB_Backup_Main for the custom database file. Only the file name, the dialog
    ''' description and the error title differ, so a change to one of these two methods usually
    ''' belongs in the other as well.
    ''' </summary>
    Public Sub DB_Backup_Custom()
        Dim i As Integer
        Dim strBkupDB_Path As String = ""
        Dim strSrc_DB As String = ""
        Dim strFilePath As String, strDest_DB As String
        Dim strCustomDB As String
        Dim strTimeStamp As String
        Dim dtmDate As Date
        strDest_DB = ""
        strCustomDB = "amm_custom_db.mdb"
        FolderBrowserDialog = New FolderBrowserDialog
        strApplicationPath = strAppData & strAppName

        If My.Settings.BackupFolder <> "" Then
            If System.IO.Directory.Exists(My.Settings.BackupFolder) = False Then
                If MessageBox.Show("The default folder does not exist. Do you want MediaManager to create the folder?", "Missing Folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    My.Computer.FileSystem.CreateDirectory(My.Settings.BackupFolder)
                Else
                    FolderBrowserDialog.Dispose()
                    Exit Sub
                End If
            End If
            strBkupDB_Path = My.Settings.BackupFolder
        Else
            With FolderBrowserDialog
                .Description = "Select the folder where you would like to backup the custom database file."
                .RootFolder = System.Environment.SpecialFolder.Desktop
                .ShowNewFolderButton = True
            End With
            If FolderBrowserDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                strBkupDB_Path = FolderBrowserDialog.SelectedPath
            End If
        End If

        Try
            If strBkupDB_Path <> "" Then
                strSrc_DB = strApplicationPath & "\" & strCustomDB
                strDest_DB = strBkupDB_Path & "\" & strCustomDB
                If My.Computer.FileSystem.FileExists(strSrc_DB) = False Then
                    MessageBox.Show("The file could not be found. Make sure the file name is " & strCustomDB & ".", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    FolderBrowserDialog.Dispose()
                    Exit Sub
                End If
                If My.Settings.BackupTimeStamp = True Then
                    dtmDate = Now
                    strTimeStamp = Format(dtmDate, "dd_MMM_yyyy_hh_mm_ss_tt")
                    strFilePath = strBkupDB_Path & "\amm_custom_db_(" & strTimeStamp & ").mdb"
                    File.Copy(strSrc_DB, strFilePath, True)
                ElseIf My.Settings.BackupTimeStamp = False Then
                    If My.Computer.FileSystem.FileExists(strDest_DB) = True Then
                        If MessageBox.Show("The file exist in the destination folder. Do you want to replace it?", "File Exist", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                            FolderBrowserDialog.Dispose()
                            Exit Sub
                        End If
                        System.IO.File.Delete(strDest_DB)
                    End If
                    File.Copy(strSrc_DB, strDest_DB, True)
                End If
                MessageBox.Show("The database file was successfully copied to " & strBkupDB_Path & ".", "Database Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            If Err.Number <> 57 Then
                MessageBox.Show("Error: " & ex.Message, "Custom Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("The database file could not be copied to the destination." & vbNewLine & vbNewLine & Err.Description, "Database Backup Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
        FolderBrowserDialog.Dispose()
    End Sub
End Module
