' Tabbed pages of a child form.
Public Class NTSTabControl
    Inherits DevExpress.XtraTab.XtraTabControl
End Class
