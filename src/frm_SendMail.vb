''' <summary>
''' Sends the user's question or suggestion to the author by mail.
''' </summary>
Public Class frm_SendMail

End Class
