''' <summary>
''' Checks the donation path: frm_CoffeeWare will not go on until an amount is chosen, and it passes
''' the chosen list item to frm_BankInfo. frm_BankInfo's Submit then sends the donor's details
''' through frm_SendMail.fnc_Send_Mail.
''' </summary>
Public Class CoffeeWareTests

    <Fact>
    Public Sub The_chosen_amount_is_the_amount_shown()
        OpenMain("ja-JP")
        Run(Sub() Forms.frm_CoffeeWare.Show())
        ' With nothing selected, btn_Display_Bank_Click shows only the Japanese prompt and returns
        ' before frm_BankInfo is touched.
        Assert.Equal({"寄付金額をお選びください"}, Answering(DialogResult.OK, Sub() Forms.frm_CoffeeWare.btn_Display_Bank.PerformClick()))
        Answering(DialogResult.OK, Sub()
                                       ' Index 2 is the third list item; its trimmed text becomes
                                       ' lbl_Donate_Fee's caption before frm_BankInfo is shown as
                                       ' a dialog.
                                       Forms.frm_CoffeeWare.lbx_Donate_List.SelectedIndex = 2
                                       Forms.frm_CoffeeWare.btn_Display_Bank.PerformClick()
                                   End Sub)
        Run(Sub() Assert.Equal("1,500円  -  コーヒーとケーキ", Forms.frm_BankInfo.lbl_Donate_Fee.Text))
    End Sub

    <Fact>
    Public Sub Submit_sends_the_donor_to_the_author_and_refuses_an_empty_name()
        OpenMain("en-US")
        Dim Mail As String = Nothing
        Dim Submit = Sub(name As String)
                         With Forms.frm_BankInfo
                             .Show()
                             .lbl_Donate_Fee.Text = "$10.0  USD:  two cups of coffee"
                             .txt_Name.Text = name
                             .txt_Address.Text = "jane@example.com"
                             .txt_Comment.Text = "Thanks for the tool."
                             .btn_Submit.PerformClick()
                         End With
                     End Sub
        ' An empty name fails the first check in btn_Submit_Click, so fnc_Send_Mail is never
        ' reached and nothing is sent.
        Assert.Equal({"Please enter your name and e-mail address."}, SendMailTests.Sending(Sub() Submit(""), Mail))
        Assert.Equal("", Mail)
        Assert.Equal({"Sent. Thank you."}, SendMailTests.Sending(Sub() Submit("Jane Roe"), Mail))
        Assert.Contains("Reply-To: jane@example.com", Mail)
        Assert.Contains("Name: Jane Roe", Mail)
        Assert.Contains("Donation: $10.0  USD:  two cups of coffee", Mail)
        Assert.Contains("Thanks for the tool.", Mail)
    End Sub

End Class
