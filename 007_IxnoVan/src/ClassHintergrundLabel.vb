''' <summary>
''' A WinForms Label that carries a background entry's validity range, cycle and designation
''' alongside its own color and caption. clear resets these values and isLimited tells whether a
''' start date is set. isEqual compares two labels field by field and uses sameDate for the date
''' pair.
''' </summary>
Public Class ClassHintergrundLabel : Inherits Windows.Forms.Label

    ''' <summary>
    ''' Both date fields start as "", so a fresh label counts as unlimited and as having no dates in
    ''' isEqual.
    ''' </summary>
    Private propGueltig_Von As String = ""

    Public Property Gueltig_Von() As String
        Get
            Return propGueltig_Von
        End Get
        Set(ByVal Value As String)
            propGueltig_Von = Value
        End Set
    End Property

    Private propGueltig_Bis As String = ""
    Public Property Gueltig_Bis() As String
        Get
            Return propGueltig_Bis
        End Get
        Set(ByVal Value As String)
            propGueltig_Bis = Value
        End Set
    End Property

    Private propAnzZyklus As Integer
    Public Property AnzZyklus() As Integer
        Get
            Return propAnzZyklus
        End Get
        Set(ByVal Value As Integer)
            propAnzZyklus = Value
        End Set
    End Property

    ''' <summary>
    ''' WasZyklus and Bezeichnung start as Nothing, but the &lt;&gt; in isEqual treats Nothing and
    ''' "" alike, so a new label and a cleared one still compare equal.
    ''' </summary>
    Private propWasZyklus As String
    Public Property WasZyklus() As String
        Get
            Return propWasZyklus
        End Get
        Set(ByVal Value As String)
            propWasZyklus = Value
        End Set
    End Property

    Private propBezeichnung As String
    Public Property Bezeichnung() As String
        Get
            Return propBezeichnung
        End Get
        Set(ByVal Value As String)
            propBezeichnung = Value
        End Set
    End Property

    Public Sub clear()
        Me.AnzZyklus = 0
        Me.Bezeichnung = ""
        Me.Gueltig_Bis = ""
        Me.Gueltig_Von = ""
        ' Text is the inherited Label caption, so clearing also blanks what the control shows.
        Me.Text = ""
        Me.WasZyklus = ""
    End Sub

    ''' <summary>
    ''' Only Gueltig_Von decides, and Gueltig_Bis is ignored. The sentinel below is matched as text,
    ''' so the same day written another way counts as limited.
    ''' </summary>
    Public Function isLimited() As Boolean
        If Me.Gueltig_Von Is Nothing Then
            Return False
        End If
        If Me.Gueltig_Von = "" Then Return False
        If Me.Gueltig_Von = "01.01.1900" Then Return False
        Return True
    End Function

    Public Function isEqual(ByVal refHGL As ClassHintergrundLabel) As Boolean
        If refHGL Is Nothing Then
            Return False
        End If

        ' ToArgb compares the color value alone, so a named color and an ARGB color with the same
        ' channels count as equal, which Color's = operator would not treat as equal.
        If Me.BackColor.ToArgb <> refHGL.BackColor.ToArgb Then
            Return False
        End If
        If Me.Bezeichnung <> refHGL.Bezeichnung Then
            Return False
        End If
        If Me.AnzZyklus <> refHGL.AnzZyklus Then
            Return False
        End If
        If Me.WasZyklus <> refHGL.WasZyklus Then
            Return False
        End If
        ' An empty date ("" or Nothing) only matches another empty date; set dates are read in the
        ' current culture.
        If Not sameDate(Me.Gueltig_Von, refHGL.Gueltig_Von) Then
            Return False
        End If
        If Not sameDate(Me.Gueltig_Bis, refHGL.Gueltig_Bis) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Parses both strings with Date.Parse and keeps only .Date, so different times of day still
    ''' match. A non-empty string that cannot be parsed throws a FormatException.
    ''' </summary>
    Private Shared Function sameDate(ByVal a As String, ByVal b As String) As Boolean
        If String.IsNullOrEmpty(a) OrElse String.IsNullOrEmpty(b) Then
            Return String.IsNullOrEmpty(a) AndAlso String.IsNullOrEmpty(b)
        End If
        Return Date.Parse(a).Date = Date.Parse(b).Date
    End Function
End Class
