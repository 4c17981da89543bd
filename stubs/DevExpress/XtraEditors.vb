' Stand-in for the DevExpress WinForms suite (commercial; no registry here serves it).
' DevExpress.XtraEditors: editors built on the matching System.Windows.Forms controls.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace XtraEditors.Controls

    ''' <summary>
    ''' Each editor builds its Properties object with itself as owner, so MaxLength, Caption,
    ''' DropDownRows and TextEditStyle read and write that control directly, and the panels copy
    ''' Appearance.BackColor to themselves only in EndInit.
    ''' </summary>
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)

        Public Overloads Sub AddRange(ByVal buttons As EditorButton())
            MyBase.AddRange(buttons)
        End Sub
    End Class

End Namespace

Namespace XtraEditors.Repository

    ' Settings of an editor; the ones that change the control are passed on to it.
    Public Class RepositoryItem
        Implements ISupportInitialize

        Protected oOwner As Control
        Private nInit As Integer
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject

        Public Sub New(ByVal owner As Control)
            oOwner = owner
        End Sub

        ' While the designer sets the editor up (BeginInit .. EndInit) it raises no change events.
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return nInit > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nInit = Math.Max(0, nInit - 1)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property MaxLength As Integer
            Get
                ' A limit of 0 or less is stored as Integer.MaxValue and read back as that, while
                ' DevExpress keeps 0 and reads it as no limit.
                Return CType(oOwner, TextBoxBase).MaxLength
            End Get
            Set(ByVal value As Integer)
                CType(oOwner, TextBoxBase).MaxLength = If(value <= 0, Integer.MaxValue, value)
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property CheckStyle As CheckStyles = CheckStyles.Standard

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property Caption As String
            Get
                Return oOwner.Text
            End Get
            Set(ByVal value As String)
                oOwner.Text = value
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property DropDownRows As Integer
            Get
                Return CType(oOwner, ComboBox).MaxDropDownItems
            End Get
            Set(ByVal value As Integer)
                CType(oOwner, ComboBox).MaxDropDownItems = Math.Max(1, value)
            End Set
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return If(CType(oOwner, ComboBox).DropDownStyle = ComboBoxStyle.DropDownList, TextEditStyles.DisableTextEditor, TextEditStyles.Standard)
            End Get
            Set(ByVal value As TextEditStyles)
                ' HideTextEditor is stored as DropDownList and read back as DisableTextEditor,
                ' unlike DevExpress, which keeps the value set.
                CType(oOwner, ComboBox).DropDownStyle = If(value = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            End Set
        End Property
    End Class

End Namespace

Namespace XtraEditors

    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As RepositoryItemTextEdit

        Public Sub New()
            Properties = New RepositoryItemTextEdit(Me)
        End Sub

        Public Overridable Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", CStr(value))
            End Set
        End Property
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
    End Class

    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As RepositoryItemCheckEdit

        Public Sub New()
            Properties = New RepositoryItemCheckEdit(Me)
        End Sub

        Public Overridable Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As RepositoryItemComboBox

        Public Sub New()
            Properties = New RepositoryItemComboBox(Me)
        End Sub

        ''' <summary>
        ''' EditValue goes through SelectedValue, which follows the ValueMember of a bound list; the
        ''' DevExpress ComboBoxEdit has no value member and its EditValue is the item itself.
        ''' </summary>
        Public Overridable Property EditValue As Object
            Get
                Return SelectedValue
            End Get
            Set(ByVal value As Object)
                SelectedValue = value
            End Set
        End Property

        ' The text shown for the selected item, as the editor displays it.
        Public Shadows ReadOnly Property SelectedItem As Object
            Get
                ' DevExpress gives the selected item object itself here, not its text.
                If MyBase.SelectedItem Is Nothing Then Return Nothing
                Return GetItemText(MyBase.SelectedItem)
            End Get
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Shadows Property BorderStyle As BorderStyles
            Get
                ' Any style but NoBorder becomes a single line and reads back as Default, while
                ' DevExpress returns the style that was set.
                Return If(MyBase.BorderStyle = Windows.Forms.BorderStyle.None, BorderStyles.NoBorder, BorderStyles.Default)
            End Get
            Set(ByVal value As BorderStyles)
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Appearance.Options.UseBackColor AndAlso Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
        End Sub
    End Class

End Namespace

Namespace XtraTab

    Public Class XtraTabPage
        Inherits TabPage

        Public ReadOnly Property Appearance As New PageAppearance
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
