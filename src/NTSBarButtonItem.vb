Imports System.IO

' Toolbar button; GlyphPath loads its image from a file, when the file is there.
Public Class NTSBarButtonItem
    Inherits DevExpress.XtraBars.BarButtonItem

    Private strGlyphPath As String = ""

    Public Property GlyphPath As String
        Get
            Return strGlyphPath
        End Get
        Set(ByVal value As String)
            ' The paths are written with "\": on other systems they take the system's separator.
            strGlyphPath = value.Replace("\"c, Path.DirectorySeparatorChar)
            If File.Exists(strGlyphPath) Then Glyph = Image.FromFile(strGlyphPath)
        End Set
    End Property
End Class
