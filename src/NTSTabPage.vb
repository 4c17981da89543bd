' One page of an NTSTabControl; Enable turns its fields on and off.
Public Class NTSTabPage
    Inherits DevExpress.XtraTab.XtraTabPage

    Public Property Enable As Boolean
        Get
            Return Enabled
        End Get
        Set(ByVal value As Boolean)
            Enabled = value
        End Set
    End Property
End Class
