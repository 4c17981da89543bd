' Caption or read-only value of the child forms.
Public Class NTSLabel
    Inherits System.Windows.Forms.Label

    ''' <summary>
    ''' Label that holds NTSDbField and shows the Tooltip text through a ToolTip made on demand.
    ''' </summary>
    Public NTSDbField As String = ""
    Private strTooltip As String = ""
    Private oTip As ToolTip

    Public Property Tooltip As String
        Get
            Return strTooltip
        End Get
        Set(ByVal value As String)
            strTooltip = value
            ' Clearing a tooltip that was never set creates no ToolTip.
            If value = "" AndAlso oTip Is Nothing Then Return
            If oTip Is Nothing Then oTip = New ToolTip
            oTip.SetToolTip(Me, value)
        End Set
    End Property
End Class
