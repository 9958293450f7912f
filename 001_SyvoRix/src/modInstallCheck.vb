' Checks whether an Office application is registered by looking for its ProgID key under
' HKEY_CLASSES_ROOT, and lets the user pick an .mdb file that is copied into the application
' folder when its name ends in amm_main_db.mdb.
Imports System.IO
Imports Microsoft.Win32

Module modInstallCheck

    Enum MSApplications
        WORD
        ACCESS
        EXCEL
    End Enum

    Public Function isInstalled(ByVal App As MSApplications)

        ' Starts as Word's ProgID, so a value matching no case is checked as Word.
        Dim strProgID As String = "Word.Application"

        Select Case App
            Case MSApplications.WORD
                strProgID = "Word.Application"
            Case MSApplications.ACCESS
                strProgID = "Access.Application"
            Case MSApplications.EXCEL
                strProgID = "Excel.Application"
        End Select

        Dim rkClasses As RegistryKey
        Dim rkMSAPP As RegistryKey

        rkClasses = Registry.ClassesRoot

        ' The key is opened only to test that it exists, and then closed at once.
        rkMSAPP = rkClasses.OpenSubKey(strProgID)
        isInstalled = (rkMSAPP IsNot Nothing)
        If rkMSAPP IsNot Nothing Then rkMSAPP.Close()
        Exit Function

    End Function

    ''' <summary>
    ''' Returns True only when a file was picked and copied; a cancel, a non-matching name or any
    ''' error gives False.
    ''' </summary>
    Public Function Find_DB_File() As Boolean

        Dim blnCopied As Boolean = False

        Try

            strApplicationPath = strAppData & strAppName
            With MainForm.OpenFileDialogMain
                .CheckFileExists = True
                .CheckPathExists = True
                .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                .Title = "Select the database file."
                .FileName = ""
                .Filter = "Access Files|*.mdb"
            End With

            If MainForm.OpenFileDialogMain.ShowDialog = DialogResult.Cancel Then
            Else
                Dim strFM1 As String
                Dim strFM2 As String

                strFM1 = MainForm.OpenFileDialogMain.FileName

                ' Only the last 15 characters are compared, so a file named old_amm_main_db.mdb
                ' also passes.
                If Microsoft.VisualBasic.Right(strFM1, 15) = "amm_main_db.mdb" Then
                    ' File.Copy without overwrite throws if this target already exists, which
                    ' sends control to the Catch.
                    strFM2 = strApplicationPath & "\amm_main_db.mdb"
                    ' Copy file
                    File.Copy(strFM1, strFM2)

                    ' Set true flag
                    blnCopied = True
                End If

            End If

            Return blnCopied

        Catch ex As Exception
            ' After the message the function ends without a Return, so its Boolean result is
            ' False.
            MessageBox.Show("Error: " & ex.Message, "Database File Copy Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

End Module
