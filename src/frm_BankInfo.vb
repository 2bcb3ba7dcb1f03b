''' <summary>
''' Shows the chosen donation and the bank details, and sends the donor's address for thanks.
''' </summary>
Public Class frm_BankInfo

    ''' <summary>
    ''' Sends the name, the address, the comment and the chosen amount to the author, through the
    ''' same sending code as frm_SendMail.
    ''' </summary>
    Private Sub btn_Submit_Click(sender As Object, e As EventArgs) Handles btn_Submit.Click

        Dim JA As Boolean = (cls_Language.Disp_Language = "JA")

        If txt_Name.Text.Trim = "" OrElse txt_Address.Text.Trim = "" Then
            MessageBox.Show(If(JA, "お名前とメールアドレスを入力してください。", "Please enter your name and e-mail address."), Me.Text)
            Exit Sub
        End If

        Dim Sent As Boolean = frm_SendMail.fnc_Send_Mail("CoffeeWare from " & txt_Name.Text.Trim,
                                                         "Name: " & txt_Name.Text.Trim & vbCrLf &
                                                         "E-mail: " & txt_Address.Text.Trim & vbCrLf &
                                                         "Donation: " & lbl_Donate_Fee.Text & vbCrLf & vbCrLf &
                                                         txt_Comment.Text, txt_Address.Text.Trim)
        If Sent Then
            MessageBox.Show(If(JA, "送信しました。ありがとうございました。", "Sent. Thank you."), Me.Text)
            Me.Close()
        Else
            MessageBox.Show(If(JA, "メールを送信できませんでした。メールサーバーに接続できません。", "The mail could not be sent: the mail server cannot be reached."), Me.Text)
        End If

    End Sub

End Class
