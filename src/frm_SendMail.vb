''' <summary>
''' Sends the user's question or suggestion to the author by mail.
''' </summary>
Public Class frm_SendMail

    Private Sub btn_Submit_Click(sender As Object, e As EventArgs) Handles btn_Submit.Click

        Dim JA As Boolean = (cls_Language.Disp_Language = "JA")

        If txt_UserName.Text.Trim = "" OrElse txt_Address_1.Text.Trim = "" OrElse
           txt_Confirm.Text.Trim = "" OrElse txt_Memo.Text.Trim = "" Then
            MessageBox.Show(If(JA, "未入力の項目があります。", "Please fill in every field."), Me.Text)
            Exit Sub
        End If

        If txt_Address_1.Text.Trim <> txt_Confirm.Text.Trim Then
            MessageBox.Show(If(JA, "メールアドレスと確認（再入力）が一致しません。", "The e-mail address and its confirmation differ."), Me.Text)
            Exit Sub
        End If

        lbl_Msg_Wait.Visible = True
        Me.Refresh()
        Dim Sent As Boolean = fnc_Send_Mail("Question from " & txt_UserName.Text.Trim,
                                            "Name: " & txt_UserName.Text.Trim & vbCrLf &
                                            "E-mail: " & txt_Address_1.Text.Trim & vbCrLf & vbCrLf &
                                            txt_Memo.Text, txt_Address_1.Text.Trim)
        lbl_Msg_Wait.Visible = False

        If Sent Then
            MessageBox.Show(If(JA, "送信しました。ありがとうございました。", "Your message has been sent. Thank you."), Me.Text)
            txt_Memo.Clear()
            Me.Close()
        Else
            ' What was typed stays, so that it can be sent again later.
            MessageBox.Show(If(JA, "メールを送信できませんでした。メールサーバーに接続できません。", "The mail could not be sent: the mail server cannot be reached."), Me.Text)
        End If

    End Sub

    ''' <summary>
    ''' Sends one mail to the author: the SMTP server and the author's address are the program's
    ''' config's (system.net/mailSettings/smtp); replies go to the user's address. Returns False when
    ''' the mail could not be sent.
    ''' </summary>
    Public Function fnc_Send_Mail(subject As String, body As String, replyTo As String) As Boolean
        Dim Author As String = CType(System.Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), System.Net.Configuration.SmtpSection).From
        Try
            Using Mail As New System.Net.Mail.MailMessage(Author, Author, subject, body), Client As New System.Net.Mail.SmtpClient()
                Mail.ReplyToList.Add(replyTo)
                Mail.BodyEncoding = System.Text.Encoding.UTF8
                Mail.SubjectEncoding = System.Text.Encoding.UTF8
                Client.Send(Mail)
            End Using
            Return True
        Catch ex As Exception
            Debug.WriteLine("fnc_Send_Mail: " & ex.Message)
            Return False
        End Try
    End Function

End Class
