''' <summary>
''' Keeps the application's user settings in a per-user registry key and copies them into
''' My.Settings. The module-level fields hold the defaults: grid colours, a header font, on/off
''' flags, folders and text options. Create_Registry_Values writes each default only where its
''' registry value is missing, so choices saved earlier survive, and it rewrites the e-mail and
''' version values on every call. Sync_Registry_Settings then reads the values back, turns colour
''' and font text into objects, and assigns them to My.Settings. It also overwrites the colour and
''' font fields, so calling Create first guarantees the values it reads exist.
''' </summary>
Module modRegSettings

    ''' <summary>
    ''' Full key path passed to My.Computer.Registry.GetValue and SetValue. GetValue returns Nothing
    ''' when the key itself is absent and the given default when only the value is absent; SetValue
    ''' creates the key if needed.
    ''' </summary>
    Const c_strKeyName$ = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"
    ''' <summary>
    ''' Colour defaults follow the current Windows theme, apart from the alternate row colour, which
    ''' is a fixed named colour.
    ''' </summary>
    Dim GridBackColor As Color = SystemColors.AppWorkspace
    Dim HeadBackColor As Color = SystemColors.Control
    Dim HeadFontColor As Color = SystemColors.WindowText
    Dim RowBackColor As Color = SystemColors.Window
    Dim RowBackAltColor As Color = Color.LightSteelBlue
    Dim RowFontColor As Color = SystemColors.WindowText
    ''' <summary>
    ''' For a system colour, ColorTranslator.ToHtml gives its system-colour name rather than a hex
    ''' triple, and a named colour gives its name. Reading the text back through FromHtml therefore
    ''' restores the same kind of colour. These strings are computed once and also serve as
    ''' fallbacks in Sync_Registry_Settings.
    ''' </summary>
    Dim col1 As String = System.Drawing.ColorTranslator.ToHtml(GridBackColor)
    Dim col2 As String = System.Drawing.ColorTranslator.ToHtml(HeadBackColor)
    Dim col3 As String = System.Drawing.ColorTranslator.ToHtml(HeadFontColor)
    Dim col4 As String = System.Drawing.ColorTranslator.ToHtml(RowBackColor)
    Dim col5 As String = System.Drawing.ColorTranslator.ToHtml(RowBackAltColor)
    Dim col6 As String = System.Drawing.ColorTranslator.ToHtml(RowFontColor)
    Dim HeadFont As Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    ''' <summary>
    ''' The same Font converter is reused in Sync_Registry_Settings to parse the stored text back
    ''' into a Font. Its text form depends on the current culture's separators.
    ''' </summary>
    Dim tc As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(GetType(System.Drawing.Font))
    Dim fontString As String = tc.ConvertToString(HeadFont)
    ''' <summary>
    ''' SetValue stores a Boolean as its text ("True" or "False"), because only Integer, String,
    ''' string array and byte array get their own registry kinds. Sync_Registry_Settings converts
    ''' that text back to Boolean.
    ''' </summary>
    Dim EscapeForExit As Boolean = False
    Dim WarnOnExit As Boolean = False
    Dim CustomStyle As Boolean = False
    Dim MyMusicSet As Boolean = False
    Dim MyVideoSet As Boolean = False
    Dim OpenState As Boolean = False
    Dim AutoBackup As Boolean = False
    Dim BackupTimeStamp As Boolean = False
    Dim StartupCheckUpdate As Boolean = False
    Dim LicMismatch As Boolean = False
    Dim SetColHeadHeight As Boolean = False
    ''' <summary>
    ''' Never assigned, so it keeps the Date default (year 1, January 1) and is written to the
    ''' registry as that date's text.
    ''' </summary>
    Dim AutoBackupStart As Date
    ''' <summary>
    ''' An Integer, so SetValue stores it as a DWORD. It comes back as Integer and is converted with
    ''' CStr on sync.
    ''' </summary>
    Dim ColHeadHeight As Integer = 23
    Dim ErrorLogCount As Integer = 0
    Dim MainOpenState As String = "Normal"
    Dim LastOpenFolder As String = ""
    Dim FilmRatingDefault As String = "United States"
    Dim ActivationStatus As String = "Trial"
    Dim ActivateKey As String = ""
    Dim LicenseKey As String = ""
    Dim CDBIconForAll As String = ""
    Dim BackupInterval As String = ""
    Dim BackupFolder As String = ""
    Dim NoteFolder As String = ""
    Dim LyricFolder As String = ""
    Dim TextFileFolder As String = ""
    ''' <summary>
    ''' Evaluated once, when the module is first used. Unlike the other defaults, it overwrites the
    ''' registry value on every call to Create_Registry_Values.
    ''' </summary>
    Dim UserEmailAd$ = GetCurrentUserAsSMTP()
    ''' <summary>
    ''' Assembly version of the running build. It is rewritten on every Create call, so the registry
    ''' always shows the version that ran last.
    ''' </summary>
    Dim CurrVers As String = My.Application.Info.Version.ToString
    Dim AlignHeadText As String = "MiddleLeft"
    Dim AlignRowCont As String = "MiddleLeft"
    Dim CatalogNrDialog As String = ""
    Dim DupDelete As String = ""
    Dim ImportFileName As String = ""
    Dim ImportMetaTag As String = ""

    ''' <summary>
    ''' Seeds the registry with defaults and stores the user's e-mail text in My.Settings. Safe to
    ''' call on every start, because each guarded value is written only once.
    ''' </summary>
    Public Sub Create_Registry_Values()

        ' Saved to My.Settings before any registry work, so a later registry failure does not lose
        ' it.
        My.Settings.UserEmailAd = UserEmailAd
        My.Settings.Save()

        With My.Computer.Registry
            ' Passing Nothing as the default makes GetValue return Nothing only when the value (or
            ' the whole key) is absent. An existing value, even an empty string, is left
            ' untouched.
            If .GetValue(c_strKeyName, "ActivationStatus", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "ActivationStatus", ActivationStatus)
            End If

            If .GetValue(c_strKeyName, "TrialPeriod", Nothing) Is Nothing Then
                ' Guarded like the rest, so this records the date of the first run only and is
                ' never refreshed. The Date is stored as its text.
                .SetValue(c_strKeyName, "TrialPeriod", Today)
            End If

            If .GetValue(c_strKeyName, "ActivationKey", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "ActivationKey", ActivateKey)
            End If

            If .GetValue(c_strKeyName, "LicenseKey", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "LicenseKey", LicenseKey)
            End If

            If .GetValue(c_strKeyName, "GridBackColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "GridBackColor", col1)
            End If

            If .GetValue(c_strKeyName, "HeadBackColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "HeadBackColor", col2)
            End If

            If .GetValue(c_strKeyName, "HeadFontColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "HeadFontColor", col3)
            End If

            If .GetValue(c_strKeyName, "RowBackColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "RowBackColor", col4)
            End If

            If .GetValue(c_strKeyName, "RowBackAltColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "RowBackAltColor", col5)
            End If

            If .GetValue(c_strKeyName, "RowFontColor", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "RowFontColor", col6)
            End If

            If .GetValue(c_strKeyName, "HeadFont", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "HeadFont", fontString)
            End If

            If .GetValue(c_strKeyName, "EscapeForExit", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "EscapeForExit", EscapeForExit)
            End If

            If .GetValue(c_strKeyName, "WarnOnExit", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "WarnOnExit", WarnOnExit)
            End If

            If .GetValue(c_strKeyName, "CustomStyle", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "CustomStyle", CustomStyle)
            End If

            If .GetValue(c_strKeyName, "MyMusicSet", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "MyMusicSet", MyMusicSet)
            End If

            If .GetValue(c_strKeyName, "MyVideoSet", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "MyVideoSet", MyVideoSet)
            End If

            If .GetValue(c_strKeyName, "OpenState", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "OpenState", OpenState)
            End If

            If .GetValue(c_strKeyName, "MainOpenState", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "MainOpenState", MainOpenState)
            End If

            If .GetValue(c_strKeyName, "AutoBackup", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "AutoBackup", AutoBackup)
            End If

            If .GetValue(c_strKeyName, "BackupTimeStamp", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "BackupTimeStamp", BackupTimeStamp)
            End If

            If .GetValue(c_strKeyName, "StartupCheckUpdate", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "StartupCheckUpdate", StartupCheckUpdate)
            End If

            If .GetValue(c_strKeyName, "LicMismatch", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "LicMismatch", LicMismatch)
            End If

            If .GetValue(c_strKeyName, "BackupPeriodStart", Nothing) Is Nothing Then
                ' Written under the name BackupPeriodStart, not the field's name. Readers must use
                ' the registry name.
                .SetValue(c_strKeyName, "BackupPeriodStart", AutoBackupStart)
            End If

            If .GetValue(c_strKeyName, "SetColHeadHeight", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "SetColHeadHeight", SetColHeadHeight)
            End If

            If .GetValue(c_strKeyName, "ColHeadHeight", Nothing) Is Nothing Then
                ' Stored as DWORD 23 on first run.
                .SetValue(c_strKeyName, "ColHeadHeight", ColHeadHeight)
            End If

            If .GetValue(c_strKeyName, "AlignHeadText", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "AlignHeadText", AlignHeadText)
            End If

            If .GetValue(c_strKeyName, "AlignRowCont", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "AlignRowCont", AlignRowCont)
            End If

            If .GetValue(c_strKeyName, "LastOpenFolder", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "LastOpenFolder", LastOpenFolder)
            End If

            If .GetValue(c_strKeyName, "FilmRatingDefault", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "FilmRatingDefault", FilmRatingDefault)
            End If

            If .GetValue(c_strKeyName, "CDBIconForAll", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "CDBIconForAll", CDBIconForAll)
            End If

            If .GetValue(c_strKeyName, "BackupInterval", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "BackupInterval", BackupInterval)
            End If

            If .GetValue(c_strKeyName, "BackupFolder", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "BackupFolder", BackupFolder)
            End If

            If .GetValue(c_strKeyName, "NoteFolder", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "NoteFolder", NoteFolder)
            End If

            If .GetValue(c_strKeyName, "LyricFolder", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "LyricFolder", LyricFolder)
            End If

            If .GetValue(c_strKeyName, "TextFileFolder", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "TextFileFolder", TextFileFolder)
            End If

            If .GetValue(c_strKeyName, "ErrorLogCount", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "ErrorLogCount", ErrorLogCount)
            End If

            If .GetValue(c_strKeyName, "CatalogNrDialog", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "CatalogNrDialog", CatalogNrDialog)
            End If

            If .GetValue(c_strKeyName, "DupDelete", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "DupDelete", DupDelete)
            End If

            If .GetValue(c_strKeyName, "ImportFileName", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "ImportFileName", ImportFileName)
            End If

            If .GetValue(c_strKeyName, "ImportMetaTag", Nothing) Is Nothing Then
                .SetValue(c_strKeyName, "ImportMetaTag", ImportMetaTag)
            End If

            ' These two writes are unguarded and run every time, replacing whatever was stored.
            .SetValue(c_strKeyName, "UserEmailAd", UserEmailAd)
            .SetValue(c_strKeyName, "CurrVers", CurrVers)
        End With

    End Sub

    ''' <summary>
    ''' Reads the registry back into the module fields and My.Settings. Call it after
    ''' Create_Registry_Values. Each value read is converted implicitly to the setting's type, so
    ''' stored text must parse, for example "True" or "False" for the flags.
    ''' </summary>
    Public Sub Sync_Registry_Settings()
        Try

            ' If the value is missing, the col1 text computed at start-up is used, so the colour
            ' falls back to the theme default.
            GridBackColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "GridBackColor", col1))
            HeadBackColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "HeadBackColor", col2))
            HeadFontColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "HeadFontColor", col3))
            RowBackColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "RowBackColor", col4))
            RowBackAltColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "RowBackAltColor", col5))
            RowFontColor = System.Drawing.ColorTranslator.FromHtml(My.Computer.Registry.GetValue(c_strKeyName, "RowFontColor", col6))
            Try
                ' On failure, the existing Catch below restores the font already held in
                ' My.Settings.
                HeadFont = tc.ConvertFromString(My.Computer.Registry.GetValue(c_strKeyName, "HeadFont", fontString))
            Catch exFont As Exception
                ' Stored font text that no longer parses under the current culture keeps the current font.
                HeadFont = My.Settings.HeadFont
            End Try
            With My.Settings

                ' Keys are copied only when the setting is empty and the registry has a non-empty
                ' value, so a key already in My.Settings is never replaced. Because And is not
                ' short-circuiting, the registry is read even when the setting is already filled.
                If .ActivateKey = "" And My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", "") <> "" Then .ActivateKey = My.Computer.Registry.GetValue(c_strKeyName, "ActivationKey", "")
                If .LicenseKey = "" And My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", "") <> "" Then .LicenseKey = My.Computer.Registry.GetValue(c_strKeyName, "LicenseKey", "")
                ' The colour and font objects built above go to My.Settings, replacing whatever it
                ' held.
                .GridBackColor = GridBackColor
                .HeadBackColor = HeadBackColor
                .HeadFontColor = HeadFontColor
                .RowBackColor = RowBackColor
                .RowBackAltColor = RowBackAltColor
                .RowFontColor = RowFontColor
                .HeadFont = HeadFont
                ' A missing value falls back to "", and converting "" to Boolean throws. That
                ' jumps to the outer Catch, which skips every assignment after this one;
                ' assignments made before it stay in place.
                .EscapeForExit = My.Computer.Registry.GetValue(c_strKeyName, "EscapeForExit", "")
                .WarnOnExit = My.Computer.Registry.GetValue(c_strKeyName, "WarnOnExit", "")
                .CustomStyle = My.Computer.Registry.GetValue(c_strKeyName, "CustomStyle", "")
                .MyMusicSet = My.Computer.Registry.GetValue(c_strKeyName, "MyMusicSet", "")
                .MyVideoSet = My.Computer.Registry.GetValue(c_strKeyName, "MyVideoSet", "")
                .OpenState = My.Computer.Registry.GetValue(c_strKeyName, "OpenState", "")
                .AutoBackup = My.Computer.Registry.GetValue(c_strKeyName, "AutoBackup", "")
                .BackupTimeStamp = My.Computer.Registry.GetValue(c_strKeyName, "BackupTimeStamp", "")
                .StartupCheckUpdate = My.Computer.Registry.GetValue(c_strKeyName, "StartupCheckUpdate", "")
                .LicMismatch = My.Computer.Registry.GetValue(c_strKeyName, "LicMismatch", "")
                ' Folder and option strings that Create_Registry_Values seeded as "" come back as
                ' "".
                .LastOpenFolder = My.Computer.Registry.GetValue(c_strKeyName, "LastOpenFolder", "")
                .FilmRatingDefault = My.Computer.Registry.GetValue(c_strKeyName, "FilmRatingDefault", "")
                .CDBIconForAll = My.Computer.Registry.GetValue(c_strKeyName, "CDBIconForAll", "")
                .BackupInterval = My.Computer.Registry.GetValue(c_strKeyName, "BackupInterval", "")
                .BackupFolder = My.Computer.Registry.GetValue(c_strKeyName, "BackupFolder", "")
                .NoteFolder = My.Computer.Registry.GetValue(c_strKeyName, "NoteFolder", "")
                .LyricFolder = My.Computer.Registry.GetValue(c_strKeyName, "LyricFolder", "")
                .TextFileFolder = My.Computer.Registry.GetValue(c_strKeyName, "TextFileFolder", "")
                .UserEmailAd = My.Computer.Registry.GetValue(c_strKeyName, "UserEmailAd", "")
                ' CStr turns the read-back object (text "False", or an Integer for the height, 23
                ' by default) into a String. The assignment then converts it to the setting's own
                ' type.
                .SetColHeadHeight = CStr(My.Computer.Registry.GetValue(c_strKeyName, "SetColHeadHeight", ""))
                .ColHeadHeight = CStr(My.Computer.Registry.GetValue(c_strKeyName, "ColHeadHeight", ""))
                ' Alignment text such as "MiddleLeft" is copied as stored. Any parsing into an
                ' alignment value happens wherever the setting is used.
                .AlignHeadText = My.Computer.Registry.GetValue(c_strKeyName, "AlignHeadText", "")
                .AlignRowCont = My.Computer.Registry.GetValue(c_strKeyName, "AlignRowCont", "")

            End With

        Catch ex As Exception

        End Try

    End Sub

End Module
