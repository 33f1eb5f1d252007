Friend Module ModuleFeature
#Region "Eigenschaften der bestellten Version"
    Private Const KEY_FEATURE As String = "Features"
    ''' <summary>
    ''' These are bit flags combined in one Features value. For example, 12 enables series and
    ''' background but not notes.
    ''' </summary>
    Private Const F_SERIES As Integer = 4
    Private Const F_BACKGROUND As Integer = 8
    Private Const F_NOTES As Integer = 16

    ''' <summary>
    ''' Kalender.ini is read again on every call.
    ''' </summary>
    Private Function getFeature(ByVal featureNr As Integer) As Boolean
        'Wert für 'Features' aus Kalender.ini lesen
        Dim tmpFeatures As String = getSetting(getAppPath() & "Kalender.ini", "Allgemein", KEY_FEATURE)
        Dim intFeature As Integer

        ' A missing or non-numeric value disables every feature.
        If tmpFeatures = "" Then Return False       'Wenn nichts vorhanden ist, FALSE zurückgeben

        If IsNumeric(tmpFeatures) Then
            'Es sollte eine Ganzzahl sein, ansonsten Fehler
            intFeature = Integer.Parse(tmpFeatures)

            If (intFeature And featureNr) = featureNr Then
                'Das Bit, welches 'featureNr' entspricht, ist in 'intFeature' gesetzt
                Return True
            Else
                'Das Bit, welches 'featureNr' entspricht, ist in 'intFeature' nicht gesetzt
                Return False
            End If
        Else
            'Der Wert ist leider nicht numerisch
            Return False
        End If
    End Function

    Public Function getWithSeries() As Boolean
        Return getFeature(F_SERIES)
    End Function

    Public Function getWithBackground() As Boolean
        Return getFeature(F_BACKGROUND)
    End Function

    Public Function getWithNotes() As Boolean
        Return getFeature(F_NOTES)
    End Function
#End Region
End Module
