' Stand-in for the commercial UI suite Qios.DevSuite.Components (namespace Qios.DevSuite.Components),
' on which the forms of 007_IxnoVan are built. Each control is the WinForms control it resembles;
' only the members 007 uses are here. Colour schemes, appearance and configuration objects accept
' what the Designer files set and pass it on where WinForms has a matching property.
' The ribbon parts are in Ribbon.vb.
Imports System.Collections.ObjectModel

' ---------------------------------------------------------------- enums and small value types

Public Enum QTristateBool
    Undefined = 0
    [True] = 1
    [False] = 2
End Enum

Public Enum QPartAlignment
    Near = 0
    Far = 1
End Enum

Public Enum QCompositeScrollVisibility
    Never = 0
    Show = 1
End Enum

Public Enum QTabButtonDockStyle
    Top = 0
    Left = 1
End Enum

Public Enum QBaseShapeType
    DockClientArea = 0
End Enum

Public Enum QMetallicAppearanceDirection
    Horizontal = 0
    Vertical = 1
End Enum

Public Class QShape
    Private ReadOnly _grundform As QBaseShapeType
    Public Sub New(ByVal baseShape As QBaseShapeType)
        _grundform = baseShape
    End Sub
End Class

''' <summary>Font settings of a control; empty values keep the control's own font.</summary>
Public Class QFontDefinition
    Private ReadOnly Family As String
    Private ReadOnly Bold, Italic, Underline, Strikeout As Boolean
    Private ReadOnly Size As Single

    Public Sub New(ByVal family As String, ByVal bold As Boolean, ByVal italic As Boolean,
                   ByVal underline As Boolean, ByVal strikeout As Boolean, ByVal size As Single)
        Me.Family = family : Me.Bold = bold : Me.Italic = italic
        Me.Underline = underline : Me.Strikeout = strikeout : Me.Size = size
    End Sub

    Friend Function AufSchrift(ByVal basis As Font) As Font
        Dim stil As FontStyle = FontStyle.Regular
        If Bold Then stil = stil Or FontStyle.Bold
        If Italic Then stil = stil Or FontStyle.Italic
        If Underline Then stil = stil Or FontStyle.Underline
        If Strikeout Then stil = stil Or FontStyle.Strikeout
        Return New Font(If(String.IsNullOrEmpty(Family), basis.FontFamily.Name, Family), If(Size > 0, Size, basis.Size), stil)
    End Function
End Class

' ---------------------------------------------------------------- colour schemes

''' <summary>The theme all colour schemes share.</summary>
Public Class QGlobalColorScheme
    Public Property CurrentTheme As String = ""
    Public Property InheritCurrentThemeFromWindows As Boolean = True
End Class

''' <summary>One colour of a scheme, kept per theme.</summary>
Public Class QColor
    Private ReadOnly _schema As QColorScheme
    Private ReadOnly _name As String
    Private ReadOnly _farben As New Dictionary(Of String, Color)
    Private _zuletzt As Color = Color.Empty

    Friend Sub New(ByVal schema As QColorScheme, ByVal name As String)
        _schema = schema
        _name = name
    End Sub

    ''' <summary>Keeps the colour for the theme and shows it when that theme is in use (or the
    ''' current theme has no colour of its own here).</summary>
    Public Sub SetColor(ByVal theme As String, ByVal color As Color, Optional ByVal fixed As Boolean = False)
        _farben(theme) = color
        _zuletzt = color
        If theme = QColorScheme.Global.CurrentTheme OrElse Not _farben.ContainsKey(QColorScheme.Global.CurrentTheme) Then
            _schema.Anwenden(_name, color)
        End If
    End Sub

    Private ReadOnly Property Current As Color
        Get
            If _farben.ContainsKey(QColorScheme.Global.CurrentTheme) Then Return _farben(QColorScheme.Global.CurrentTheme)
            If _farben.Count > 0 Then Return _zuletzt
            Return _schema.Standard(_name)
        End Get
    End Property

    Public Shared Widening Operator CType(ByVal farbe As QColor) As Color
        Return farbe.Current
    End Operator
End Class

''' <summary>Named colours of a control. The owner says which of them it can show.</summary>
Public Class QColorScheme
    Private Shared ReadOnly _global As New QGlobalColorScheme
    Private ReadOnly _anwenden As Action(Of String, Color)
    Private ReadOnly _standard As Func(Of String, Color)

    Public Sub New(Optional ByVal anwenden As Action(Of String, Color) = Nothing, Optional ByVal standard As Func(Of String, Color) = Nothing)
        _anwenden = anwenden
        _standard = standard
    End Sub

    Public Shared ReadOnly Property [Global] As QGlobalColorScheme
        Get
            Return _global
        End Get
    End Property

    Friend Sub Anwenden(ByVal name As String, ByVal farbe As Color)
        If _anwenden IsNot Nothing Then _anwenden(name, farbe)
    End Sub

    Friend Function Standard(ByVal name As String) As Color
        Return If(_standard Is Nothing, Color.Empty, _standard(name))
    End Function

    Public ReadOnly Property ButtonText As New QColor(Me, "ButtonText")
    Public ReadOnly Property ButtonBorder As New QColor(Me, "ButtonBorder")
    Public ReadOnly Property ButtonBackground1 As New QColor(Me, "ButtonBackground1")
    Public ReadOnly Property ButtonBackground2 As New QColor(Me, "ButtonBackground2")
    Public ReadOnly Property ButtonDisabledBorder As New QColor(Me, "ButtonDisabledBorder")
    Public ReadOnly Property ButtonDisabledBackground1 As New QColor(Me, "ButtonDisabledBackground1")
    Public ReadOnly Property TextColor As New QColor(Me, "TextColor")
    Public ReadOnly Property InputBoxBackground As New QColor(Me, "InputBoxBackground")
    Public ReadOnly Property InputBoxOuterBackground1 As New QColor(Me, "InputBoxOuterBackground1")
    Public ReadOnly Property InputBoxOuterBackground2 As New QColor(Me, "InputBoxOuterBackground2")
    Public ReadOnly Property InputBoxOuterBorder As New QColor(Me, "InputBoxOuterBorder")
    Public ReadOnly Property InputBoxButtonBorder As New QColor(Me, "InputBoxButtonBorder")
    Public ReadOnly Property InputBoxButtonBackground1 As New QColor(Me, "InputBoxButtonBackground1")
    Public ReadOnly Property InputBoxButtonBackground2 As New QColor(Me, "InputBoxButtonBackground2")
    Public ReadOnly Property InputBoxHotButtonBorder As New QColor(Me, "InputBoxHotButtonBorder")
    Public ReadOnly Property InputBoxHotButtonBackground1 As New QColor(Me, "InputBoxHotButtonBackground1")
    Public ReadOnly Property InputBoxHotButtonBackground2 As New QColor(Me, "InputBoxHotButtonBackground2")
    Public ReadOnly Property PanelBackground1 As New QColor(Me, "PanelBackground1")
    Public ReadOnly Property TabControlBorder As New QColor(Me, "TabControlBorder")
    Public ReadOnly Property TabControlBackground1 As New QColor(Me, "TabControlBackground1")
    Public ReadOnly Property TabControlBackground2 As New QColor(Me, "TabControlBackground2")
    Public ReadOnly Property TabPageBackground1 As New QColor(Me, "TabPageBackground1")
    Public ReadOnly Property TabPageBackground2 As New QColor(Me, "TabPageBackground2")
    Public ReadOnly Property CompositeText As New QColor(Me, "CompositeText")
    Public ReadOnly Property RibbonFormBorder As New QColor(Me, "RibbonFormBorder")
    Public ReadOnly Property RibbonFormBackground1 As New QColor(Me, "RibbonFormBackground1")
    Public ReadOnly Property RibbonFormBackground2 As New QColor(Me, "RibbonFormBackground2")
    Public ReadOnly Property RibbonFormInactiveBorder As New QColor(Me, "RibbonFormInactiveBorder")
    Public ReadOnly Property RibbonFormInactiveBackground1 As New QColor(Me, "RibbonFormInactiveBackground1")
    Public ReadOnly Property RibbonFormInactiveBackground2 As New QColor(Me, "RibbonFormInactiveBackground2")
    Public ReadOnly Property RibbonCaptionBackground2 As New QColor(Me, "RibbonCaptionBackground2")
    Public ReadOnly Property RibbonMenuBorder As New QColor(Me, "RibbonMenuBorder")
End Class

' ---------------------------------------------------------------- appearance and configuration

Public Class QAppearance
    Private ReadOnly _randGeaendert As Action(Of Integer)
    Private _borderWidth As Integer = 1

    Public Sub New(Optional ByVal randGeaendert As Action(Of Integer) = Nothing)
        _randGeaendert = randGeaendert
    End Sub

    Public Property BorderWidth As Integer
        Get
            Return _borderWidth
        End Get
        Set(ByVal value As Integer)
            _borderWidth = value
            If _randGeaendert IsNot Nothing Then _randGeaendert(value)
        End Set
    End Property

    Public Property MetallicDirection As QMetallicAppearanceDirection
End Class

Public Class QButtonConfiguration
    Private ReadOnly _knopf As Control
    Private _fontDefinition As QFontDefinition

    Friend Sub New(ByVal knopf As Control)
        _knopf = knopf
    End Sub

    Public Property FontDefinition As QFontDefinition
        Get
            Return _fontDefinition
        End Get
        Set(ByVal value As QFontDefinition)
            _fontDefinition = value
            If value IsNot Nothing Then _knopf.Font = value.AufSchrift(_knopf.Font)
        End Set
    End Property
End Class

Public Class QCompositeItemConfiguration
    Private ReadOnly _item As ToolStripItem
    Private _alignment As QPartAlignment

    Friend Sub New(ByVal item As ToolStripItem)
        _item = item
    End Sub

    ''' <summary>Far puts the item at the far (right) end of its bar.</summary>
    Public Property AlignmentHorizontal As QPartAlignment
        Get
            Return _alignment
        End Get
        Set(ByVal value As QPartAlignment)
            _alignment = value
            _item.Alignment = If(value = QPartAlignment.Far, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Set
    End Property
End Class

Public Class QShapeAppearance
    Public Property Shape As QShape
End Class

Public Class QTabControlConfiguration
    Public ReadOnly Property ContentAppearance As New QShapeAppearance
End Class

' ---------------------------------------------------------------- composite items (menus)

''' <summary>An item of a menu, launch bar or start menu.</summary>
Public Interface IQPart
End Interface

Public Class QCompositeEventArgs
    Inherits EventArgs
End Class

''' <summary>A list of items that mirrors itself into the ToolStrip items that show them
''' (a drop-down, a bar); the target may come later (launch bar) or change (custom child window).</summary>
Public Class QPartCollection
    Inherits Collection(Of IQPart)
    Private ReadOnly _ziel As Func(Of ToolStripItemCollection)

    Friend Sub New(ByVal ziel As Func(Of ToolStripItemCollection))
        _ziel = ziel
    End Sub

    ''' <summary>Puts all items into the target (once it exists).</summary>
    Friend Sub Uebertragen()
        Dim ziel = _ziel()
        If ziel Is Nothing Then Return
        For Each teil In Me
            ziel.Add(CType(teil, ToolStripItem))
        Next
    End Sub

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As IQPart)
        MyBase.InsertItem(index, item)
        Dim ziel = _ziel()
        If ziel IsNot Nothing Then ziel.Add(CType(item, ToolStripItem))
    End Sub

    Protected Overrides Sub RemoveItem(ByVal index As Integer)
        Dim teil = Me(index)
        MyBase.RemoveItem(index)
        Dim ziel = _ziel()
        If ziel IsNot Nothing Then ziel.Remove(CType(teil, ToolStripItem))
    End Sub

    Protected Overrides Sub ClearItems()
        Dim ziel = _ziel()
        If ziel IsNot Nothing Then
            For Each teil In Me
                ziel.Remove(CType(teil, ToolStripItem))
            Next
        End If
        MyBase.ClearItems()
    End Sub
End Class

''' <summary>A clickable menu item: Title is its text, a click raises ItemActivated, ChildItems
''' (or a CustomChildWindow) open as its drop-down.</summary>
Public Class QCompositeMenuItem
    Inherits ToolStripMenuItem
    Implements IQPart

    Private _icon As Icon
    Private _shortcut As Shortcut
    Private _fenster As Control

    Public Event ItemActivated(ByVal sender As Object, ByVal e As QCompositeEventArgs)

    Public Sub New()
        ChildItems = New QPartCollection(Function() DropDownItems)
        Configuration = New QCompositeItemConfiguration(Me)
        ColorScheme = New QColorScheme(Sub(name, farbe) If name = "CompositeText" Then ForeColor = farbe)
    End Sub

    Public ReadOnly Property ChildItems As QPartCollection
    Public ReadOnly Property Configuration As QCompositeItemConfiguration
    Public ReadOnly Property ColorScheme As QColorScheme
    Public Property ItemName As String

    Public Property Title As String
        Get
            Return Text
        End Get
        Set(ByVal value As String)
            Text = value
        End Set
    End Property

    Public Property Icon As Icon
        Get
            Return _icon
        End Get
        Set(ByVal value As Icon)
            _icon = value
            Image = If(value Is Nothing, Nothing, value.ToBitmap())
        End Set
    End Property

    Public Property HotkeyText As String
        Get
            Return ShortcutKeyDisplayString
        End Get
        Set(ByVal value As String)
            ShortcutKeyDisplayString = value
        End Set
    End Property

    Public Property Shortcut As Shortcut
        Get
            Return _shortcut
        End Get
        Set(ByVal value As Shortcut)
            _shortcut = value
            ShortcutKeys = CType(value, Keys)
        End Set
    End Property

    ''' <summary>The window (sub menu) that opens from this item.</summary>
    Public Property CustomChildWindow As Control
        Get
            Return _fenster
        End Get
        Set(ByVal value As Control)
            _fenster = value
            DropDown = QFenster.AlsDropDown(value)
        End Set
    End Property

    ''' <summary>The state set, also while the menu that holds the item is closed.</summary>
    Public Shadows Property Visible As Boolean
        Get
            Return Available
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        If Not HasDropDownItems Then Ribbon.QRibbonMenuWindow.SchliessenFuer(Me)
        RaiseEvent ItemActivated(Me, New QCompositeEventArgs())
    End Sub
End Class

Public Class QCompositeSeparator
    Inherits ToolStripSeparator
    Implements IQPart

    Public Shadows Property Visible As Boolean
        Get
            Return Available
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property
End Class

Friend Module QFenster
    ''' <summary>A drop-down that shows the window: a ToolStripDropDown as it is, any other
    ''' control on a panel inside one (the panel keeps the drop-down's item visible while the
    ''' window itself is hidden; opening shows the window).</summary>
    Friend Function AlsDropDown(ByVal fenster As Control) As ToolStripDropDown
        If fenster Is Nothing Then Return Nothing
        If TypeOf fenster Is ToolStripDropDown Then Return CType(fenster, ToolStripDropDown)
        Dim flaeche As New Panel With {.Size = fenster.Size}
        flaeche.Controls.Add(fenster)
        Dim wirt As New ToolStripControlHost(flaeche) With {.AutoSize = False, .Size = fenster.Size, .ControlAlign = ContentAlignment.TopLeft}
        Dim aufklapp As New ToolStripDropDown
        aufklapp.Items.Add(wirt)
        AddHandler aufklapp.Opening,
            Sub(sender, e)
                fenster.Location = Point.Empty
                fenster.Visible = True
                flaeche.Size = fenster.Size
                wirt.Size = fenster.Size
            End Sub
        Return aufklapp
    End Function
End Module

' ---------------------------------------------------------------- controls

Public Class QButton
    Inherits Button

    Public Sub New()
        ColorScheme = New QColorScheme(
            Sub(name, farbe)
                Select Case name
                    Case "ButtonBackground1" : BackColor = farbe
                    Case "ButtonText" : ForeColor = farbe
                    Case "ButtonBorder" : FlatAppearance.BorderColor = farbe
                End Select
            End Sub)
        Configuration = New QButtonConfiguration(Me)
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
    Public ReadOnly Property Configuration As QButtonConfiguration
End Class

Friend Module QEingabe
    ''' <summary>Colours of the input boxes (text, combo, numeric) that WinForms can show.</summary>
    Friend Function Farbschema(ByVal feld As Control) As QColorScheme
        Return New QColorScheme(
            Sub(name, farbe)
                Select Case name
                    Case "TextColor" : feld.ForeColor = farbe
                    Case "InputBoxBackground" : feld.BackColor = farbe
                End Select
            End Sub)
    End Function
End Module

Public Class QTextBox
    Inherits TextBox

    Private _tipp As ToolTip

    Public Sub New()
        ColorScheme = QEingabe.Farbschema(Me)
        Appearance = New QAppearance(Sub(breite) BorderStyle = If(breite = 0, BorderStyle.None, BorderStyle.Fixed3D))
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
    Public ReadOnly Property Appearance As QAppearance

    ''' <summary>The tip shown when the mouse rests on the box.</summary>
    Public Property ToolTipText As String
        Get
            Return If(_tipp Is Nothing, "", _tipp.GetToolTip(Me))
        End Get
        Set(ByVal value As String)
            If _tipp Is Nothing Then _tipp = New ToolTip()
            _tipp.SetToolTip(Me, value)
        End Set
    End Property

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _tipp IsNot Nothing Then _tipp.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class

Public Class QInputBox
    Inherits TextBox
End Class

Public Class QComboBox
    Inherits ComboBox

    Public Sub New()
        ColorScheme = QEingabe.Farbschema(Me)
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
End Class

''' <summary>NumericUpDown with the value named NumericValue and the number format given as a
''' format string ("###0", "0.00").</summary>
Public Class QNumericUpDown
    Inherits NumericUpDown

    Private _formatString As String

    Public Sub New()
        ColorScheme = QEingabe.Farbschema(Me)
        FormatString = "0.00"
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme

    ''' <summary>The value; one outside the limits is set to the nearest limit.</summary>
    Public Property NumericValue As Decimal
        Get
            Return Value
        End Get
        Set(ByVal value As Decimal)
            Me.Value = Math.Max(Minimum, Math.Min(Maximum, value))
        End Set
    End Property

    Public Property MinimumValue As Decimal
        Get
            Return Minimum
        End Get
        Set(ByVal value As Decimal)
            Minimum = value
        End Set
    End Property

    Public Property MaximumValue As Decimal
        Get
            Return Maximum
        End Get
        Set(ByVal value As Decimal)
            Maximum = value
        End Set
    End Property

    Public Property FormatString As String
        Get
            Return _formatString
        End Get
        Set(ByVal value As String)
            _formatString = value
            Dim punkt As Integer = value.IndexOf("."c)
            DecimalPlaces = If(punkt < 0, 0, value.Length - punkt - 1)
            ThousandsSeparator = value.Contains(",")
        End Set
    End Property
End Class

Public Class QPanel
    Inherits Panel

    Public Sub New()
        ColorScheme = New QColorScheme(Sub(name, farbe) If name = "PanelBackground1" Then BackColor = farbe)
        Appearance = New QAppearance(Sub(breite) BorderStyle = If(breite = 0, BorderStyle.None, BorderStyle.FixedSingle))
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
    Public ReadOnly Property Appearance As QAppearance
End Class

''' <summary>ToolTip; AddListener gives a control its tip.</summary>
Public Class QBalloon
    Inherits ToolTip

    Public Sub AddListener(ByVal steuerelement As Control, ByVal text As String)
        SetToolTip(steuerelement, text)
    End Sub
End Class

''' <summary>TabPage; ButtonOrder is its place among the tabs, Activated is raised when it
''' becomes the selected page.</summary>
Public Class QTabPage
    Inherits TabPage

    Public Event Activated(ByVal sender As Object, ByVal e As EventArgs)

    Public Sub New()
        ColorScheme = New QColorScheme(
            Sub(name, farbe)
                If name = "TabPageBackground1" Then
                    UseVisualStyleBackColor = False
                    BackColor = farbe
                End If
            End Sub)
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
    Public Property ButtonOrder As Integer
    Public Property ButtonDockStyle As QTabButtonDockStyle
    Public Property PersistGuid As Guid

    Friend Sub Aktivieren()
        RaiseEvent Activated(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>TabControl whose selected page is ActiveTabPage. Pages are ordered by ButtonOrder
''' at EndInit; other controls placed on it (a check box in the tab row) go onto its parent at
''' the same place.</summary>
Public Class QTabControl
    Inherits TabControl
    Implements ISupportInitialize

    Private _initialisierung As Boolean
    Private _aktiveSeite As QTabPage

    Public Sub New()
        ColorScheme = New QColorScheme()
        Configuration = New QTabControlConfiguration()
    End Sub

    Public ReadOnly Property ColorScheme As QColorScheme
    Public ReadOnly Property Configuration As QTabControlConfiguration
    Public Property PersistGuid As Guid

    Public Property ActiveTabPage As QTabPage
        Get
            Return TryCast(SelectedTab, QTabPage)
        End Get
        Set(ByVal value As QTabPage)
            _aktiveSeite = value
            If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
        End Set
    End Property

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        _initialisierung = True
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
        Dim seiten = TabPages.Cast(Of TabPage)().ToList()
        Dim geordnet = seiten.OrderBy(Function(s) If(TypeOf s Is QTabPage, CType(s, QTabPage).ButtonOrder, 0)).ToList()
        If Not seiten.SequenceEqual(geordnet) Then
            TabPages.Clear()
            TabPages.AddRange(geordnet.ToArray())
        End If
        If _aktiveSeite IsNot Nothing AndAlso TabPages.Contains(_aktiveSeite) Then SelectedTab = _aktiveSeite
        _initialisierung = False
        FremdeAnbringen()
    End Sub

    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        If Not _initialisierung AndAlso TypeOf SelectedTab Is QTabPage Then CType(SelectedTab, QTabPage).Aktivieren()
    End Sub

    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        If Not _initialisierung Then FremdeAnbringen()
    End Sub

    Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
        Return New Steuerelemente(Me)
    End Function

    Private Sub FremdeAnbringen()
        Dim liste = CType(Controls, Steuerelemente).Fremde
        If Parent Is Nothing Then Return
        For Each fremd In liste
            fremd.Location = New Point(Left + fremd.Left, Top + fremd.Top)
            Parent.Controls.Add(fremd)
            fremd.BringToFront()
        Next
        liste.Clear()
    End Sub

    Private Class Steuerelemente
        Inherits TabControl.ControlCollection
        Friend ReadOnly Fremde As New List(Of Control)

        Public Sub New(ByVal owner As QTabControl)
            MyBase.New(owner)
        End Sub

        Public Overrides Sub Add(ByVal value As Control)
            If TypeOf value Is TabPage Then
                MyBase.Add(value)
                Dim tc = CType(Owner, QTabControl)
                If value Is tc._aktiveSeite Then tc.SelectedTab = CType(value, TabPage)
            Else
                Fremde.Add(value)
            End If
        End Sub
    End Class
End Class
