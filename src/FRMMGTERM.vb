' Declares part of a form derived from FRM__CHIL, with two public object references and three
' event-bound controls.
Partial Public Class FRMMGTERM
    Inherits SytaVan.FRM__CHIL

    Public oCallParams As SytaVan.CLE__CLDP
    Public oCleDocu As SytaVan.CLEMGDOCU

    ''' <summary>
    ''' WithEvents lets methods in this class handle these controls' events through Handles clauses.
    ''' </summary>
    Public WithEvents cmdAnnulla As SytaVan.NTSButton
    Public WithEvents ckExecute As SytaVan.NTSCheckBox
    Public WithEvents lbCommand As SytaVan.NTSLabel

    Private components As System.ComponentModel.IContainer
End Class
