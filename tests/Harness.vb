Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

''' <summary>
''' Runs a test's body as the program runs: on one STA thread (the program's default form
''' instances belong to it), in a freshly laid out application folder and registry key, with
''' every modal window (message boxes and the program's dialogs) recorded and answered.
''' </summary>
Friend Module Harness

    Public Const KeyName As String = "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    ''' <summary>The caption and texts of each modal window answered so far.</summary>
    Public Dialogs As New List(Of String)

    ''' <summary>How the next modal windows are answered; a handler may also fill them in first.</summary>
    Public Answer As DialogResult = DialogResult.OK
    Public OnDialog As Action(Of Form)

    ''' <summary>The program's default form instances of the current thread (My.Forms).</summary>
    Public ReadOnly Property Forms As SyvoRix.My.MyProject.MyForms
        Get
            Return SyvoRix.My.MyProject.Forms
        End Get
    End Property

    Public Sub RunProgram(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Dim watcher As New System.Windows.Forms.Timer With {.Interval = 100}
                                     Try
                                         FreshApplication()
                                         AddHandler watcher.Tick, AddressOf AnswerDialogs
                                         watcher.Start()
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     Finally
                                         watcher.Stop()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                             f.Dispose()
                                         Next
                                         m_cnADONetConnection.Close()
                                         c_cnADONetConnection.Close()
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' The application folder as the installer leaves it (from the built "AMM Installation"
    ''' folder) and no registry values yet, as on a first start.
    ''' </summary>
    Private Sub FreshApplication()
        Dialogs.Clear()
        Answer = DialogResult.OK
        OnDialog = Nothing
        m_cnADONetConnection.Close()
        c_cnADONetConnection.Close()
        ResetGlobals()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Rendaro", False)
        WinVersion()
        strApplicationPath = strAppData & strAppName
        If Directory.Exists(strApplicationPath) Then Directory.Delete(strApplicationPath, True)
        Dim source As String = Path.Combine(Path.GetDirectoryName(GetType(Harness).Assembly.Location), "AMM Installation")
        For Each strDir As String In {"Notes", "Lyrics", "Custom DB User Icons", "amm_help_files"}
            Directory.CreateDirectory(Path.Combine(strApplicationPath, strDir))
        Next
        For Each strFile As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            File.Copy(strFile, strApplicationPath & strFile.Substring(source.Length))
        Next
    End Sub

    ''' <summary>The program's globals as a new process has them: tables new, flags and texts cleared.</summary>
    Private Sub ResetGlobals()
        For Each field As FieldInfo In GetType(SyvoRix.MainForm).Assembly.GetType("SyvoRix.modDeclarations").GetFields(BindingFlags.Public Or BindingFlags.Static)
            If field.IsLiteral OrElse field.IsInitOnly Then Continue For
            If field.FieldType Is GetType(DataTable) Then
                field.SetValue(Nothing, New DataTable)
            ElseIf field.FieldType Is GetType(Boolean) OrElse field.FieldType Is GetType(Integer) OrElse field.FieldType Is GetType(String) Then
                field.SetValue(Nothing, If(field.FieldType Is GetType(String), Nothing, Activator.CreateInstance(field.FieldType)))
            End If
        Next
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim text As String = f.Text & ": " & If(field IsNot Nothing, CStr(field.GetValue(f)), String.Join(" | ", Texts(f)))
            Dialogs.Add(text)
            If OnDialog IsNot Nothing Then OnDialog(f)
            f.DialogResult = Answer
        Next
    End Sub

    Private Iterator Function Texts(ByVal parent As Control) As IEnumerable(Of String)
        For Each c As Control In parent.Controls
            If TypeOf c Is Label AndAlso c.Text <> "" Then Yield c.Text
            For Each t As String In Texts(c)
                Yield t
            Next
        Next
    End Function

    ''' <summary>Raises a form's Activated event, as a window manager does when the form gets the focus.</summary>
    Public Sub Activate(ByVal f As Form)
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    Private Declare Function seteuid Lib "libc" (ByVal euid As UInteger) As Integer
    Private Declare Function chmod Lib "libc" (ByVal strPath As String, ByVal mode As UInteger) As Integer

    ''' <summary>
    ''' A new folder in the temp folder that another user may read, with the given subfolders: the
    ''' last one empty and only root may read it, the others anyone may change.
    ''' </summary>
    Public Function TreeWithALockedFolder(ByVal ParamArray strFolders As String()) As String
        Dim strTree As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For i As Integer = 0 To strFolders.Length - 1
            chmod(Directory.CreateDirectory(Path.Combine(strTree, strFolders(i))).FullName, If(i < strFolders.Length - 1, &O777UI, 0UI))
        Next
        Return strTree
    End Function

    ''' <summary>Runs body as the user nobody (root reads a folder whatever its mode), then as root again.</summary>
    Public Sub AsAnotherUser(ByVal body As Action)
        seteuid(65534)
        Try
            body()
        Finally
            seteuid(0)
        End Try
    End Sub

    ''' <summary>Starts the program as a user does: the disclaimer, Accept, the splash screen's start-up, MainForm.</summary>
    Public Sub StartProgram()
        Forms.frmDisclaimer.Show()
        Forms.frmDisclaimer.btnDisclaimerAccept.PerformClick()
        Activate(Forms.SplashScreenMain)
        Activate(Forms.MainForm)
    End Sub

End Module
