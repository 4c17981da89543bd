' Grid of the child forms; its MainView is an NTSGridView.
Public Class NTSGrid
    Inherits DevExpress.XtraGrid.GridControl
End Class
