Imports Microsoft.Win32

''' <summary>
''' Each test starts the program inside RunProgram and checks its visible state and the captured
''' Dialogs text.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartReachesMainFormInTrialState()
        RunProgram(Sub()
                       StartProgram()

                       Assert.True(Forms.MainForm.Visible)
                       Assert.EndsWith(" (Trial)", Forms.MainForm.Text)
                       Assert.Equal("Trial", Registry.GetValue(KeyName, "ActivationStatus", ""))
                       ' TrialPeriod must parse back with CDate to today's date.
                       Assert.Equal(Date.Today, CDate(Registry.GetValue(KeyName, "TrialPeriod", "")))
                       Assert.True(Registry.CurrentUser.OpenSubKey("Software\Rendaro\MediaManager").ValueCount >= 42)
                       ' The start date is also kept in ammtsdb.txt as a long date string, which
                       ' the expiry test rewrites.
                       Assert.Equal(Date.Today.ToLongDateString, File.ReadAllText(strApplicationPath & "\ammtsdb.txt").Trim())
                       Assert.Contains(Dialogs, Function(d) d.Contains("You have 15 days left before the 15 day trial expires."))
                       ' A first start shows only the countdown message.
                       Assert.Equal(1, Dialogs.Count)
                       Assert.True(Forms.MainForm.OpenDatabaseTSMI.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ExpiredTrialDisablesTheProgram()
        RunProgram(Sub()
                       StartProgram()
                       Forms.MainForm.Close()
                       ' Backdating the stored start 15 days uses up the whole 15-day trial, so
                       ' the second start should report expiry.
                       File.WriteAllText(strApplicationPath & "\ammtsdb.txt", Date.Today.AddDays(-15).ToLongDateString)
                       ' Clearing keeps the first start's messages out of the second start's
                       ' checks.
                       Dialogs.Clear()

                       StartProgram()

                       Assert.Contains(Dialogs, Function(d) d.Contains("Your Rendaro MediaManager evaluation period has expired."))
                       Assert.False(Forms.MainForm.OpenDatabaseTSMI.Enabled)
                       Assert.False(Forms.MainForm.tssbOpen.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub MissingCustomDatabaseStillLoadsTheMainForm()
        RunProgram(Sub()
                       ' A missing custom database must give its own message, not a general load
                       ' error.
                       File.Delete(strApplicationPath & "\amm_custom_db.mdb")
                       StartProgram()

                       Assert.Contains(Dialogs, Function(d) d.StartsWith("Missing Database:"))
                       Assert.DoesNotContain(Dialogs, Function(d) d.StartsWith("Main Load Error:"))
                   End Sub)
    End Sub

End Class
