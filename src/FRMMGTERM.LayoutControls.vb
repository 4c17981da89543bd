' Declares this form's combo box, label and two buttons as public fields.
Option Strict Off
Option Explicit On

Partial Public Class FRMMGTERM
    Inherits FRM__CHIL


    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events.
    ''' </summary>
    Public WithEvents cbImpostaFile As NTSComboBox
    Public WithEvents lbImpostaFile As NTSLabel
    Public WithEvents cmdAggiorna As NTSButton
    Public WithEvents cmdOk As NTSButton
End Class
