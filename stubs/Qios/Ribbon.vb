' Stand-in for the ribbon part (namespace Qios.DevSuite.Components.Ribbon) of the commercial UI
' suite Qios.DevSuite.Components used by 007_IxnoVan: the ribbon form, its caption bar with
' application button (start menu) and launch bar, and the menu windows.
Namespace Ribbon

    ''' <summary>A Form; the base of 007's windows.</summary>
    Public Class QRibbonForm
        Inherits Form

        Public Sub New()
            ColorScheme = New QColorScheme(Sub(name, farbe) If name = "RibbonFormBackground1" Then BackColor = farbe)
            Appearance = New QAppearance()
        End Sub

        Public ReadOnly Property ColorScheme As QColorScheme
        Public ReadOnly Property Appearance As QAppearance
    End Class

    Public Class QRibbonItem
        Inherits QCompositeMenuItem
    End Class

    Public Class QVisibilityConfiguration
        Public Property Visible As QTristateBool
    End Class

    Public Class QRibbonCaptionConfiguration
        Public ReadOnly Property ApplicationButtonAreaConfiguration As New QVisibilityConfiguration
        Public ReadOnly Property IconConfiguration As New QVisibilityConfiguration
    End Class

    ''' <summary>The bar at the top of a ribbon form: shows the form's caption, the application
    ''' button (opens the start menu) and the items of the launch bar.</summary>
    Public Class QRibbonCaption
        Inherits ToolStrip
        Implements ISupportInitialize

        Private ReadOnly _titel As New ToolStripLabel With {.Alignment = ToolStripItemAlignment.Right}
        Private _applicationButton As QRibbonApplicationButton
        Private _launchBar As QRibbonLaunchBar
        Private _form As Form

        Public Sub New()
            MyBase.New()
            GripStyle = ToolStripGripStyle.Hidden
            Dock = DockStyle.Top
            Items.Add(_titel)
            ColorScheme = New QColorScheme(Nothing, Function(name) BackColor)
            Configuration = New QRibbonCaptionConfiguration()
        End Sub

        Public ReadOnly Property ColorScheme As QColorScheme
        Public ReadOnly Property Configuration As QRibbonCaptionConfiguration

        Public Property ApplicationButton As QRibbonApplicationButton
            Get
                Return _applicationButton
            End Get
            Set(ByVal value As QRibbonApplicationButton)
                If _applicationButton IsNot Nothing Then Items.Remove(_applicationButton)
                _applicationButton = value
                If value IsNot Nothing Then Items.Insert(0, value)
            End Set
        End Property

        Public Property LaunchBar As QRibbonLaunchBar
            Get
                Return _launchBar
            End Get
            Set(ByVal value As QRibbonLaunchBar)
                _launchBar = value
                If value IsNot Nothing Then value.Anzeigen(Items)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            _titel.Text = Text
        End Sub

        ''' <summary>The caption follows the text of the form it sits on.</summary>
        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If _form IsNot Nothing Then RemoveHandler _form.TextChanged, AddressOf FormTextGeaendert
            _form = TryCast(Parent, Form)
            If _form IsNot Nothing Then
                AddHandler _form.TextChanged, AddressOf FormTextGeaendert
                If _form.Text <> "" Then Text = _form.Text
            End If
        End Sub

        Private Sub FormTextGeaendert(ByVal sender As Object, ByVal e As EventArgs)
            Text = _form.Text
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

    ''' <summary>The button at the left of the caption; opens its CustomChildWindow (the start menu).</summary>
    Public Class QRibbonApplicationButton
        Inherits ToolStripDropDownButton

        Private _fenster As Control

        Public Property ForegroundImage As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property

        Public Property CustomChildWindow As Control
            Get
                Return _fenster
            End Get
            Set(ByVal value As Control)
                _fenster = value
                DropDown = QFenster.AlsDropDown(value)
            End Set
        End Property
    End Class

    ''' <summary>The quick-access items shown in the caption bar.</summary>
    Public Class QRibbonLaunchBar
        Inherits Component

        Private _ziel As ToolStripItemCollection

        Public Sub New()
            Items = New QPartCollection(Function() _ziel)
        End Sub

        Public ReadOnly Property Items As QPartCollection

        Friend Sub Anzeigen(ByVal ziel As ToolStripItemCollection)
            _ziel = ziel
            Items.Uebertragen()
        End Sub
    End Class

    ''' <summary>A sub menu of the start menu, opened from the item whose CustomChildWindow it is.</summary>
    Public Class QRibbonSubMenuWindow
        Inherits ToolStripDropDownMenu
    End Class

    Public Class QScrollConfiguration
        Public Property ScrollVertical As QCompositeScrollVisibility
    End Class

    Public Class QCompositeConfiguration
        Public ReadOnly Property ScrollConfiguration As New QScrollConfiguration
    End Class

    ''' <summary>The start menu: Items (left, each may open a sub menu), DocumentItems (right,
    ''' under DocumentCaptionText) and FooterItems (bottom). Clicking an item closes the menu.</summary>
    Public Class QRibbonMenuWindow
        Inherits UserControl

        Private ReadOnly _hauptLeiste As New ToolStrip With {.Dock = DockStyle.Left, .GripStyle = ToolStripGripStyle.Hidden,
            .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow, .AutoSize = False, .Width = 160}
        Private ReadOnly _dokumente As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden,
            .LayoutStyle = ToolStripLayoutStyle.VerticalStackWithOverflow}
        Private ReadOnly _fuss As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly _dokumentTitel As New Label With {.Dock = DockStyle.Top, .Height = 20, .Font = New Font(SystemFonts.MenuFont, FontStyle.Bold)}

        Public Sub New()
            Controls.Add(_dokumente)
            Controls.Add(_dokumentTitel)
            Controls.Add(_hauptLeiste)
            Controls.Add(_fuss)
            Items = New QPartCollection(Function() _hauptLeiste.Items)
            DocumentItems = New QPartCollection(Function() _dokumente.Items)
            FooterItems = New QPartCollection(Function() _fuss.Items)
            ColorScheme = New QColorScheme()
            CompositeConfiguration = New QCompositeConfiguration()
        End Sub

        Public ReadOnly Property Items As QPartCollection
        Public ReadOnly Property DocumentItems As QPartCollection
        Public ReadOnly Property FooterItems As QPartCollection
        Public ReadOnly Property ColorScheme As QColorScheme
        Public ReadOnly Property CompositeConfiguration As QCompositeConfiguration

        Public Property DocumentCaptionText As String
            Get
                Return _dokumentTitel.Text
            End Get
            Set(ByVal value As String)
                _dokumentTitel.Text = value
            End Set
        End Property

        ''' <summary>Esc on a bar of the start menu (where the keyboard goes back to when a sub menu
        ''' closes) closes the start menu; the bar itself then gives up the keyboard. The keys are not
        ''' handed on to the menu items' shortcuts: under Mono those take the top-level control of the
        ''' key's window for a Form, and here it is the drop-down the start menu opens in.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If keyData = Keys.Escape Then TryCast(Parent?.Parent, ToolStripDropDown)?.Close(ToolStripDropDownCloseReason.Keyboard)
            Return False
        End Function

        ''' <summary>Closes the start menu that holds the item (directly or in a sub menu).</summary>
        Friend Shared Sub SchliessenFuer(ByVal item As ToolStripItem)
            Dim leiste As ToolStrip = item.Owner
            While TypeOf leiste Is ToolStripDropDown AndAlso CType(leiste, ToolStripDropDown).OwnerItem IsNot Nothing
                leiste = CType(leiste, ToolStripDropDown).OwnerItem.Owner
            End While
            If leiste IsNot Nothing AndAlso TypeOf leiste.Parent Is QRibbonMenuWindow Then
                Dim aufklapp = TryCast(leiste.Parent.Parent?.Parent, ToolStripDropDown)
                If aufklapp IsNot Nothing Then aufklapp.Close()
            End If
        End Sub
    End Class

End Namespace
