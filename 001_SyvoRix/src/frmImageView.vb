''' <summary>
''' Shows a picture as the background image of a picture box and lets the user choose how it is laid
''' out. On load, the form adds a tooltip to each of the four layout buttons. Each button sets one
''' ImageLayout value and then repaints the form, so the change shows at once. Clicking the picture
''' itself closes the form.
''' </summary>
Public Class frmImageView

    Private Sub pbImageViewer_Click(sender As System.Object, e As System.EventArgs) Handles pbImageViewer.Click
        Me.Close()
    End Sub

    Private Sub frmImageView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With ToolTipImageView
            .SetToolTip(btnNone, "Image Layout - None")
            .SetToolTip(btnCenter, "Image Layout - Center")
            .SetToolTip(btnStretch, "Image Layout - Stretch")
            .SetToolTip(btnZoom, "Image Layout - Zoom")
        End With
        ' Gives the Center button the starting keyboard focus, so pressing Space right away
        ' applies the centered layout.
        Me.ActiveControl = btnCenter
    End Sub

    Private Sub btnNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNone.Click
        pbImageViewer.BackgroundImageLayout = ImageLayout.None
        ' Refresh repaints the form and its child controls at once, rather than waiting for a
        ' later paint.
        Me.Refresh()
    End Sub

    Private Sub btnCenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCenter.Click
        pbImageViewer.BackgroundImageLayout = ImageLayout.Center
        Me.Refresh()
    End Sub

    Private Sub btnStretch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStretch.Click
        pbImageViewer.BackgroundImageLayout = ImageLayout.Stretch
        Me.Refresh()
    End Sub

    Private Sub btnZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoom.Click
        pbImageViewer.BackgroundImageLayout = ImageLayout.Zoom
        Me.Refresh()
    End Sub

End Class
