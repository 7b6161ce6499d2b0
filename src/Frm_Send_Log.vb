''' <summary>
''' Il commento (Rtb_Comm) che l'intestazione Cabrillo riporta mentre il form è visibile.
''' </summary>
Public Class Frm_Send_Log

End Class
