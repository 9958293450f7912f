' Collects a combo choice and free text, copies them into the shared strUserInputCombo and
' strUserInputText on OK, clears both on Cancel, and resets controls whenever the form closes.
Imports System.Windows.Forms

Public Class frmUserInput

    Private Sub btnUserInputOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserInputOK.Click
        ' The prompt appears only when the combo is enabled and empty, so with it disabled any
        ' text passes.
        If cbUserInput.Enabled = True And cbUserInput.Text = "" Then
            MessageBox.Show("Select a wishlist media type to proceed.", "Wishlist Media Type", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            strUserInputCombo = cbUserInput.Text
            strUserInputText = txtUserInput.Text
            Me.Close()
        End If
    End Sub

    Private Sub btnUserInputCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserInputCancel.Click
        ' Clearing both leaves no values from an earlier OK.
        strUserInputCombo = ""
        strUserInputText = ""
        Me.Close()
    End Sub

    Private Sub frmUserInput_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        With Me
            ' This runs on every close path, so the next showing starts unselected, with the combo
            ' visible and the standard text length limit.
            .cbUserInput.SelectedIndex = -1
            .cbUserInput.Visible = True
            .txtUserInput.MaxLength = 32767
        End With
    End Sub

    Private Sub frmUserInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closes frmWait if it is still open.
        If frmWait.Visible = True Then
            frmWait.Close()
        End If
    End Sub

End Class
