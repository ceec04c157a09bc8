' A dialog that closes with an OK or Cancel result and can also send an application message by
' mail. Button1 first checks that name and email are filled in, then SendMail builds the message
' from the form fields, sends it and shows the outcome in lblErr.
Imports System.Net.Mail

Public Class about

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SendMail()
        Dim smtp As SmtpClient
        Dim msg As MailMessage
        Dim fromAddress As String = "contact@examplesoft.example"
        Dim toAdress As String = "contact@examplesoft.example"
        Dim SubText As String = "Apply as "

        Dim job As Integer
        job = cbJob.SelectedIndex

        ' The subject carries the selected index number, not the item text: index 2 gives "Apply
        ' as 2", and no selection gives "Apply as -1".
        SubText = SubText & job.ToString

        msg = New MailMessage(fromAddress, toAdress, SubText, "Name: " & txtName.Text & vbNewLine & "Email: " & txtMail.Text & vbNewLine & vbNewLine & txtmsg.Text)
        smtp = New SmtpClient("smtp.1und1.com")
        smtp.DeliveryMethod = SmtpDeliveryMethod.Network
        smtp.Credentials = New System.Net.NetworkCredential("<SMTP_USER>", "<SMTP_PASSWORD>")

        lblErr.Visible = True
        Try
            smtp.Send(msg)

            ' Button1 is disabled only after a successful send, so the form cannot send the same
            ' message again.
            Button1.Enabled = False
            lblErr.Text = "Thanks for your interest"
            lblErr.ForeColor = Color.Green
        Catch ex As Exception

            ' On failure the exception text is shown and Button1 stays enabled, so the user can
            ' retry.
            lblErr.Text = ex.Message
            lblErr.ForeColor = Color.Crimson
        Finally
            ' Disposing in Finally releases the message and client whether or not the send
            ' succeeded.
            msg.Dispose()
            smtp.Dispose()
        End Try

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' SendMail runs only when both fields are non-empty.
        If txtName.Text = "" Or txtMail.Text = "" Then
            lblErr.Visible = True
            lblErr.Text = "Please enter Name and Email"
        Else
            SendMail()
        End If
    End Sub
End Class
