' A reusable confirmation dialog whose caption decides which setting it controls. OK sets
' blnCustDialOK and, if the box is ticked, writes "NoShow" under the current-user key for that
' caption. Cancel sets blnCustDialCancel instead. Each button sets both flags before closing.
Imports Microsoft.Win32
Imports System.Windows.Forms

Public Class frmCustomDialog

    Private Const c_strKeyName As String = _
     "HKEY_CURRENT_USER\Software\Rendaro\MediaManager\"

    Private Sub btnCustomDialogOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomDialogOK.Click

        blnCustDialOK = True
        blnCustDialCancel = False

        If checkCustomDialog.CheckState = CheckState.Checked Then
            ' Matching is on the exact form caption, so any other title writes nothing even when
            ' the box is ticked.
            Select Case Me.Text
                Case "Missing Catalog Number"
                    My.Computer.Registry.SetValue(c_strKeyName, "CatalogNrDialog", "NoShow")

                Case "Duplicates Deletion"
                    My.Computer.Registry.SetValue(c_strKeyName, "DupDelete", "NoShow")
                Case "Import File Name"
                    My.Computer.Registry.SetValue(c_strKeyName, "ImportFileName", "NoShow")
                Case "Import Metatags"
                    My.Computer.Registry.SetValue(c_strKeyName, "ImportMetaTag", "NoShow")
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub btnCustomDialogCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomDialogCancel.Click
        blnCustDialOK = False
        blnCustDialCancel = True
        Me.Close()
    End Sub

    Private Sub frmCustomDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Clearing the tick on every load stops an earlier choice from carrying over when the form
        ' is shown again.
        checkCustomDialog.CheckState = CheckState.Unchecked

    End Sub
End Class
