Imports System.ComponentModel

' Number box: it shows its value with NTSFormat and keeps it between the bounds NTSSetParam
' gives; a value out of the bounds is refused and the previous one comes back.
Public Class NTSTextBoxNum
    Inherits DevExpress.XtraEditors.TextEdit

    Public oMenu As CLE__MENU
    Public NTSDbField As String = ""
    Public NTSFormat As String = "0"
    Public NTSForzaVisZoom As Boolean
    Public NTSOldValue As String = ""
    Protected strDescr As String = ""
    ' Lookup table of the field's zoom (F5), 0 for none; a phase box lists the phases of the
    ' article in ArtiPerFase.
    Public NTSTabe As Integer
    Public ArtiPerFase As Control
    ' A destination box lists the destinations of the account in CliePerDestdiv.
    Public CliePerDestdiv As Control
    Protected dMin As Decimal = Decimal.MinValue
    Protected dMax As Decimal = Decimal.MaxValue

    Public Overridable Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, Optional ByVal nInteri As Integer = 0, Optional ByVal dMinimo As Decimal = Decimal.MinValue, Optional ByVal dMassimo As Decimal = Decimal.MaxValue)
        oMenu = Menu
        strDescr = strCaption
        NTSFormat = strFormat
        dMin = dMinimo
        dMax = dMassimo
    End Sub

    Public Overridable Sub NTSSetParamTabe(ByVal Menu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer, Optional ByVal bZoomSoloCodici As Boolean = False)
        NTSSetParam(Menu, strCaption, "0")
        NTSTabe = nTabe
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F5 AndAlso NTSTabe <> 0 AndAlso TypeOf FindForm() Is FRM__CHIL Then CType(FindForm(), FRM__CHIL).NTSCallStandardZoom()
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        NTSOldValue = Text
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
        Dim dVal As Decimal = NTSCDec(Text)
        If dVal < dMin OrElse dVal > dMax Then
            If oMenu IsNot Nothing Then oMenu.App.MsgBoxErr(strDescr & ": il valore deve essere compreso tra " & dMin.ToString(NTSFormat) & " e " & dMax.ToString(NTSFormat))
            Text = NTSOldValue
        Else
            Text = dVal.ToString(NTSFormat)
        End If
        MyBase.OnValidating(e)
    End Sub
End Class
