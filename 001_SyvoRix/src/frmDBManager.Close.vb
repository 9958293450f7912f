' Closes the form when btnDBManClose is clicked.
Partial Public Class frmDBManager
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    Private Sub btnDBManCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBManClose.Click
        ' Emptied before closing, so txtVACDLast holds no text once this handler finishes.
        txtVACDLast.Clear()
        Me.Close()
    End Sub

End Class
