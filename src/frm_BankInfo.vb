''' <summary>
''' Shows the chosen donation and the bank details, and sends the donor's address for thanks.
''' </summary>
Public Class frm_BankInfo

End Class
