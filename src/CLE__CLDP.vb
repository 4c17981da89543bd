' Parameters that the calling program hands to a child form, and that the child hands back.
Public Class CLE__CLDP
    Public strNomProg As String = ""
End Class
