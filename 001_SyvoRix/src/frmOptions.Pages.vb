' Switches between the pages of the options form and resets the form when it closes. Each page
' handler calls Clear_Panel_Selection first, then sets that page's own flag and brings the page's
' panel to the front. The tips page also fills its label with fixed help text, and the WLE page
' also calls Wishlist_Eliminator_Open. The FormClosed handler closes any visible progress form,
' empties the grids, resets the selectors, button colours and check boxes, and releases the
' missing-catalogue-number data objects, showing any exception in a message box.
Imports System.Data.OleDb

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

#Region "Main Buttons Click"
    Private Sub lblOptionsGen_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles lblOptionsGen.Click
        ' Clear_Panel_Selection runs before the flag is set, so whatever it does to the selection
        ' happens before the new page is marked; the same order is used by every page handler
        ' here.
        Clear_Panel_Selection()

        blnOptionsGeneral = True
        Me.pnlOptionsGen.BringToFront()
    End Sub

    Private Sub lblOptionsApp_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles lblOptionsApp.Click
        Clear_Panel_Selection()

        blnOptionsAppear = True
        Me.pnlOptionsApp.BringToFront()
    End Sub

    Private Sub lblOptionsFol_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles lblOptionsFol.Click
        Clear_Panel_Selection()

        blnOptionsFolders = True
        Me.pnlOptionsFol.BringToFront()
    End Sub

    Private Sub lblOptionsBac_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles lblOptionsBac.Click
        Clear_Panel_Selection()

        blnOptionsBackup = True
        Me.pnlOptionsBackup.BringToFront()
    End Sub

    Private Sub lblOptionsTip_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles lblOptionsTip.Click
        Clear_Panel_Selection()

        blnOptionsTips = True
        Me.pnlOptionsTips.BringToFront()

        ' The tips text is rebuilt on every click of this label and replaces the label's whole
        ' text, so the label shows only this fixed list, whatever it held before.
        Dim m_strName As String = "1. To have initials in artist names capitilized, seperate " & _
        "them with either spaces or fullstops/periods, like P J Powers or P.J. Powers." & vbCrLf & vbCrLf & _
        "2. While adding records to various databases, the disc, vinyl or cassette " & _
        "quantities can be selected.  The purpose of this is for statistical information.  " & _
        "Box sets always contain more than one media; therefore you may want to count for " & _
        "example all 10 CD’s of a specific compilation set.  In the case of Video Disc or " & _
        "Original Video Cassette databases, more than one film or program can be recorded " & _
        "onto one media for example on both sides of a disc; in which case the first record " & _
        "will indicate the disc quantity as 1, and the rest of the records will indicate the " & _
        "quantity as 0." & vbCrLf & vbCrLf & _
        "3. While adding a record which has a Distributor or Label that is not in the resource " & _
        "list, add the information to the list immediately without cancelling the record " & _
        "adding procedure by clicking on the 'New' button next to the dropdown box." & vbCrLf & vbCrLf & _
        "4. Film ratings selections will be saved temporarily and will only be saved " & _
        "permanently to a record by 'Adding' or 'Updating' a record." & vbCrLf & vbCrLf & _
        "5. To edit or delete a record, click on the row to select it even if it is highlighted."

        ' The text is set after the panel is in front, so the page is already showing when its
        ' content changes.
        lblOptTipsContent.Text = m_strName
    End Sub

    Private Sub btnOptionsCat_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnOptionsCat.Click

        Clear_Panel_Selection()

        blnOptionsCatNr = True
        Me.pnlOptionsCat.BringToFront()
    End Sub

    Private Sub btnOptionsWLE_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnOptionsWLE.Click

        Clear_Panel_Selection()

        blnOptionsWLE = True
        Me.pnlOptionsWLE.BringToFront()

        ' The WLE page is the only one whose handler does more after showing its panel: it calls
        ' Wishlist_Eliminator_Open once the flag is set and the panel is in front.
        Wishlist_Eliminator_Open()
    End Sub

    Private Sub btnOptionsCass_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnOptionsCass.Click

        Clear_Panel_Selection()

        blnOptionsCassDisc = True
        Me.pnlOptionsCass.BringToFront()
    End Sub

    Private Sub btnOptionsVA_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnOptionsVA.Click

        Clear_Panel_Selection()

        blnOptionsVA = True
        Me.pnlOptionsCompSong.BringToFront()
    End Sub
#End Region

#Region "Form Close"
    Private Sub frmOptions_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Any exception from the steps below stops the rest of the reset and is reported as a
        ' "Tools Close Error" message instead of escaping the close event.
        Try
            'Close frmProgress when closing frmOptions
            If frmProgress.Visible Then
                ' The progress form is only closed when it is showing, so closing the options form
                ' leaves no progress window behind.
                frmProgress.Close()
            End If

            'Clear datagridview of catnr form
            With Me
                ' Clearing the rows means the grids start empty the next time the form is shown.
                .dgvOptCatNr.Rows.Clear()
                .dgvOptWLE.Rows.Clear()
                .dgvOptCass.Rows.Clear()

                'Clear datagridview of separating compilation song form
                .dgvOptCompSong.Rows.Clear()
                ' An index of -1 leaves the database selector with no item chosen.
                .cbOptCatSelectDB.SelectedIndex = -1

                'Clear button colours
                With .btnOptCassAudio
                    ' Both cassette buttons go back to a transparent background and standard flat
                    ' style, so neither looks selected after the form is reopened.
                    .BackColor = Color.Transparent
                    .FlatStyle = Windows.Forms.FlatStyle.Standard
                End With

                With .btnOptCassVideo
                    .BackColor = Color.Transparent
                    .FlatStyle = Windows.Forms.FlatStyle.Standard
                End With

                ' The three general-page check boxes are reset to unchecked on every close.
                .checkOptGenEscape.Checked = False
                .checkOptGenEscapePrompt.Checked = False
                .checkOptGenOpenState.Checked = False
            End With

            'Remove references of declared variables
            l_daMissCatNum = Nothing
            l_cbMissCatNum = Nothing
            ' Unlike the two fields above, the table is kept and only its rows are cleared; if it
            ' were Nothing, the call would throw, and the Catch block would show that error.
            l_dtMissCatNum.Clear()
        Catch ex As Exception
            MessageBox.Show("Error: " & ex.Message, "Tools Close Error", MessageBoxButtons.OK, _
            MessageBoxIcon.Error)
            Return
        End Try
    End Sub
#End Region

End Class
