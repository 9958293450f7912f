' Stands in for Windows' printer management as the program reaches it: WMI's Win32_Printer through
' GetObject("winmgmts:...") and WScript.Network's SetDefaultPrinter, both answered by CUPS (the
' printers System.Drawing.Printing lists, their state from lpoptions, the default set by lpoptions).
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

''' <summary>
''' The VB run time's GetObject, which fails for monikers under Mono. In the program's own namespace
''' it is found before the imported Microsoft.VisualBasic one: a "winmgmts:" moniker answers WMI's
''' printers and anything else goes on to Microsoft.VisualBasic.
''' </summary>
Module modGetObject

    Public Function GetObject(ByVal PathName As String, Optional ByVal [Class] As String = Nothing) As Object
        If PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
            Return New WbemScripting.SWbemServices
        End If
        Return Interaction.GetObject(PathName, [Class])
    End Function

    ''' <summary>
    ''' Runs a CUPS command and returns what it printed; a failed command raises an error, as the
    ''' Windows calls it stands in for do.
    ''' </summary>
    Friend Function RunCups(ByVal strCommand As String, ByVal strArguments As String) As String
        Using prcCups As Process = Process.Start(New ProcessStartInfo(strCommand, strArguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim strOutput As String = prcCups.StandardOutput.ReadToEnd()
            prcCups.WaitForExit()
            If prcCups.ExitCode <> 0 Then Throw New InvalidOperationException(strCommand & " " & strArguments & " failed.")
            Return strOutput
        End Using
    End Function

End Module

Namespace Global.WbemScripting

    ''' <summary>
    ''' The WMI service of this machine, which knows one class: Win32_Printer.
    ''' </summary>
    Public Class SWbemServices

        Public Function InstancesOf(ByVal strClass As String) As Object
            If Not strClass.Equals("Win32_Printer", StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Invalid class: " & strClass)
            Dim lstPrinters As New List(Of Win32_Printer)
            For Each strName As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                lstPrinters.Add(New Win32_Printer(strName))
            Next
            Return lstPrinters
        End Function

    End Class

    Public Class Win32_Printer
        Public ReadOnly Property Name As String
        Public ReadOnly Property PrinterStatus As Integer

        ''' <summary>
        ''' CUPS's printer-state is IPP's: 3 (idle) and 4 (processing) are WMI's 3 and 4, and 5
        ''' (stopped) is WMI's 6 (stopped printing); without one the status is WMI's 2 (unknown).
        ''' </summary>
        Friend Sub New(ByVal strName As String)
            Name = strName
            Dim mtState As Match = Regex.Match(SyvoRix.RunCups("lpoptions", "-p " & strName), "\bprinter-state=(\d+)")
            PrinterStatus = If(Not mtState.Success, 2, If(mtState.Groups(1).Value = "5", 6, CInt(mtState.Groups(1).Value)))
        End Sub
    End Class

End Namespace

Namespace Global.IWshRuntimeLibrary

    <ProgId("WScript.Network")>
    Public Class WshNetwork

        ''' <summary>
        ''' Makes the printer this user's default in CUPS.
        ''' </summary>
        Public Sub SetDefaultPrinter(ByVal Name As String)
            SyvoRix.RunCups("lpoptions", "-d " & Name)
            ' Mono reads the default printer once, and again whenever the printers are listed.
            Dim colPrinters As Drawing.Printing.PrinterSettings.StringCollection = Drawing.Printing.PrinterSettings.InstalledPrinters
        End Sub

    End Class

End Namespace
