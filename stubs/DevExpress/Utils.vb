' Stand-in for the DevExpress WinForms suite (commercial; no registry here serves it).
' DevExpress.Utils and LookAndFeel: appearance holders and enums that the designer code sets.
Imports System.Drawing.Drawing2D

Namespace Utils

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum WordWrap
        [Default]
        NoWrap
        Wrap
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment = HorzAlignment.Default
        Public Property WordWrap As WordWrap = WordWrap.Default
    End Class

    Public Class AppearanceOptionsEx
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Font As Font
        Public Property Image As Image
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Horizontal
        Public ReadOnly Property Options As New AppearanceOptionsEx
        Public ReadOnly Property TextOptions As New TextOptions
    End Class

    ' Appearance of a tab page header.
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

End Namespace

Namespace LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace
