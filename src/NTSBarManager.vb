' Bar manager of the child forms' toolbars.
Public Class NTSBarManager
    Inherits DevExpress.XtraBars.BarManager
End Class
