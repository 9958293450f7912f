''' <summary>
''' Dialog where the user chooses which wishlist records to load: all, audio, video, or one named
''' list picked from a dropdown bound to the Wishlists table. On first activation it fills the
''' shared wishlist table and binds the dropdown. Closing the form drops the adapter and builder and
''' clears that table, so the next opening reloads it. The OK handler stores the choice in the
''' shared strUserSelect and strUserList and shows a loading status on MainForm while
''' DB_Wishlist_Open_All runs, then closes the form.
''' </summary>
Public Class frmWishlistOption

    ' True once the wishlist table and dropdown have been set up for this opening.
    Private m_bListLoaded As Boolean = False

    Private Sub btnWishlistDSOK_Click(sender As Object, e As EventArgs) Handles btnWishlistDSOK.Click

        'TAKES INPUT FROM WISHLIST FORM.  SETS VARIABLE strUserSelect TO WHAT USER SELECTS.

        Dim selectAns As Boolean = True

        'Set variable strUserSelect according to user radio button selection:

        If selectAns = optbtnWLDBSelAll.Checked Then
            strUserSelect = "All"

        ElseIf selectAns = optbtnWLDBSelAudio.Checked Then
            strUserSelect = "Audio"

        ElseIf selectAns = optbtnWLDBSelVideo.Checked Then
            strUserSelect = "Video"

        ElseIf selectAns = optbtnWLDBSelChoose.Checked Then

            ' An empty choice reopens the dropdown and returns without loading, which leaves the
            ' form open.
            If cbWishlistDBSelChoose.Text = "" Then
                MessageBox.Show("Select a wishlist from the dropdown list, or choose another option.", "Select a Wishlist", MessageBoxButtons.OK, MessageBoxIcon.None)
                cbWishlistDBSelChoose.DroppedDown = True
                Exit Sub
            End If

            strUserSelect = "List"
            strUserList = cbWishlistDBSelChoose.Text

            If strUserList = "" Then
                Exit Sub
            End If

        Else
            ' Execution continues after this message, so loading still runs with whatever
            ' strUserSelect and strUserList already hold.
            MessageBox.Show("No selection was made.", "Select Option", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        'CLEARS DATATABLE :Fills the datatable each time the user selects a db so values are up to date
        Batch_Delete_Reset()

        With MainForm
            .lblStatusRecordsMain.Text = ""
            .lblStatusLoadMain.Text = "Loading..."
            .lblStatusLoadMain.Image = My.Resources.status_wait_16
            ' Refresh repaints MainForm right away so the loading status appears before the
            ' database call below.
            .Refresh()
        End With

        DB_Wishlist_Open_All(strUserSelect, strUserList)

        With MainForm
            .lblStatusLoadMain.Text = ""
            .lblStatusLoadMain.Image = Nothing
            .Refresh()
        End With

        Me.Close()

    End Sub

    Private Sub btnWishlistDSCancel_Click(sender As Object, e As EventArgs) Handles btnWishlistDSCancel.Click
        Me.Close()
    End Sub

    Private Sub frmWishlistOption_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Activated fires every time the form regains focus. The flag limits the query and binding
        ' to once per opening, and FormClosed resets it.
        If m_bListLoaded Then Exit Sub
        m_bListLoaded = True

        g_daWLList = New OleDb.OleDbDataAdapter("Select * From Wishlists", m_cnADONetConnection)
        g_cbWLList = New OleDb.OleDbCommandBuilder(g_daWLList)
        g_daWLList.Fill(g_dtWLList)

        With Me
            .optbtnWLDBSelAll.Select()

            ' The DataSource is detached before Items.Clear because a bound ComboBox does not let
            ' its Items be changed directly.
            .cbWishlistDBSelChoose.DataSource = Nothing
            .cbWishlistDBSelChoose.Items.Clear()
            .cbWishlistDBSelChoose.DataSource = g_dtWLList
            .cbWishlistDBSelChoose.DisplayMember = "Wishlists"
            .cbWishlistDBSelChoose.Enabled = False
            .cbWishlistDBSelChoose.SelectedIndex = -1
        End With


    End Sub

    Private Sub frmWishlistOption_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        m_bListLoaded = False
        g_daWLList = Nothing
        g_cbWLList = Nothing
        g_dtWLList.Clear()
    End Sub

    Private Sub optbtnWLDBSelChoose_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optbtnWLDBSelChoose.CheckedChanged
        If optbtnWLDBSelChoose.Checked = True Then
            cbWishlistDBSelChoose.Enabled = True
        Else
            cbWishlistDBSelChoose.Enabled = False
        End If
    End Sub

    Private Sub optbtnWLDBSelAudio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optbtnWLDBSelAudio.CheckedChanged
        cbWishlistDBSelChoose.Enabled = False
    End Sub

    Private Sub optbtnWLDBSelVideo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optbtnWLDBSelVideo.CheckedChanged
        cbWishlistDBSelChoose.Enabled = False
    End Sub

    Private Sub optbtnWLDBSelAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optbtnWLDBSelAll.CheckedChanged
        cbWishlistDBSelChoose.Enabled = False
    End Sub

    Private Sub cbWishlistDBSelChoose_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbWishlistDBSelChoose.SelectedIndexChanged
        If cbWishlistDBSelChoose.Items.Count > 1 Then
            ' A "<deleted>" entry is skipped by moving to the next item, which raises this event
            ' again. The last item is never moved past, and a list of one item is left as it is.
            If cbWishlistDBSelChoose.Text = "<deleted>" AndAlso cbWishlistDBSelChoose.SelectedIndex < cbWishlistDBSelChoose.Items.Count - 1 Then
                cbWishlistDBSelChoose.SelectedIndex += 1
            End If
        Else
            Exit Sub
        End If
    End Sub

End Class
