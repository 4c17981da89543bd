' Frame around a group of fields.
Public Class NTSGroupBox
    Inherits DevExpress.XtraEditors.GroupControl
End Class
