' Command button of the child forms.
Public Class NTSButton
    Inherits System.Windows.Forms.Button

    Public ImageText As String = ""
    Public ImagePath As String = ""
    Public NTSContextMenu As ContextMenu
End Class
