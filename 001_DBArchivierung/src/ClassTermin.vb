''' <summary>
''' Appointment with start and end, text, colour, ID, done and reminder flags, and two lists of
''' resource IDs: all resources and primary resources.
''' </summary>
Public Class ClassTermin

	' Klasse ClassTermin

	'Auto Properties
	' create automatically
	Private DatumVon As Date
	' create automatically
	Private DatumBis As Date
	' create automatically
	Private Text As String

	'Hidden Properties
	Private ID As Integer
	Private Farbe As Long

    '**********spezifisch
	Private Ressourcen As New ArrayList
    Private primaryRessourcen As New ArrayList
    Private erledigt As Integer
    Private erinnern As Integer
    Private erinnernZeit As Integer
    Private wiederErinnernZeit As Integer
    '**********************

#Region "new methods"

    Public Sub New()
        Text = ""
        ' -1 is the colour until setFarbe is called.
        Farbe = -1
        erledigt = 0
        erinnern = 0
    End Sub

    Public Sub disposeRes()
        ' After this both lists are Nothing, so every later resource method throws a
        ' NullReferenceException.
        Ressourcen = Nothing
        primaryRessourcen = Nothing
    End Sub

#End Region

    Public Function getDatumBis() As Date
        getDatumBis = DatumBis
    End Function

    Public Sub setDatumBis(ByVal newValue As Date)
        DatumBis = newValue
    End Sub

    Public Function getDatumVon() As Date
        getDatumVon = DatumVon
    End Function

    Public Sub setDatumVon(ByVal newValue As Date)
        DatumVon = newValue
    End Sub

    Public Function getFarbe() As Long
        getFarbe = Farbe
    End Function

    Public Sub setFarbe(ByVal newValue As Long)
        Farbe = newValue
    End Sub

    Public Function getID() As Integer
        getID = ID
    End Function

    Public Sub setID(ByVal newValue As Integer)
        ID = newValue
    End Sub
    Public Function getText() As String
        getText = Text
    End Function

    Public Sub setText(ByVal newValue As String)
        Text = newValue
    End Sub

    Public Function getErledigt() As Integer
        getErledigt = erledigt
    End Function

    Public Sub setErledigt(ByVal newValue As Integer)
        ' Any positive value is stored as 1 and zero or a negative value as 0, so getErledigt only
        ' returns 0 or 1. For example, setErledigt(5) stores 1.
        If newValue > 0 Then erledigt = 1 Else erledigt = 0
    End Sub

    Public Sub setDone(ByVal newValue As Boolean)
        If newValue Then erledigt = 1 Else erledigt = 0
    End Sub

    Public Function isDone() As Boolean
        Return (erledigt > 0)
    End Function

    Public Function getErinnern() As Integer
        getErinnern = erinnern
    End Function

    Public Sub setErinnern(ByVal newValue As Integer)
        ' Same rule as setErledigt: the stored value is always 0 or 1.
        If newValue > 0 Then erinnern = 1 Else erinnern = 0
    End Sub

    Public Sub setReminder(ByVal newValue As Boolean)
        If newValue Then erinnern = 1 Else erinnern = 0
    End Sub

    Public Function isReminder() As Boolean
        Return (erinnern > 0)
    End Function

    Public Function getErinnernZeit() As Integer
        getErinnernZeit = erinnernZeit
    End Function

    Public Sub setErinnernZeit(ByVal newValue As Integer)
        erinnernZeit = newValue
    End Sub

    Public Function getWiederErinnernZeit() As Integer
        getWiederErinnernZeit = wiederErinnernZeit
    End Function

    Public Sub setWiederErinnernZeit(ByVal newValue As Integer)
        wiederErinnernZeit = newValue
    End Sub

#Region "virtual functions"
    ''' <summary>
    ''' Plain appointments are never series. isAfter, isBefore and getEintragKartei use this to
    ''' decide whether to treat the reference as ClassSerienTermin.
    ''' </summary>
    Public Overridable Function istSerie() As Boolean
        Return False
    End Function
#End Region

#Region "Hilfsfunktionen"

	' fügt eine ID einer Ressource hinzu
	Public Sub addRessource(ByVal newResID As Integer)
        ' IDs are stored boxed, so Contains compares values. Adding 7 twice keeps one entry.
        If Ressourcen.Contains(newResID) = False Then Ressourcen.Add(newResID)
	End Sub

	' Entfernt eine ID einer Ressource
	Public Sub removeRessource(ByVal remResID As Integer)
		' Removing an ID that is not in the list changes nothing.
		Ressourcen.Remove(remResID)
	End Sub

	' zählt die Ressourcen
	Public Function countRessourcen() As Integer
		countRessourcen = Ressourcen.Count
	End Function

	' returnt die i-te ID
	Public Function itemRessource(ByVal index As Integer) As Integer
		' index must be 0 to countRessourcen()-1, otherwise ArrayList throws
		' ArgumentOutOfRangeException.
		itemRessource = CInt(Ressourcen.Item(index))
	End Function

	' löscht die ID's aller Ressourcen
	Public Sub clearRessourcen()
        Ressourcen.Clear()
    End Sub

    ' fügt eine ID einer Ressource hinzu
    Public Sub addPrimaryRessource(ByVal newResID As Integer)
        If primaryRessourcen.Contains(newResID) = False Then primaryRessourcen.Add(newResID)
    End Sub

    ' Entfernt eine ID einer Ressource
    Public Sub removePrimaryRessource(ByVal remResID As Integer)
        primaryRessourcen.Remove(remResID)
    End Sub

    ' zählt die Ressourcen
    Public Function countPrimaryRessourcen() As Integer
        countPrimaryRessourcen = primaryRessourcen.Count
    End Function

    ' returnt die i-te ID
    Public Function itemPrimaryRessource(ByVal index As Integer) As Integer
        itemPrimaryRessource = CInt(primaryRessourcen.Item(index))
    End Function

    ' löscht die ID's aller Ressourcen
    Public Sub clearPrimaryRessourcen()
        primaryRessourcen.Clear()
    End Sub


	''' <summary>
	''' res must not be Nothing.
	''' </summary>
	Public Function isVorhanden(ByVal res As ClassRessource) As Boolean

		isVorhanden = isVorhanden(res.getID)

	End Function

	Public Function isVorhanden(ByVal resID As Integer) As Boolean

		Dim i As Integer

        For i = 0 To countRessourcen() - 1
            If itemRessource(i) = resID Then
                Return True
            End If
        Next

        ' Primary resources are searched only when the first resource is not primary. This needs
        ' at least one resource, because isPrimary reads item 0.
        If isPrimary() = False Then
            For i = 0 To countPrimaryRessourcen() - 1
                If itemPrimaryRessource(i) = resID Then
                    Return True
                End If
            Next
        End If


		Return False
		' falls kein Ergebnis bis hier steht
	End Function

	Public Function isEqual(ByVal ter As ClassTermin) As Boolean

		' Equality is by ID alone, so two appointments still holding the default ID 0 count as
		' equal. ClassTerminCollection.Add depends on this.
		If Me.getID = ter.getID Then
			Return True
		End If

		Return False
	End Function

	' prüft, ob die erste Ressourcen, also die Überordnung, primär ist
	Public Function isPrimary() As Boolean
        ' Only the first resource decides. With no resources, item 0 throws.
        Return getRessourceZuID(Me.itemRessource(0)).isPrimary

	End Function

	' popt die Datei als String mit allen nötigen Eigenschaften zusammen
	Public Overrides Function ToString() As String

		Dim temp As String

		temp = ModuleLokalisierung.i18n("Date: ") & getText() & vbCrLf
		temp = temp & ModuleLokalisierung.i18n("from: ") & CStr(getDatumVon()) & vbCrLf
		temp = temp & ModuleLokalisierung.i18n(" till: ") & CStr(getDatumBis()) & vbCrLf
		temp = temp & ModuleLokalisierung.i18n("with: ") & CStr(countRessourcen()) & vbCrLf

		ToString = temp
	End Function

    ' Für die Kartei:
    Function getEintragKartei() As String
        getEintragKartei = getEintragKartei(False, False)
    End Function

    ''' <summary>
    ''' Uses only the first row of getEintragListe: field 0 is the start, 1 the end or duration, 3
    ''' the resources. The text in field 2 is left out. Series entries get no "from:" label.
    ''' </summary>
    Function getEintragKartei(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As String
        Dim temp As String = ""
        Dim eintrag As ArrayList
        Dim tStr() As String
        eintrag = getEintragListe(alsDauer, nurUhrzeit)
        tStr = CType(eintrag.Item(0), String())
        If Me.istSerie Then
            temp = tStr(0) & " " & tStr(1) & " : " & tStr(3)
        Else
            If alsDauer Then
                temp = ModuleLokalisierung.i18n("from: ") & tStr(0) & " " & tStr(1) & " : " & tStr(3)
            Else
                temp = ModuleLokalisierung.i18n("from: ") & tStr(0) & ModuleLokalisierung.i18n(" till: ") & tStr(1) & " : " & tStr(3)
            End If
        End If
        getEintragKartei = temp
    End Function

	' Funktion, um den Eintrag in einer String-Liste mit 4 Punkten zu realisieren.
    Overridable Function getEintragListe(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As ArrayList
		Dim i As Integer
        Dim tempStr(3) As String
        Dim tempList As New ArrayList
        Dim temp As String ' Prätext (Termintext)
        Dim tempRes As ClassRessource
        Dim tempParent As ClassRessource

		' Lege die gemeinsamen Zeiten fest
        tempStr(0) = Format(getDatumVon, "dd.MM.yyyy HH:mm")
        If alsDauer Then
            ' Duration in minutes; 09:00 to 10:30 gives "90" followed by the localized " min.".
            tempStr(1) = CStr(DateDiff(DateInterval.Minute, getDatumVon, getDatumBis)) & ModuleLokalisierung.i18n(" min.")
        Else
            If nurUhrzeit Then
                tempStr(1) = Format(getDatumBis, "HH:mm")
            Else
                tempStr(1) = Format(getDatumBis, "dd.MM.yyyy HH:mm")
            End If
        End If

        ' Kopiere den Prätext
		temp = getText()

        ' reserviere die Listei 3 für die Ressource
        tempStr(3) = ""

        ' legt die Vorkommen aufgrund der Primärressource fest

		tempRes = getRessourceZuID(itemRessource(0))

        ' If the first resource is primary, all resource names are listed. Otherwise the primary
        ' names are listed with the first resource in brackets, e.g. "P1, P2 (R1)".
        If tempRes.isPrimary Then
            ' wenn die Erste Ressource eine Ordnerressource ist...

            'finde heraus, ob die übrigen Ressourcen dazugehören und setzen die Zeilen entsprechend
            For i = 0 To countRessourcen() - 1
                tempRes = getRessourceZuID(itemRessource(i))
                tempStr(3) = tempStr(3) & tempRes.getName & ", "
            Next
            ' Cuts the trailing ", ". The loop always adds at least the first resource here.
            tempStr(3) = tempStr(3).Substring(0, tempStr(3).Length - 2)

        Else
            ' sonst die Ordner heraussuchen und den jeweiligen Teilterminen zugeordnet

            For i = 0 To countPrimaryRessourcen() - 1
                tempParent = getRessourceZuID(itemPrimaryRessource(i))
                tempStr(3) = tempStr(3) & tempParent.getName & ", "
            Next

            ' Needs at least one primary resource. With none, Substring(0, -2) throws
            ' ArgumentOutOfRangeException.
            tempStr(3) = tempStr(3).Substring(0, tempStr(3).Length - 2)
            tempStr(3) = tempStr(3) & " (" & tempRes.getName & ")"
        End If


		' falls die neue Zeile noch kein CrLf besitzt, kopiere den kompletten Rest
 		' und suche erneut. Beende die Schleife, falls nichts mehr zu finden ist.
		Do While temp.IndexOf(vbCrLf) >= 0

			' erhalte die neue Zeile bis zum CrLf
			tempStr(2) = temp.Substring(0, temp.IndexOf(vbCrLf))

			' hänge das gerade Bearbeite an die Liste an
			tempList.Add(tempStr.Clone)

			' lösche bearbeitete Teile aus der Schleife...
			tempStr(0) = ""
			' Each earlier row was added as a clone, so blanking the reused array here leaves it
			' unchanged.
			tempStr(1) = ""
            ' +2 skips the two characters of vbCrLf.
            temp = temp.Substring(temp.IndexOf(vbCrLf) + 2)

			' Ressources-Teil löschen
			tempStr(3) = ""

		Loop

		' kopiere den Rest aus dem Termintext
		tempStr(2) = temp
		' The last row adds the array itself, because nothing writes to it afterwards. Text
		' without vbCrLf yields exactly one row.
		tempList.Add(tempStr)

		getEintragListe = tempList

	End Function

	' Funktion, um den Eintrag in einer String-Liste mit 4 Punkten zu realisieren.
    Function getEintragListeKurz() As String
        getEintragListeKurz = getEintragListeKurz(False, False)
    End Function

    Function getEintragListeKurz(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As String
        Dim tempstr As String
        Dim tempList As ArrayList
        Dim temp As String() ' Tempstring für die Konversion

        getEintragListeKurz = ""
        tempList = getEintragListe(alsDauer, nurUhrzeit)
        temp = CType(tempList.Item(0), String())

        ' Order is text, start, end, resources, taken from the first text line only.
        tempstr = temp(2) & ", " & temp(0) & ", " & temp(1) & ", " & temp(3)

        getEintragListeKurz = tempstr

    End Function

#End Region

    ''' <summary>
    ''' For a single reference, true when this starts at or after the reference ends, at minute
    ''' resolution. An end of 10:00 and a start of 10:00 give a difference of 0, which counts as
    ''' after.
    ''' </summary>
    Overridable Function isAfter(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie Then
            If CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumVon.Date) Then
                ' TimeValue of the string drops the date, so only clock times are compared. A
                ' start of 09:30 is after a series end of 09:00 on any day findetStattAm accepts.
                If DateDiff(DateInterval.Minute, TimeValue(CStr(Referenztermin.getDatumBis)), TimeValue(CStr(Me.getDatumVon))) >= 0 Then Return True
                Return False
            End If
            Return False
        Else
            If DateDiff(DateInterval.Minute, Referenztermin.getDatumBis, Me.getDatumVon) >= 0 Then Return True Else Return False
        End If
    End Function

    Overridable Function isBefore(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If Referenztermin.istSerie Then
            If CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumBis.Date) Then
                ' Mirror of isAfter: the end of this must not be later than the reference start's
                ' clock time.
                If DateDiff(DateInterval.Minute, TimeValue(CStr(Me.getDatumBis)), TimeValue(CStr(Referenztermin.getDatumVon))) >= 0 Then Return True
                Return False
            End If
            Return False
        Else
            If DateDiff(DateInterval.Minute, Me.getDatumBis, Referenztermin.getDatumVon) >= 0 Then Return True Else Return False
        End If

    End Function

    ''' <summary>
    ''' Appointments that only touch, where one ends exactly when the other starts, do not overlap.
    ''' </summary>
    Overridable Function isOverlapping(ByVal Referenztermin As ClassTermin, ByVal Referenzdatum As Date) As Boolean
        If isAfter(Referenztermin, Referenzdatum) Then Return False
        If isBefore(Referenztermin, Referenzdatum) Then Return False
        If Referenztermin.istSerie AndAlso Not CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumVon.Date) AndAlso Not CType(Referenztermin, ClassSerienTermin).findetStattAm(Me.getDatumBis.Date) Then Return False
        Return True
    End Function

    Overridable Function isValidAt(ByVal zeitpunkt As Date) As Boolean
        ' Only the calendar days are compared, inclusively. For example, 01.03 14:00 to 02.03 08:00
        ' is valid at 02.03 23:59.
        If Me.getDatumVon.Date <= zeitpunkt.Date And zeitpunkt.Date <= Me.getDatumBis.Date Then Return True Else Return False
    End Function
End Class
