' Parameters that the calling program hands to a child form, and that the child hands back.
Public Class CLE__CLDP
    Public strNomProg As String = ""
    Public ctlPar1 As DataTable
    Public ctlPar2 As DataTable
    Public dPar1 As Decimal
    Public dPar2 As Decimal
    Public dPar3 As Decimal
    Public bPar1 As Boolean
    Public bPar5 As Boolean
End Class
