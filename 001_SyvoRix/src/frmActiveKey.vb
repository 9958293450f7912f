''' <summary>
''' Collects a license key typed as five five-character boxes, moving focus to the next box as each
''' one fills, and checks the dash-joined key against a character-class template plus a digit-sum
''' rule. Filling the last box runs ValidateKey, which enables the OK button on success or warns and
''' disables it on failure. OK validates again, then passes the uppercased key to the activation
''' form's default instance, disables two of its buttons, focuses its activate button and closes
''' this form. Cancel only closes.
''' </summary>
Public Class frmActiveKey

    Private Sub txtProdKey1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey1.Enter
        ' Selecting the whole box on entry lets a retyped group replace the old one instead of
        ' being appended to it.
        txtActiveKey1.SelectAll()
    End Sub

    Private Sub txtProdKey1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey1.TextChanged
        ' Focus advances only when the length is exactly five, so pasting longer text leaves focus
        ' in this box.
        If Len(txtActiveKey1.Text) = 5 Then
            txtActiveKey2.Focus()
        End If
    End Sub

    Private Sub txtProdKey2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey2.Enter
        txtActiveKey2.SelectAll()
    End Sub

    Private Sub txtProdKey2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey2.TextChanged
        If Len(txtActiveKey2.Text) = 5 Then
            txtActiveKey3.Focus()
        End If
    End Sub

    Private Sub txtProdKey3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey3.Enter
        txtActiveKey3.SelectAll()
    End Sub

    Private Sub txtProdKey3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey3.TextChanged
        If Len(txtActiveKey3.Text) = 5 Then
            txtActiveKey4.Focus()
        End If
    End Sub

    Private Sub txtProdKey4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey4.Enter
        txtActiveKey4.SelectAll()
    End Sub

    Private Sub txtProdKey4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey4.TextChanged
        If Len(txtActiveKey4.Text) = 5 Then
            txtActiveKey5.Focus()
        End If
    End Sub

    Private Sub txtProdKey5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey5.Enter
        txtActiveKey5.SelectAll()
    End Sub

    Private Sub txtProdKey5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActiveKey5.TextChanged
        If Len(txtActiveKey5.Text) = 5 Then
            ' Box five already holds five characters here, so this passes only when every box
            ' holds exactly five, letting the joined key line up position by position with the
            ' template.
            If Len(txtActiveKey1.Text) = Len(txtActiveKey2.Text) And Len(txtActiveKey2.Text) = Len(txtActiveKey3.Text) And Len(txtActiveKey3.Text) = Len(txtActiveKey4.Text) And Len(txtActiveKey4.Text) = Len(txtActiveKey5.Text) Then
            Else
                Exit Sub
            End If

            Dim sKey As String
            Dim bValidKey As Boolean
            ' The dashes go between groups so they fall on the template's literal dash positions,
            ' which the Case Else branch compares exactly.
            sKey = txtActiveKey1.Text & "-" & txtActiveKey2.Text & "-" & txtActiveKey3.Text & "-" & txtActiveKey4.Text & "-" & txtActiveKey5.Text
            bValidKey = ValidateKey(sKey)
            If bValidKey = True Then
                btnActiveKeyOK.Enabled = True
                Me.ActiveControl = btnActiveKeyOK
            Else
                MsgBox("The license key you entered appears to be incorrect." & vbLf & "Please re-enter the key." & vbLf & "NOTE: The license key is not case sensitive.", vbCritical, "Faulty Key")
                ' Disabling OK here keeps a rejected key from being submitted; OK still validates
                ' again on click because the other boxes can change after it was enabled.
                btnActiveKeyOK.Enabled = False
            End If

        End If
    End Sub

  
    ''' <summary>
    ''' Walks the key and the template together one character at a time and rejects on the first
    ''' mismatch, then requires the digits collected at '%' positions to sum to a multiple of seven.
    ''' </summary>
    Function ValidateKey(ByVal key As String) As Boolean

        ' In the template, '^' needs a letter, '#' needs a digit, '?' allows anything but a space,
        ' '%' allows anything but counts digits toward the sum, and any other character must
        ' appear as is.
        Const GOOD_KEY As String = "?%?#?-%^??^-?^^%^-#%^#%-%?^^?"

        '************************************************************************************************
        ' Declarations
        '************************************************************************************************
        Dim N As Integer
        Dim ThisCharProper As String
        Dim ThisKeyChar As String
        ' Holds only the digits found at '%' positions; no other position adds to the sum.
        Dim lstCharsOkNum As New List(Of Integer)

        '************************************************************************************************
        ' Validate the length of the key
        '************************************************************************************************
        If Len(GOOD_KEY) = Len(key) Then
        Else
            ' Equal lengths guarantee that every template position has a key character to compare.
            Return False
        End If

        '************************************************************************************************
        ' Loop through the key characters
        '************************************************************************************************
        For N = 1 To Len(GOOD_KEY)

            '--------------------------------------------------------------------------------------------
            ' Set this character
            '--------------------------------------------------------------------------------------------
            ThisKeyChar = Mid(key, N, 1)
            ' Mid is 1-based, matching the loop running from 1 to the template length.
            ThisCharProper = Mid(GOOD_KEY, N, 1)

            '--------------------------------------------------------------------------------------------
            ' Select based on required character at this position
            '--------------------------------------------------------------------------------------------
            Select Case ThisCharProper
                Case Is = "^" 'Test for letter
                    ' Lowercasing first lets upper-case letters pass, which is why the error
                    ' message calls the key case-insensitive.
                    ThisKeyChar = LCase(ThisKeyChar)
                    If ThisKeyChar = "a" Or ThisKeyChar = "b" Or ThisKeyChar = "c" Or ThisKeyChar = "d" Or ThisKeyChar = "e" Or ThisKeyChar = "f" Or ThisKeyChar = "g" Or ThisKeyChar = "h" Or ThisKeyChar = "i" Or ThisKeyChar = "j" Or ThisKeyChar = "k" Or ThisKeyChar = "l" Or ThisKeyChar = "m" Or ThisKeyChar = "n" Or ThisKeyChar = "o" Or ThisKeyChar = "p" Or ThisKeyChar = "q" Or ThisKeyChar = "r" Or ThisKeyChar = "s" Or ThisKeyChar = "t" Or ThisKeyChar = "u" Or ThisKeyChar = "v" Or ThisKeyChar = "w" Or ThisKeyChar = "x" Or ThisKeyChar = "y" Or ThisKeyChar = "z" Then
                    Else
                        Return False
                    End If
                Case Is = "%" ' Collect a number in between 0-9 for the total
                    ' A non-digit at a '%' position is not rejected; it is simply left out of the
                    ' sum.
                    If IsNumeric(ThisKeyChar) Then
                        ' The one-character string is converted to its integer value, so "7" adds
                        ' 7.
                        lstCharsOkNum.Add(ThisKeyChar)
                    End If
                Case Is = "#" ' Must be a number in between 0-9, anything else reject
                    ' A '#' position must be a digit, but that digit is not added to the sum.
                    If ThisKeyChar = "1" Or ThisKeyChar = "2" Or ThisKeyChar = "3" Or ThisKeyChar = "4" Or ThisKeyChar = "5" Or ThisKeyChar = "6" Or ThisKeyChar = "7" Or ThisKeyChar = "8" Or ThisKeyChar = "9" Or ThisKeyChar = "0" Then
                    Else
                        Return False
                    End If
                Case Is = "?" 'Test for a space
                    If ThisKeyChar = " " Then
                        Return False
                    End If
                Case Else ' Must be a dash, because every possibility from start to finish has been tested/accounted for.  The dash is the last possibility.
                    ' Lowercasing both sides matters only for letters; a dash must match exactly.
                    If LCase(ThisKeyChar) = LCase(ThisCharProper) Then
                    Else
                        Return False
                    End If
            End Select
        Next

        '************************************************************************************************
        ' Variable declaration for the cumulative Numeric Total
        '************************************************************************************************
        Dim x As Integer

        '************************************************************************************************
        ' Initialize the cumulative Numeric Total to zero
        '************************************************************************************************
        x = 0

        '************************************************************************************************
        ' Add the list of numbers we collected from the user's key and add them into the cumulative total
        '************************************************************************************************
        For Each number As Integer In lstCharsOkNum
            ' For example, digits 3 and 4 at '%' positions give x = 7.
            x = x + number
        Next

        '************************************************************************************************
        ' If the cumulative Numeric Total is divisible by seven then we have passed the 2nd test
        '************************************************************************************************
        If Int((x / 7)) = (x / 7) Then

        Else
            ' x / 7 is a Double, and Int truncates it, so the two are equal only when x is a
            ' multiple of seven: 7 gives 1 = 1 and passes, while 8 gives 1 against about 1.14 and
            ' fails. If no digits were collected, x is 0 and the key passes.
            Return False
        End If


        Return True

    End Function

    Private Sub btnProdKeyOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActiveKeyOK.Click
        Dim sKey As String
        sKey = txtActiveKey1.Text & "-" & txtActiveKey2.Text & "-" & txtActiveKey3.Text & "-" & txtActiveKey4.Text & "-" & txtActiveKey5.Text
        ' The key is checked again because the boxes may have been edited after OK was enabled.
        If ValidateKey(sKey) = True Then
            With frmActivation
                ' Uppercasing gives a single stored form, since validation ignores letter case.
                .txtActivateKey.Text = sKey.ToUpper
                .btnActivateObtain.Enabled = False
                ' Disabling these buttons leaves activation as the only action offered once a key
                ' has been accepted.
                .btnActivateEnterKey.Enabled = False
                .ActiveControl = .btnActivate
                .btnActivate.Focus()
            End With
            ' The form closes only after a valid key has been handed over; an invalid key leaves
            ' it open with nothing changed.
            Me.Close()
        End If
    End Sub

    Private Sub btnProdKeyCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnActiveKeyCancel.Click
        Me.Close()
    End Sub

    Private Sub frmProdKey_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the cursor in the first box so the key can be typed straight away, with focus
        ' then advancing automatically.
        Me.ActiveControl = txtActiveKey1
    End Sub

End Class
