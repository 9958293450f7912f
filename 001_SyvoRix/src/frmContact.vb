Public Class frmContact
    ''' <summary>
    ''' Position of the first "@" in the email box, as returned by InStr (1-based, 0 when absent);
    ''' each of the three TextChanged handlers recomputes it before using it.
    ''' </summary>
    Private intEmail As Integer = 0

    Public Sub New()

        InitializeComponent()
        ' The Click handler below has no Handles clause, so without this line the Send button
        ' would do nothing.
        AddHandler btnContactSend.Click, AddressOf btnContactSend_Click

    End Sub

#Region "Form actions"

    Private Sub btnContactSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Sends the message, subject and address of this form to support.
        modSendMail.SendMail()

    End Sub

    Private Sub btnContactCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactCancel.Click

        Me.Close()

    End Sub

    Private Sub frmContact_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Clearing these fields raises their TextChanged handlers, which turn Send back off.
        With Me

            .cbContactSubject.Text = ""
            .txtContactMessage.Text = ""

        End With

    End Sub

#End Region

#Region "Error control"

    Private Sub cbContactSubject_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbContactSubject.TextChanged

        ' For example, "a@b" gives 2 and "ab" or "" gives 0; only the presence of "@" is checked,
        ' not the address format.
        intEmail = InStr(1, txtContactEmailAdr.Text, "@")

        ' Send is enabled only when message and subject are non-empty and an "@" exists; the same
        ' rule is repeated in all three handlers, so a change must be made in each.
        If txtContactMessage.Text <> "" And cbContactSubject.Text <> "" And intEmail <> 0 Then
            btnContactSend.Enabled = True
        Else
            btnContactSend.Enabled = False
        End If

    End Sub

    Private Sub txtContactMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContactMessage.TextChanged

        intEmail = InStr(1, txtContactEmailAdr.Text, "@")

        If txtContactMessage.Text <> "" And cbContactSubject.Text <> "" And intEmail <> 0 Then
            btnContactSend.Enabled = True
        Else
            btnContactSend.Enabled = False
        End If

    End Sub

    Private Sub txtContactEmailAdr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContactEmailAdr.TextChanged

        intEmail = InStr(1, txtContactEmailAdr.Text, "@")

        If txtContactMessage.Text <> "" And cbContactSubject.Text <> "" And intEmail <> 0 Then
            btnContactSend.Enabled = True
        Else
            btnContactSend.Enabled = False
        End If

    End Sub

#End Region

    Private Sub frmContact_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtContactSendName.Text = Environment.UserName
        ' If this changes the email text, its TextChanged handler runs and, with the message still
        ' empty, disables Send.
        txtContactEmailAdr.Text = My.Settings.UserEmailAd
        cbContactSubject.SelectedIndex = -1

    End Sub

End Class
