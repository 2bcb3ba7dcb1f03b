''' <summary>
''' Describes the CoffeeWare donation and lets the user choose an amount.
''' </summary>
Public Class frm_CoffeeWare

End Class
