' Lets the user pick a printer, makes it the Windows default, and checks through WMI that it is
' idle before printing goes ahead. Print_Director drives the flow by calling
' DeterminePrinterStatus. That function first calls SetDefaultSystemPrinter, then finds the new
' default among the win32_Printer instances and translates its status with PrinterStatusToString.
' The frmPrintOption dialog, which Show_Print opens, is shared state: its cbPrinters text supplies
' the printer name. A successful check leaves the chosen printer as the system default.
Imports C = System.Drawing.Printing

Module modPrinting

    ''' <summary>
    ''' The code casts the WMI PrinterStatus value straight to this enum, so these numbers must line
    ''' up with those codes. A value outside 1 to 18 maps to Undetermined.
    ''' </summary>
    Private Enum PrinterStatus

        PrinterOther = 1
        PrinterUnknown = 2
        PrinterIdle = 3
        PrinterPrinting = 4
        PrinterWarmingUp = 5
        PrinterStopped = 6
        PrinterOffline = 7
        PrinterPaused = 8
        PrinterError = 9
        PrinterBusy = 10
        PrinterNotAvailable = 11
        PrinterWaiting = 12
        PrinterProcessing = 13
        PrinterInitialization = 14
        PrinterPowerSave = 15
        PrinterPendingDeletion = 16
        PrinterIOActive = 17
        PrinterManualFeed = 18

    End Enum

    Public Sub Show_Print()

        With frmPrintOption
            .Text = "Printer Options"
            .lblPrintOptionPrompt.Text = "Select a printer:"
            .pbPrintOptionMain.BackgroundImage = My.Resources.print_ok_72
            .ShowDialog()
        End With

    End Sub

    Public Sub Print_Director()

        With frmPrintOption
            ' A SelectedIndex of -1 means nothing is selected, so the dialog closes without
            ' printing.
            If .cbPrinters.SelectedIndex = -1 Then
                .Close()
                Exit Sub
            End If
        End With

        ' DeterminePrinterStatus returns an untyped value that is Nothing when no printer matched
        ' or an error was caught. CBool turns Nothing into False, so those cases take the error
        ' branch.
        Dim PrinterOK As Boolean = CBool(DeterminePrinterStatus)

        If PrinterOK = True Then
            frmPrintOption.pbPrintOptionMain.BackgroundImage = My.Resources.print_ok_72

            frmPrintOption.Refresh()

            'modify status strip to reflect export of data to Word before printing
            With MainForm
                .lblStatusExportMain.Text = "Preparing to print - exporting to Word..."
                .lblStatusExportMain.Image = My.Resources.export_16
                .Refresh()
            End With

            With frmWait
                .lblWaitMessage.Text = strWaitMessage
                ' ShowDialog blocks, so frmPrintOption is closed only after the wait form returns.
                .ShowDialog()
            End With
        ElseIf PrinterOK = False Then
            ' The option dialog stays open and shows the problem image, so the user can pick
            ' another printer.
            With frmPrintOption
                .Text = "Printer Error"
                MessageBox.Show("The selected printer '" & .cbPrinters.Text & "' is not available. " & vbCrLf & vbCrLf & "Check that the printer is connected to your computer, and that the printer is switched on.  Alternatively select another printer.", "Printer Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                .pbPrintOptionMain.BackgroundImage = My.Resources.print_problem_72
                .Refresh()
            End With
            Exit Sub
        End If

        frmPrintOption.Close()

    End Sub

    ''' <summary>
    ''' Returns True when InstalledPrinters yields at least one name, and False on a machine with no
    ''' printers installed.
    ''' </summary>
    Public Function GetPrinters()

        Dim pd As New C.PrintDocument
        Dim prnInstalled As String = pd.PrinterSettings.PrinterName
        Dim cnt As Integer = 0
        Dim printers() As String
        Dim IsThere As Boolean = False
        Dim theName As String

        For Each theName In C.PrinterSettings.InstalledPrinters
            ReDim Preserve printers(cnt)
            printers(cnt) = theName
            cnt += 1
            IsThere = True
        Next

        Return IsThere

    End Function

    ''' <summary>
    ''' Makes the selected printer the system default, then scans the local win32_Printer instances
    ''' for one whose Name equals the PrintDocument's printer name. Only Idle counts as ready: code
    ''' 3 gives True, while code 4 (Printing) or code 7 (Offline) gives False.
    ''' </summary>
    Public Function DeterminePrinterStatus()

        Dim PrinterOK
        Dim i As Integer = 0
        Dim Query As Object
        Dim Computer As String
        Dim item As Object
        Dim msg As String
        Dim Pd As New C.PrintDocument
        Dim defaultPrinter As String
        Dim defaultStatus As String
        Dim selectedPrinter As String

        Computer = "localhost"
        selectedPrinter = frmPrintOption.cbPrinters.Text

        Try
            ' GetObject with the winmgmts moniker binds to local WMI. Name and PrinterStatus on
            ' the returned items are late-bound and resolved at run time.
            Query = GetObject("winmgmts://" & Computer).InstancesOf("win32_Printer")
            If SetDefaultSystemPrinter(selectedPrinter) = True Then
                defaultPrinter = Pd.PrinterSettings.PrinterName

                For Each item In Query

                    Dim ps As PrinterStatus

                    If item.Name = defaultPrinter Then

                        ps = CType(item.PrinterStatus, PrinterStatus)
                        defaultStatus = PrinterStatusToString(ps)

                        If defaultStatus = "Idle" Then
                            PrinterOK = True
                            Return PrinterOK
                        Else
                            PrinterOK = False
                            Return PrinterOK
                        End If
                    End If
                Next
                ' This is reached only when no WMI name matched. PrinterOK is still unassigned
                ' here, so the function returns Nothing.
                msg = "Default printer not found."
                MessageBox.Show(msg)
            Else
                defaultPrinter = Pd.PrinterSettings.PrinterName
                MessageBox.Show("The default printer could not be changed. " & defaultPrinter & " is currently the default printer.", "Default Printer Status Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                PrinterOK = False
                Return PrinterOK
            End If

        Catch ex As Exception
            ' After an exception PrinterOK also stays unassigned, and the caller treats that as
            ' not ready.
            MessageBox.Show("Error: " & ex.Message, "Printer Status Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return PrinterOK

    End Function

    ''' <summary>
    ''' Each result is set by assigning to the function name. DeterminePrinterStatus compares
    ''' against the exact text "Idle", so changing that string changes the readiness test.
    ''' </summary>
    Private Function PrinterStatusToString(ByVal ps As PrinterStatus) As String

        Select Case (ps)
            Case PrinterStatus.PrinterOther
                PrinterStatusToString = "Other"
            Case PrinterStatus.PrinterUnknown
                PrinterStatusToString = "Unknown"
            Case PrinterStatus.PrinterIdle
                PrinterStatusToString = "Idle"
            Case PrinterStatus.PrinterPrinting
                PrinterStatusToString = "Printing"
            Case PrinterStatus.PrinterWarmingUp
                PrinterStatusToString = "Warming up"
            Case PrinterStatus.PrinterStopped
                PrinterStatusToString = "Stopped"
            Case PrinterStatus.PrinterOffline
                PrinterStatusToString = "Offline"
            Case PrinterStatus.PrinterPaused
                PrinterStatusToString = "Paused"
            Case PrinterStatus.PrinterError
                PrinterStatusToString = "Error"
            Case PrinterStatus.PrinterBusy
                PrinterStatusToString = "Busy"
            Case PrinterStatus.PrinterNotAvailable
                PrinterStatusToString = "Not available"
            Case PrinterStatus.PrinterWaiting
                PrinterStatusToString = "Waiting"
            Case PrinterStatus.PrinterProcessing
                PrinterStatusToString = "Processing"
            Case PrinterStatus.PrinterInitialization
                PrinterStatusToString = "Initializing"
            Case PrinterStatus.PrinterPowerSave
                PrinterStatusToString = "In powersave mode"
            Case PrinterStatus.PrinterPendingDeletion
                PrinterStatusToString = "Pending deletion"
            Case PrinterStatus.PrinterIOActive
                PrinterStatusToString = "I/O Active"
            Case PrinterStatus.PrinterManualFeed
                PrinterStatusToString = "Manual feed pending"
            Case Else
                PrinterStatusToString = "Undetermined"
        End Select

    End Function

    ''' <summary>
    ''' Switches the Windows default printer through the WScript.Network COM object, then checks the
    ''' name with PrinterSettings.IsValid. If the name is not valid or a call throws, it tries to
    ''' restore the default it read at the start and returns False. True means the new default is in
    ''' place.
    ''' </summary>
    Function SetDefaultSystemPrinter(ByVal strPrinterName As String) As Boolean

        Dim DDPrint As New C.PrintDocument
        Dim AcHelper As Object
        Dim defaultPrinter As String

        Try
            defaultPrinter = DDPrint.PrinterSettings.PrinterName
            AcHelper = CreateObject("WScript.Network")
            AcHelper.SetDefaultPrinter(strPrinterName)

            DDPrint.PrinterSettings.PrinterName = strPrinterName

            If DDPrint.PrinterSettings.IsValid = True Then
                Return True
            Else
                AcHelper.SetDefaultPrinter(defaultPrinter)
                Return False
            End If
        Catch
            AcHelper.SetDefaultPrinter(defaultPrinter)
            Return False
        Finally
            ' Both references are dropped on every exit path, whether the method returns True or
            ' False or hit the Catch.
            AcHelper = Nothing
            DDPrint = Nothing
        End Try

    End Function

End Module
