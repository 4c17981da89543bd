Imports System.IO
Imports SytaVan

' The forms share one message loop: the test classes run one after the other.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The program as the tests run it: a new database, the menu, and an application whose
' message boxes, input boxes and file dialogs are answered by the test.
Public Class TestApp
    Inherits CLE__APP

    Public ReadOnly Errori As New List(Of String)
    Public ReadOnly Info As New List(Of String)
    Public ReadOnly Risposte As New Queue(Of DialogResult)
    Public ReadOnly Input As New Queue(Of String)
    Public ReadOnly FileScelti As New Queue(Of String)
    ' Codes to choose in the zooms, by the first column of the list.
    Public ReadOnly Zoom As New Queue(Of String)

    Public Sub New(ByVal strDir As String)
        MyBase.New("01", strDir)
    End Sub

    ' With Modali an error box is modal, as on the screen: it holds the focus until it is closed
    ' (with OK, 300 ms later).
    Public Modali As Boolean

    Public Overrides Sub MsgBoxErr(ByVal strMsg As String)
        Errori.Add(strMsg)
        If Not Modali Then Return
        Using frm As New Form, tmr As New Timer With {.Interval = 300}
            AddHandler tmr.Tick, Sub() frm.Close()
            AddHandler frm.Shown, Sub() tmr.Start()
            frm.ShowDialog()
        End Using
    End Sub

    Public Overrides Sub MsgBoxInfo(ByVal strMsg As String)
        Info.Add(strMsg)
    End Sub

    Public Overrides Function MsgBoxInfoYesNo_DefYes(ByVal strMsg As String) As DialogResult
        Info.Add(strMsg)
        Return If(Risposte.Count > 0, Risposte.Dequeue, DialogResult.Yes)
    End Function

    Public Overrides Function MsgBoxInfoYesNo_DefNo(ByVal strMsg As String) As DialogResult
        Info.Add(strMsg)
        Return If(Risposte.Count > 0, Risposte.Dequeue, DialogResult.No)
    End Function

    Public Overrides Function InputBoxNew(ByVal strPrompt As String, ByVal strDefault As String) As String
        Return If(Input.Count > 0, Input.Dequeue, "")
    End Function

    Public Overrides Function ShowZoom(ByVal frmZoom As NTSZOOM) As DialogResult
        If Zoom.Count = 0 Then Return DialogResult.Cancel
        Dim strCod As String = Zoom.Dequeue
        For i As Integer = 0 To frmZoom.dttZoom.DefaultView.Count - 1
            If NTSCStr(frmZoom.dttZoom.DefaultView(i)(0)).Trim = strCod Then
                frmZoom.Scegli(i)
                Return DialogResult.OK
            End If
        Next
        Return DialogResult.Cancel
    End Function

    Public Overrides Function ShowFileDialog(ByVal dlg As FileDialog) As DialogResult
        If FileScelti.Count = 0 Then Return DialogResult.Cancel
        dlg.FileName = FileScelti.Dequeue
        Return DialogResult.OK
    End Function
End Class

Public Class Ambiente
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath, "sytavan-" & Guid.NewGuid.ToString("N"))
    Public ReadOnly App As TestApp
    Public ReadOnly Menu As CLE__MENU

    Public Sub New()
        Directory.CreateDirectory(Dir)
        App = New TestApp(Dir)
        Menu = New CLE__MENU(App, Path.Combine(Dir, "test.db"))
    End Sub

    ' Opens the child as the menu does, without waiting for it to close.
    Public Function Apri(Of T As Form)(ByVal oParam As CLE__CLDP) As T
        Assert.True(Menu.RunChild("SytaVan", GetType(T).Name, "", "01", "", "", oParam, "", False, False))
        Dim frm As T = Application.OpenForms.OfType(Of T).Last
        Attendi()
        Return frm
    End Function

    Public Shared Sub Attendi()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    ' Acts on the first window T that shows up (a modal child).
    Public Shared Sub AllaFinestra(Of T As Form)(ByVal azione As Action(Of T))
        Dim h As EventHandler = Nothing
        h = Sub(s, e)
                Dim frm As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                If frm Is Nothing OrElse Not frm.Visible Then Return
                RemoveHandler Application.Idle, h
                azione(frm)
            End Sub
        AddHandler Application.Idle, h
    End Sub

    Public Function Sql(ByVal strSQL As String, ByVal ParamArray p As Object()) As DataTable
        Return OpenRecordset(Menu.oCleComm, strSQL, p)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
            frm.Dispose()
        Next
        Menu.oCleComm.Close()
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub
End Class
