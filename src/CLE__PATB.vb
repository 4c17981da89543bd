' Parameters of a zoom or of a child opened as a zoom: what the caller hands in and what the
' zoom hands back.
Public Class CLE__PATB
    Public strTipo As String = ""
    Public strTipoArticolo As String = ""
    Public bVisGriglia As Boolean
    Public strDescr As String = ""
    Public strAlfpar As String = ""
    Public nTipologia As Integer
    Public lContoCF As Integer
    Public nAnno As Integer
    Public nEscomp As Integer
    Public nValuta As Integer
    Public strOut As String = ""
    Public oParam As Object
End Class
