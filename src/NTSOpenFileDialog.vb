' File picker of the child forms; shown through the application of oMenu.
Public Class NTSOpenFileDialog
    ''' <summary>
    ''' Wraps one OpenFileDialog, passing each property straight through to it, and shows it through
    ''' oMenu.App.ShowFileDialog rather than the dialog's own ShowDialog. The same dialog object
    ''' lasts across showings, so Filter, Title and the last accepted FileName carry over to the
    ''' next one.
    ''' </summary>
    Private ReadOnly oDlg As New OpenFileDialog
    ''' <summary>
    ''' ShowDialog uses oMenu with no check for Nothing, so it must be set before the dialog is
    ''' shown.
    ''' </summary>
    Public oMenu As CLE__MENU

    Public Property Multiselect As Boolean
        Get
            Return oDlg.Multiselect
        End Get
        Set(ByVal value As Boolean)
            oDlg.Multiselect = value
        End Set
    End Property

    Public Property ShowHelp As Boolean
        Get
            Return oDlg.ShowHelp
        End Get
        Set(ByVal value As Boolean)
            oDlg.ShowHelp = value
        End Set
    End Property

    Public Property Title As String
        Get
            Return oDlg.Title
        End Get
        Set(ByVal value As String)
            oDlg.Title = value
        End Set
    End Property

    Public Property DefaultExt As String
        Get
            Return oDlg.DefaultExt
        End Get
        Set(ByVal value As String)
            oDlg.DefaultExt = value
        End Set
    End Property

    Public Property Filter As String
        Get
            Return oDlg.Filter
        End Get
        Set(ByVal value As String)
            oDlg.Filter = value
        End Set
    End Property

    Public Property InitialDirectory As String
        Get
            Return oDlg.InitialDirectory
        End Get
        Set(ByVal value As String)
            oDlg.InitialDirectory = value
        End Set
    End Property

    Public Property FileName As String
        Get
            Return oDlg.FileName
        End Get
        Set(ByVal value As String)
            oDlg.FileName = value
        End Set
    End Property

    Public Function ShowDialog() As DialogResult
        Dim res As DialogResult = oMenu.App.ShowFileDialog(oDlg)
        ' With any result but OK, FileName is cleared, so after Cancel a caller reads FileName as
        ' empty.
        If res <> DialogResult.OK Then oDlg.FileName = ""
        Return res
    End Function
End Class
