' Panel of the child forms.
Public Class NTSPanel
    Inherits DevExpress.XtraEditors.PanelControl

    Public NTSActiveTrasparency As Boolean
End Class
