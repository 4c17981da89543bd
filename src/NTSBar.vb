' Toolbar of a child form.
Public Class NTSBar
    Inherits DevExpress.XtraBars.Bar

    ' Each button's tooltip tells its command and its shortcut key.
    Public Overridable Sub NTSSetToolTip()
        For Each l As DevExpress.XtraBars.LinkPersistInfo In LinksPersistInfo
            Dim it As DevExpress.XtraBars.BarItem = l.Item
            it.Button.ToolTipText = it.Caption & If(it.ItemShortcut Is Nothing, "", " (" & it.ItemShortcut.Key.ToString & ")")
        Next
    End Sub
End Class
