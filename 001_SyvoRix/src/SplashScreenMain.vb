' Runs the application's first-time installation and its per-launch startup checks behind a splash
' form, then shows MainForm. The Activated handler calls MediaManager_Startup, which works in
' stages. First, if the per-user application folder is missing, it finds an "AMM Installation"
' source folder and copies databases and help files from it. Next it checks the main database,
' Access, Word, Excel and Windows Media Player. On runs that are not first installs it loads
' custom database menus through the shared ADO objects from modDeclarations. Last it creates or
' syncs registry values. The form-level flags blnRestart and blnStartupMessage decide whether a
' later activation runs the whole sequence again.
Imports SyvoRix.modDeclarations
Imports SyvoRix.modDriveCheck
Imports System.Data.OleDb
Imports System.IO
Imports Microsoft.Win32

Public NotInheritable Class SplashScreenMain
    Private blnFound As Boolean = False
    ''' <summary>
    ''' The full key path includes the hive, which My.Computer.Registry.GetValue and SetValue need;
    ''' OpenSubKey further down takes the same path relative to CurrentUser instead.
    ''' </summary>
    Private Const c_strKeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Set only after a first install completes; once true, Activated returns at once, so startup
    ''' never runs a second time.
    ''' </summary>
    Private blnRestart As Boolean = False
    ''' <summary>
    ''' Set whenever startup shows a message box. Closing a modal box reactivates the form, and
    ''' while this flag is true Activated skips MediaManager_Startup.
    ''' </summary>
    Private blnStartupMessage As Boolean = False
    ''' <summary>
    ''' This initializer runs when the form is created; MediaManager_Startup rebuilds the value
    ''' after WinVersion, because strAppData is only checked after that call.
    ''' </summary>
    Private strApplicationPath As String = strAppData & strAppName

#Region " Form Startup / AA Raised Events / Application Information "

    Private Sub SplashScreenMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Startup runs only while both flags are false. With blnStartupMessage true and blnRestart
        ' false, neither branch runs and the event does nothing.
        If blnRestart = False And blnStartupMessage = False Then
            MediaManager_Startup()
        ElseIf blnRestart = True Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Three Try blocks run in sequence: installation, component checks and final
    ''' registry/main-form steps. A failure in the installation or component stage shows its own
    ''' error and startup moves on. Only the last stage stops at the outer handler.
    ''' </summary>
    Private Sub MediaManager_Startup()
        Dim regSuccess As Boolean = True, blnInstalled As Boolean = False, strSavedActKey As String, strSavedLicKey As String
        Dim blnAccessInstalled As Boolean = False
        Dim strCurrVers As String, strNewVers As String
        Dim blnUpgrade As Boolean

        Dim ver As Double = 0
        Dim dblWordVers As Double = 0
        Dim dblExcelVers As Double = 0

        Try
            Try
                ' All work runs on the UI thread, so each status label change is followed by
                ' Refresh to paint it before the next blocking step.
                Me.Refresh()
                Threading.Thread.Sleep(1000)

                WinVersion()

                ' An empty strAppData means no usable base folder, so the splash closes without
                ' showing MainForm.
                If strAppData = "" Then
                    MessageBox.Show("The Windows OS version could not be established. Setup will now abort.", "Windows Version Detection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                    Exit Sub
                End If

                strApplicationPath = strAppData & strAppName

                'Application folders
                If Not My.Computer.FileSystem.DirectoryExists(strApplicationPath) Then

                    Dim sourcePath As String
                    ' Marks a first install. This later triggers the desktop icon, skips custom
                    ' database loading and sets blnRestart.
                    blnInstalled = True
                    ' When FindInstallDrive returns "" the result is exactly "AMM Installation",
                    ' which the next test treats as not found; a return of "E:\" gives "E:\AMM
                    ' Installation".
                    sourcePath = FindInstallDrive() & "AMM Installation"
                    If sourcePath = "AMM Installation" And strInstallPathUserSelected = "" Then
                        sourcePath = ""
                        lblAction.Text = "Searching for the installation folder..."

                        ' Profiles outside the "C:\Documents and Settings\" root have the user's
                        ' C:\Users Downloads folder searched first.
                        If Not strAppData.Substring(0, 26) = "C:\Documents and Settings\" Then
                            Dim strSourcePath As String = "C:\Users\" & Environment.UserName & "\Downloads"
                            sourcePath = DirSearch(strSourcePath)
                        End If
                        If sourcePath = "" Then
                            ' Fallback order is desktop, documents, recent items, temp, then the
                            ' whole C:\ root. The loop stops at the first folder where DirSearch
                            ' returns a non-empty path.
                            Dim path() As String = {Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Environment.GetFolderPath(Environment.SpecialFolder.Recent), System.IO.Path.GetTempPath(), "C:\"}
                            Dim search As String
                            For Each search In path
                                If My.Computer.FileSystem.DirectoryExists(search) Then
                                    sourcePath = DirSearch(search)
                                End If
                                If sourcePath <> "" Then Exit For
                            Next

                        End If
                        lblAction.Text = ""
                        Me.Refresh()
                        ' And binds tighter than Or, so this means an empty path, or an unchanged
                        ' "AMM Installation" with no user-selected path.
                        If sourcePath = "" Or sourcePath = "AMM Installation" And strInstallPathUserSelected = "" Then
                            With Me
                                .lblAction.Text = "Installation folder not found."
                                .lblStartup.Text = "Installation aborting..."
                                .Refresh()
                                Threading.Thread.Sleep(3000)
                            End With
                            Me.Close()
                            Exit Sub
                        ElseIf strInstallPathUserSelected <> "" Then
                            sourcePath = strInstallPathUserSelected
                        End If
                    ElseIf strInstallPathUserSelected <> "" Then
                        sourcePath = strInstallPathUserSelected
                    End If


                    ' A usable source must contain a drive separator and end in the exact 16
                    ' characters "AMM Installation". "E:\AMM Installation" passes. A UNC path, a
                    ' trailing backslash or a renamed folder fails.
                    If InStr(sourcePath, ":\") = 0 Or Microsoft.VisualBasic.Right(sourcePath, 16) <> "AMM Installation" Then
                        blnFound = True
                        blnStartupMessage = True
                        MessageBox.Show("The Rendaro MediaManager installation folder could not be found." & vbCrLf & vbCrLf & _
                        "Ensure that the folder 'AMM Installation' exist on your machine in a root folder like your C: drive, or a storage medium like E:, for example C:\AMM Installation. The folder can also be copied to your desktop." & vbCrLf & vbCrLf & _
                         "Make sure the installation folder is available and that the folder name was not changed, then run setup again.", _
                         "Installation Folder Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Me.Close()
                        Exit Sub
                    End If

                    lblAction.Text = "Installing..."
                    lblStartup.Text = "Creating folders..."
                    Me.Refresh()

                    ' The application folder exists from this point, so the next launch skips the
                    ' whole install branch even if a copy below fails. CreateDirectory also
                    ' creates any missing parent folders.
                    My.Computer.FileSystem.CreateDirectory(strApplicationPath)
                    My.Computer.FileSystem.CreateDirectory(strApplicationPath & "\Notes")
                    My.Computer.FileSystem.CreateDirectory(strApplicationPath & "\Lyrics")
                    My.Computer.FileSystem.CreateDirectory(strApplicationPath & "\Custom DB User Icons")

                    'Check for files

                    'Databases

                    'Main db
                    If Not My.Computer.FileSystem.FileExists(sourcePath & "\amm_main_db.mdb") Then
                        ' A missing source file only warns, and installation continues with the
                        ' remaining files.
                        blnStartupMessage = True
                        MessageBox.Show("The main database file could not be found in the installation folder.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        lblStartup.Text = "Copying application database file..."
                        Me.Refresh()

                        ' File.Copy without overwrite throws if the target exists; the folder was
                        ' just created, so the target is absent here.
                        File.Copy(sourcePath & "\amm_main_db.mdb", strApplicationPath & "\amm_main_db.mdb")
                    End If

                    'Custom db
                    If Not My.Computer.FileSystem.FileExists(sourcePath & "\amm_custom_db.mdb") Then
                        blnStartupMessage = True
                        MessageBox.Show("The custom database file could not be found in the installation folder.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        lblStartup.Text = "Copying custom database file..."
                        Me.Refresh()

                        File.Copy(sourcePath & "\amm_custom_db.mdb", strApplicationPath & "\amm_custom_db.mdb")
                    End If

                    'Help files
                    If Not My.Computer.FileSystem.FileExists(sourcePath & "\amm_help.htm") Then
                        blnStartupMessage = True
                        MessageBox.Show("The help file could not be found in the installation folder.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        lblStartup.Text = "Copying help files..."
                        Me.Refresh()

                        File.Copy(sourcePath & "\amm_help.htm", strApplicationPath & "\amm_help.htm")
                    End If

                    ' The help subfolder is created before the source check, so it exists even
                    ' when no help files are copied.
                    My.Computer.FileSystem.CreateDirectory(strApplicationPath & "\amm_help_files")
                    If Not My.Computer.FileSystem.DirectoryExists(sourcePath & "\amm_help_files") Then
                        blnStartupMessage = True
                        MessageBox.Show("The associated help files could not be found in the installation folder.", "File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        Dim strFile, files() As String
                        ' Only files directly inside the source help folder are copied; subfolders
                        ' are not traversed.
                        files = Directory.GetFiles(sourcePath & "\amm_help_files")
                        For Each strFile In files
                            File.Copy(strFile, strApplicationPath & "\amm_help_files\" & System.IO.Path.GetFileName(strFile))
                        Next
                    End If
                End If
            Catch ex As Exception
                ' Any install exception lands here, and startup still goes on to the component
                ' checks.
                blnStartupMessage = True
                MessageBox.Show("Error: " & ex.Message, "Installation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            Try
                lblAction.Text = "Initializing..."
                lblStartup.Text = "Searching for the database file..."
                Me.Refresh()

                ' This check runs on every launch, not only after installation. If Find_DB_File
                ' returns False, Disable_MedMan runs but startup still continues.
                If Not My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_main_db.mdb") Then
                    blnStartupMessage = True
                    MessageBox.Show("The database file amm_main_db.mdb could not be found in the Application Data folder. The file that came with the application should be used, and must be copied to the application folder SyvoRix located in the Application Data folder." & vbCrLf & vbCrLf & _
                    "A dialog will now show to allow you to select the file 'amm_main_db.mdb'.", "Database File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    regSuccess = Find_DB_File()
                    If Not regSuccess Then
                        blnStartupMessage = True
                        MessageBox.Show("The Microsoft Office Access database file could not be found. Rendaro MediaManager requires the database file 'amm_main_db.mdb' to function." & vbCrLf & vbCrLf & _
                        "You need to copy the database file from the installation folder 'AMM Installation' into the SyvoRix folder located in the Application Data folder." & vbCrLf & vbCrLf & _
                        "The program will be disabled.", "Missing Components Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Disable_MedMan()
                    End If
                End If

                lblAction.Text = "Initializing..."
                lblStartup.Text = "Searching for Microsoft Office Access..."
                Me.Refresh()

                blnAccessInstalled = isInstalled(MSApplications.ACCESS)
                If Not blnAccessInstalled Then
                    blnStartupMessage = True
                    MessageBox.Show("Microsoft Access is not installed on your computer. You need to install Microsoft Office Access version " & strMSOffAccessVers & "." & vbCrLf & vbCrLf & _
                    "The program will be disabled.", "Missing Components Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Disable_MedMan()
                Else
                    If blnAccessInstalled Then
                        ' The version is read by starting Access through late-bound COM
                        ' automation. Val takes the leading numeric part, so "12.0" gives 12,
                        ' which is compared with dblMSOfficeVers.
                        ver = Val(CStr(CreateObject("Access.Application").Version))
                        If ver < dblMSOfficeVers Then
                            blnStartupMessage = True
                            MessageBox.Show("Microsoft Access version " & ver & " is currently installed on your computer. Rendaro MediaManager requires version " & dblMSOfficeVers & "." & vbCrLf & vbCrLf & _
                            "Installation will continue, but the correct functioning of the application cannot be guaranteed until Microsoft Office version " & dblMSOfficeVers & " is installed.", "Access Version Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            blnAccessInstalled = False
                        End If
                    End If
                End If

                lblStartup.Text = "Searching for other Microsoft Office components..."
                Me.Refresh()

                'Microsoft Word
                Dim wstrMSOffComps As String = "Rendaro MediaManager requires Microsoft Office Word and Excel version " & dblMSOfficeVers & "."
                dblWordVers = Word_Version()

                ' The version comparison decides. For example, Word 11 against a required 12
                ' disables the Word document menu item and adds "Word version installed on your
                ' machine = 11" to the message.
                If IsNothing(dblWordVers) Or dblWordVers < dblMSOfficeVers Then
                    MainForm.WordDocumentTSMI.Enabled = False
                    wstrMSOffComps = wstrMSOffComps & vbCrLf & vbCrLf & "Word version installed on your machine = " & dblWordVers
                End If

                'Microsoft Excel
                dblExcelVers = Excel_Version()
                If IsNothing(dblExcelVers) Or dblExcelVers < dblMSOfficeVers Then
                    MainForm.ExcelWorkbookTSMI.Enabled = False
                    wstrMSOffComps = wstrMSOffComps & vbCrLf & vbCrLf & "Excel version installed on your machine = " & dblExcelVers
                End If

                ' Word and Excel shortfalls are reported in one combined warning built from the
                ' text gathered above.
                If dblWordVers < dblMSOfficeVers Or dblExcelVers < dblMSOfficeVers Then
                    blnStartupMessage = True

                    wstrMSOffComps = wstrMSOffComps & vbCrLf & vbCrLf & "Some functions will be disabled."
                    MessageBox.Show(wstrMSOffComps, "Missing Components", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                'Windows Media Player
                Dim objWMP8 As Object = Nothing
                Try
                    ' Late-bound creation of the Windows Media Player control. Any failure leaves
                    ' objWMP8 as Nothing, which takes the not-installed branch.
                    objWMP8 = CreateObject("WMPlayer.OCX")
                Catch
                End Try
                If objWMP8 IsNot Nothing AndAlso Not IsDBNull(objWMP8.versionInfo) Then
                    Dim strWMPvers As String = objWMP8.versionInfo.ToString
                    ' The stored version is the text before the first dot, so "12.0.7601.17514"
                    ' saves "12". With no dot, the setting keeps its previous value.
                    Dim intver As Integer = InStr(strWMPvers, ".")
                    If intver > 0 Then
                        My.Settings.WMPVersion = strWMPvers.Substring(0, intver - 1).ToString
                    End If
                Else
                    ' This text marker is stored in the same setting in place of a version number.
                    My.Settings.WMPVersion = "WMPNotInstalled"
                End If
                My.Settings.Save()

                'clean up
                ver = Nothing
                objWMP8 = Nothing


                ' Forcing collection and finalization twice lets the runtime release COM wrappers
                ' that are no longer referenced, such as the media player object.
                GC.Collect()
                GC.WaitForPendingFinalizers()
                GC.Collect()
                GC.WaitForPendingFinalizers()

                If blnInstalled Then
                    lblStartup.Text = "Creating desktop icon..."
                    Me.Refresh()
                    Create_Desktop_Icon()
                End If
            Catch ex As Exception
                blnStartupMessage = True
                MessageBox.Show("Error: " & ex.Message, "Component Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            ' Custom database menus are built only on a run that is not a first install. After an
            ' install, the database was only just copied.
            If blnInstalled = False Then
                If My.Computer.FileSystem.FileExists(strApplicationPath & "\amm_custom_db.mdb") Then
                    'Custom DBs
                    Try
                        lblStartup.Text = "Searching for custom databases..."
                        Me.Refresh()
                        ' The shared connection is reconfigured only while closed, since an open
                        ' OleDbConnection does not accept a new connection string.
                        If c_cnADONetConnection.State = ConnectionState.Closed Then
                            c_cnADONetConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strApplicationPath & "\amm_custom_db.mdb"
                            c_cnADONetConnection.Open()
                        End If

                        ' The adapter and command builder go into shared fields. The builder
                        ' generates insert, update and delete commands for that adapter from its
                        ' Select statement.
                        c_daCustDBName = New OleDbDataAdapter("Select * From cust_db_names ORDER BY DB_Name", c_cnADONetConnection)
                        c_cbCustDBName = New OleDbCommandBuilder(c_daCustDBName)
                        c_daCustDBName.Fill(c_dtCustDBName)
                        ' The rows are sorted again through AlphabeticSort whenever there are two
                        ' or more, even though the query already orders by DB_Name.
                        If c_dtCustDBName.Rows.Count > 1 Then c_dtCustDBName = AlphabeticSort(c_dtCustDBName)

                        Dim c_intCustDBName As Integer = c_dtCustDBName.Rows.Count
                        If c_intCustDBName > 0 Then
                            lblStartup.Text = "Loading custom database names..."
                            Me.Refresh()
                            Load_Custom_DB()
                        End If


                        ' The connection is closed both here and in the handler, so the shared
                        ' connection is not left open whichever way the block ends.
                        c_cnADONetConnection.Close()
                    Catch ex As Exception
                        blnStartupMessage = True
                        c_cnADONetConnection.Close()
                        MessageBox.Show("Error: " & ex.Message, "Custom Database Search Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    'Missing custom db
                    blnStartupMessage = True
                    ' Without the custom database file, every menu and toolbar entry for custom
                    ' databases and their backups is disabled, along with the combined backup
                    ' entries.
                    MessageBox.Show("Custom database file could not be found.", "Missing Database", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    With MainForm
                        .CustDBCollectionTSMI.Enabled = False
                        .tsmiCustomDB.Enabled = False
                        .CustDBTSMI.Enabled = False
                        .tsbCustDB.Enabled = False

                        .DBBackupAllTSMI.Enabled = False
                        .tsmiDBAll.Enabled = False

                        .DBBackupCustTSMI.Enabled = False
                        .tsmiDBCustom.Enabled = False
                    End With
                End If
            End If


            Dim countItems As Int32
            ' The number of values under the product key is a completeness test; a missing key
            ' counts as 0.
            Dim regKey1 As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Rendaro\MediaManager")
            If Not IsNothing(regKey1) Then
                countItems = regKey1.ValueCount
                regKey1.Close()
            Else
                countItems = 0
            End If

            ' GetValue returns the "" default for a missing value and Nothing for a missing key,
            ' and IsNullOrEmpty covers both. Either case, or fewer than 42 values, rebuilds the
            ' registry values.
            If String.IsNullOrEmpty(My.Computer.Registry.GetValue(c_strKeyName, _
               "ActivationStatus", "")) Or countItems < 42 Then

                lblStartup.Text = "Creating registry keys..."
                Me.Refresh()

                Create_Registry_Values()
                ' StreamWriter creates or overwrites ammtsdb.txt, so the file always holds the
                ' date of the latest registry rebuild.
                Dim objWriter As New System.IO.StreamWriter(strApplicationPath & "\ammtsdb.txt")
                objWriter.WriteLine(Date.Today.ToLongDateString)
                objWriter.Close()
                objWriter.Dispose()
            End If

            strCurrVers = My.Computer.Registry.GetValue(c_strKeyName, "CurrVers", "").ToString()
            strNewVers = My.Application.Info.Version.ToString()

            ' Version_Check compares the stored CurrVers with the running assembly version. On an
            ' upgrade, settings are synced and CurrVers is restamped, so the next launch does not
            ' sync again.
            blnUpgrade = Version_Check(strCurrVers, strNewVers)
            If blnUpgrade Then
                lblStartup.Text = "Loading user preferences..."
                Me.Refresh()
                Sync_Registry_Settings()
                My.Computer.Registry.SetValue(c_strKeyName, "CurrVers", My.Application.Info.Version.ToString())
            End If

            strSavedActKey = CStr(My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", ""))
            strSavedLicKey = CStr(My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", ""))
            If blnUpgrade = False Then
                ' Without an upgrade, a sync happens only when both stored keys differ from
                ' My.Settings and both are non-empty. An example is blank settings after a
                ' reinstall while the registry still holds both keys.
                If My.Settings.ActivateKey <> strSavedActKey And My.Settings.LicenseKey <> strSavedLicKey Then
                    If strSavedActKey.Length > 0 And strSavedLicKey.Length > 0 Then
                        lblStartup.Text = "Loading user preferences..."
                        Me.Refresh()
                        Sync_Registry_Settings()
                    End If
                End If
            End If

            ' After a first install, blnRestart stops any further activation from rerunning
            ' startup.
            If blnInstalled Then
                blnInstalled = False
                blnRestart = True
                blnStartupMessage = True
            End If

            ' MainForm is shown even when components were disabled above; only an exception in
            ' this outer block prevents it.
            MainForm.Show()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Startup Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the ClickOnce .appref-ms shortcut from the Start menu folder Programs\Rendaro onto
    ''' the desktop, overwriting any existing copy. Any failure is silently ignored.
    ''' </summary>
    Private Sub Create_Desktop_Icon()
        ' Copies the shortcut on the start menu to the desktop
        Dim strIconAppName As String = "Media Manager", strCompanyName As String = "Rendaro"
        Dim strShortCutName, strTarget As String
        strShortCutName = String.Empty : strTarget = String.Empty
        Try
            strShortCutName = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\" & strIconAppName & ".appref-ms"
            strTarget = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Programs) & _
                             "\" & strCompanyName & "\" & strIconAppName & ".appref-ms"
            File.Copy(strTarget, strShortCutName, True)

        Catch ex As Exception
            Err.Clear()
        End Try
    End Sub

    ''' <summary>
    ''' Builds two menu entries for each row of c_dtCustDBName, using the second column as the
    ''' display text. Both entries share the click handler Open_CDB_From_Mainform.
    ''' </summary>
    Private Sub Load_Custom_DB()
        ' Custom DBs
        Dim intCount As Integer, strMenuPropName As String, strCustDBLoc As String, strMenuName As String
        Try
            For intCount = 0 To (c_dtCustDBName.Rows.Count - 1)
                Dim c_tsmiCDB As New System.Windows.Forms.ToolStripMenuItem
                Dim CollectiontsmiCDB As New System.Windows.Forms.ToolStripMenuItem

                strCustDBLoc = c_dtCustDBName.Rows(intCount)(1).ToString
                ' Item names drop all spaces and add a suffix, so "My Films" gives
                ' "tsmiCDBMyFilms1" here and "tsmiCDBMyFilms2" below.
                strMenuPropName = "tsmiCDB" & Replace(strCustDBLoc, " ", "") & "1"
                With c_tsmiCDB
                    Dim strFont As String = "Segoe UI"
                    Dim intSize As Int32 = 9
                    Dim fntMenu As New Font(strFont, intSize, FontStyle.Regular)
                    .Name = strMenuPropName
                    .Text = strCustDBLoc
                    .Font = fntMenu
                End With
                MainForm.CustDBCollectionTSMI.DropDownItems.Add(c_tsmiCDB)
                ' The handler is attached by looking the item up by Name, which returns the first
                ' match. Names must therefore stay unique once spaces are removed.
                AddHandler MainForm.CustDBCollectionTSMI.DropDownItems(strMenuPropName).Click, AddressOf Open_CDB_From_Mainform

                strMenuName = "tsmiCDB" & Replace(strCustDBLoc, " ", "") & "2"
                ' The second entry goes into the larger tsmiCustomDB list with Segoe UI Light 11
                ' bold in RoyalBlue; the first uses Segoe UI 9 regular.
                With CollectiontsmiCDB
                    Dim strFont As String = "Segoe UI Light"
                    Dim intSize As Int32 = 11
                    Dim fntMenu As New Font(strFont, intSize, FontStyle.Bold)
                    .Name = strMenuName
                    .Text = strCustDBLoc
                    .Font = fntMenu
                    .ForeColor = Color.RoyalBlue
                End With
                MainForm.tsmiCustomDB.DropDownItems.Add(CollectiontsmiCDB)
                AddHandler MainForm.tsmiCustomDB.DropDownItems(strMenuName).Click, AddressOf Open_CDB_From_Mainform

                ' Clearing these locals does not remove anything, since the menus already own the
                ' added items.
                c_tsmiCDB = Nothing
                CollectiontsmiCDB = Nothing
                strMenuPropName = ""
                strMenuName = ""


            Next


        Catch ex As Exception
            ' An exception stops the loop, so rows after the failing one get no menu entries.
            MessageBox.Show("Error: " & ex.Message, "Add Menu Item Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SplashScreenMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If frmDisclaimer.Visible Then frmDisclaimer.Close()
            ' The Version label's designer text acts as a format string, and its placeholders
            ' {0}–{3} take the major, minor, build and revision numbers.
            Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
            Copyright.Text = My.Application.Info.Copyright
            ' Errors while preparing the splash are ignored, so the form still loads and Activated
            ' still fires.
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
