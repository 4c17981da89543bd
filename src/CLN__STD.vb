Imports System.IO
Imports Mono.Data.Sqlite

' Standard functions shared by the forms and the entities.
Public Module CLN__STD

    '*-----------------------------------------
    '* Conversions: Nothing, DBNull and empty text give the neutral value
    '*-----------------------------------------
    Private Function ValoreDi(ByVal obj As Object) As Object
        ' A control stands for the value it shows.
        If TypeOf obj Is Control Then Return CType(obj, Control).Text
        Return obj
    End Function

    Public Function NTSCStr(ByVal obj As Object) As String
        obj = ValoreDi(obj)
        If obj Is Nothing OrElse IsDBNull(obj) Then Return ""
        Return CStr(obj)
    End Function

    Public Function NTSCDec(ByVal obj As Object) As Decimal
        obj = ValoreDi(obj)
        If obj Is Nothing OrElse IsDBNull(obj) Then Return 0
        If TypeOf obj Is Boolean Then Return If(CBool(obj), -1, 0)
        Dim strVal As String = CStr(obj).Trim
        If strVal = "" Then Return 0
        Dim dRet As Decimal
        If Decimal.TryParse(strVal, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, dRet) Then Return dRet
        If Decimal.TryParse(strVal, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, dRet) Then Return dRet
        Return 0
    End Function

    Public Function NTSCInt(ByVal obj As Object) As Integer
        Return CInt(Math.Truncate(NTSCDec(obj)))
    End Function

    ' Rounds to nDec decimals, halves away from zero.
    Public Function ArrDbl(ByVal dNum As Double, ByVal nDec As Integer) As Double
        Return Math.Round(dNum, nDec, MidpointRounding.AwayFromZero)
    End Function

    ' Text as a quoted literal of an SQL (or DataTable) condition.
    Public Function CStrSQL(ByVal obj As Object) As String
        Return "'" & NTSCStr(obj).Replace("'", "''") & "'"
    End Function

    ' Greatest length of the series of a document or order, and of an article code.
    Public Const SerieMaxLen As Integer = 3
    Public Const CodartMaxLen As Integer = 50

    ' Starts a program with its arguments, without waiting for it.
    Public Sub NTSProcessStart(ByVal strProgramma As String, Optional ByVal strArgomenti As String = "")
        Process.Start(strProgramma, strArgomenti)
    End Sub

    '*-----------------------------------------
    '* Errors: shown through the form's application and written to the log
    '*-----------------------------------------
    Public Function GestError(ByVal ex As Object, ByVal frm As Object, Optional ByVal strMsg As String = "", Optional ByVal strInfoError As String = "", Optional ByVal strLogFile As String = "", Optional ByVal bShow As Boolean = True) As String
        Dim strErr As String = strMsg
        If TypeOf ex Is Exception Then
            strErr = If(strErr = "", "", strErr & vbCrLf) & CType(ex, Exception).Message
        ElseIf TypeOf ex Is ErrObject Then
            strErr = If(strErr = "", "", strErr & vbCrLf) & CType(ex, ErrObject).Description
        End If
        Try
            If strLogFile <> "" Then
                File.AppendAllText(strLogFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strInfoError & " " & If(frm Is Nothing, "", frm.GetType.Name) & ": " & ex.ToString & vbCrLf)
            End If
        Catch
        End Try
        If bShow Then
            If TypeOf frm Is FRM__CHIL AndAlso CType(frm, FRM__CHIL).oApp IsNot Nothing Then
                CType(frm, FRM__CHIL).oApp.MsgBoxErr(strErr)
            Else
                MessageBox.Show(strErr, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        Return strErr
    End Function

    '*-----------------------------------------
    '* Entities: created by name from this program
    '*-----------------------------------------
    Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strNomeBn As String, ByVal strNomeEntity As String, ByRef oEntity As Object, ByRef strErr As String, Optional ByVal bRemoting As Boolean = False, Optional ByVal strRemoteServer As String = "", Optional ByVal strRemotePort As String = "") As Boolean
        ' The business entity "BEXXXXXX" is the class CLEXXXXXX of this program.
        Dim tp As Type = GetType(CLN__STD).Assembly.GetType("SytaVan.CL" & Mid(strNomeEntity, 2), False, True)
        If tp Is Nothing Then
            strErr = strNomeEntity
            Return False
        End If
        oEntity = Activator.CreateInstance(tp)
        Return True
    End Function

    '*-----------------------------------------
    '* Database: queries take their values as parameters (@p0, @p1, ...)
    '*-----------------------------------------
    Private Function NuovoComando(ByVal oConn As SqliteConnection, ByVal strSQL As String, ByVal params As Object()) As SqliteCommand
        Dim cmd As New SqliteCommand(strSQL, oConn)
        For i As Integer = 0 To params.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(params(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Public Function OpenRecordset(ByVal oConn As SqliteConnection, ByVal strSQL As String, ByVal ParamArray params As Object()) As DataTable
        Dim dtt As New DataTable
        Using cmd As SqliteCommand = NuovoComando(oConn, strSQL, params)
            Using rd As SqliteDataReader = cmd.ExecuteReader
                dtt.Load(rd)
            End Using
        End Using
        ' Loaded tables are editable like any other.
        For Each dc As DataColumn In dtt.Columns
            dc.ReadOnly = False
            dc.AllowDBNull = True
            dc.MaxLength = -1
        Next
        Return dtt
    End Function

    Public Function Execute(ByVal oConn As SqliteConnection, ByVal strSQL As String, ByVal ParamArray params As Object()) As Integer
        Using cmd As SqliteCommand = NuovoComando(oConn, strSQL, params)
            Return cmd.ExecuteNonQuery
        End Using
    End Function

    '*-----------------------------------------
    '* Form setup bracket: layout is suspended while the controls are set up
    '*-----------------------------------------
    Public Sub InitControlsBeginEndInit(ByVal ctl As Control, ByVal bEnd As Boolean)
        If bEnd Then
            ctl.ResumeLayout(True)
        Else
            ctl.SuspendLayout()
        End If
    End Sub

End Module
