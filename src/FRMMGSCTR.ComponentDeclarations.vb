Partial Public Class FRMMGSCTR
    Inherits FRM__CHIL

#Region "Dichiarazione Componenti"
#End Region
End Class
