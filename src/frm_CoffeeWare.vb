''' <summary>
''' Describes the CoffeeWare donation and lets the user choose an amount.
''' </summary>
Public Class frm_CoffeeWare

    ''' <summary>
    ''' Shows the bank details with the amount chosen in lbx_Donate_List.
    ''' </summary>
    Private Sub btn_Display_Bank_Click(sender As Object, e As EventArgs) Handles btn_Display_Bank.Click
        If lbx_Donate_List.SelectedIndex < 0 Then
            MessageBox.Show(If(cls_Language.Disp_Language = "JA", "寄付金額をお選びください", "Choose an amount."), Me.Text)
            Exit Sub
        End If
        frm_BankInfo.lbl_Donate_Fee.Text = lbx_Donate_List.SelectedItem.ToString.Trim
        frm_BankInfo.ShowDialog(Me)
    End Sub

End Class
