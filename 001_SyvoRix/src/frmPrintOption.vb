Public Class frmPrintOption

    Private Sub frmPrintOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Declare variables
        Dim objPrintDoc As New System.Drawing.Printing.PrintDocument
        ' A new PrintDocument points at the system default printer, whose name marks the entry to
        ' select.
        Dim strDefaultPrinter As String = objPrintDoc.PrinterSettings.PrinterName
        Dim strPrinters As String

        'Begin loading printers
        cbPrinters.Items.Clear()

        'loop through all installed printers
        'begin loading printers to combobox
        For Each strPrinters In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cbPrinters.Items.Add(strPrinters)
            'select the current printer by default
            If strPrinters = strDefaultPrinter Then
                ' If the default printer is not among the installed ones, nothing is selected and
                ' SelectedIndex stays -1.
                cbPrinters.SelectedIndex = cbPrinters.Items.IndexOf(strPrinters)
            End If
        Next

        'if no printers are found, cancel out of the form
        If cbPrinters.Items.Count = 0 Then
            MessageBox.Show("No installed printers could be found on this system.", "Printer Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Closing from Load ends the dialog before it is shown.
            Me.Close()
        End If

    End Sub

    'Begin cancel and OK events
    Private Sub btnPrintOptionCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOptionCancel.Click
        'Reset form variables
        cbPrinters.SelectedIndex = -1

        'Do process
        Call Print_Director()
    End Sub
    ''' <summary>
    ''' Cancel runs this same call after clearing the selection.
    ''' </summary>
    Private Sub btnPrintOptionOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOptionOK.Click
        'Do process
        Call Print_Director()
    End Sub
    'End cancel and OK events

End Class
