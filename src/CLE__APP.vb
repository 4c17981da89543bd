Imports System.IO

' The application the child forms run in: the current company, its folders, the texts and the
' message boxes. The boxes are Overridable, so a caller can answer them without a window.
Public Class CLE__APP

    Public Ditta As String = ""
    Public ServerDir As String = ""
    Public NetDir As String = ""
    Public CmbDir As String = ""
    Public AscDir As String = ""
    Public InfoError As String = ""
    Public ErrorLogFile As String = ""
    ' Folder of the toolbar images, and the display formats of quantities, unit prices and discounts.
    Public ChildImageDir As String = ""
    Public FormatQta As String = "#,##0.000"
    Public FormatPrzUn As String = "#,##0.00###"
    Public FormatSconti As String = "0.00"

    Public Sub New(ByVal strDitta As String, ByVal strBaseDir As String)
        Ditta = strDitta
        ServerDir = strBaseDir
        NetDir = strBaseDir
        CmbDir = strBaseDir
        AscDir = strBaseDir
        InfoError = "SytaVan"
        ErrorLogFile = Path.Combine(strBaseDir, "SytaVan.log")
        ChildImageDir = Path.Combine(strBaseDir, "Images")
    End Sub

    ' The texts are in Italian already: the parts between "|" are values, kept as they are.
    Public Overridable Function Tr(ByVal frm As Object, ByVal lId As Long, ByVal strText As String) As String
        Return strText.Replace("|", "")
    End Function

    Public Overridable Sub MsgBoxErr(ByVal strMsg As String)
        MessageBox.Show(strMsg, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Public Overridable Sub MsgBoxInfo(ByVal strMsg As String)
        MessageBox.Show(strMsg, "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Public Overridable Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
        Return MessageBox.Show(strMsg, "Domanda", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
    End Function

    Public Overridable Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
        Return MessageBox.Show(strMsg, "Domanda", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
    End Function

    Public Overridable Function MsgBoxInfoYesNoCancel(ByVal strMsg As String) As DialogResult
        Return MessageBox.Show(strMsg, "Domanda", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
    End Function

    ' Gives back what was typed, or "" when the box is cancelled.
    Public Overridable Function InputBoxNew(ByVal strPrompt As String, ByVal strDefault As String) As String
        Return InputBox(strPrompt, "SytaVan", strDefault)
    End Function

    ' The same box, for a value of a kind (strTipo "N": a number) that the caller checks itself.
    Public Overridable Function InputBoxNew(ByVal strPrompt As String, ByVal strDefault As String, ByVal strTipo As String, ByVal bPar As Boolean) As String
        Return InputBoxNew(strPrompt, strDefault)
    End Function

    ' Shows a zoom's list window; OK when a row was chosen.
    Public Overridable Function ShowZoom(ByVal frmZoom As NTSZOOM) As DialogResult
        Return frmZoom.ShowDialog()
    End Function

    ' Shows a file dialog; a cancelled dialog gives back its file name empty.
    Public Overridable Function ShowFileDialog(ByVal dlg As FileDialog) As DialogResult
        Return dlg.ShowDialog()
    End Function

End Class
