Imports Xunit
Imports IxnoVan

''' <summary>
''' Rules of ModuleGlobal: overlap, maximum per hour, CrLf conversion, print lines. The module is
''' Friend, so it is called through reflection; the appointments are handed in as lists.
''' </summary>
<Collection("Datenbank")>
Public Class ModuleGlobalTests

    Private Shared ReadOnly Modul As Type = GetType(ClassTermin).Assembly.GetType("IxnoVan.ModuleGlobal", True)

    Private Shared Function Rufe(ByVal methode As String, ByVal ParamArray args() As Object) As Object
        For Each m As Reflection.MethodInfo In Modul.GetMethods()
            If m.Name = methode AndAlso m.GetParameters.Length = args.Length Then Return m.Invoke(Nothing, args)
        Next
        Throw New MissingMethodException("ModuleGlobal", methode)
    End Function

    ''' <summary>
    ''' Appointment on 4 March 2024 from hh:mm for dauer minutes on the given resources.
    ''' </summary>
    Private Shared Function Termin(ByVal id As Integer, ByVal hh As Integer, ByVal mm As Integer, ByVal dauer As Integer, ByVal ParamArray ress() As Integer) As ClassTermin
        Dim t As New ClassTermin
        t.setID(id)
        t.setDatumVon(New Date(2024, 3, 4, hh, mm, 0))
        t.setDatumBis(t.getDatumVon.AddMinutes(dauer))
        For Each r As Integer In ress
            t.addRessource(r)
        Next
        Return t
    End Function

    Private Shared Function Liste(ByVal ParamArray termine() As ClassTermin) As ClassTerminCollection
        Dim c As New ClassTerminCollection
        For Each t As ClassTermin In termine
            c.Add(t)
        Next
        Return c
    End Function

    <Fact>
    Public Sub Ueberschneidung_GiltNurAufDerRessource()
        Dim vorhanden As ClassTermin = Termin(1, 10, 0, 60, 1)
        Dim primaer As ClassTermin = Termin(2, 14, 0, 60, 4)
        primaer.addPrimaryRessource(3)
        Dim termine As ClassTerminCollection = Liste(vorhanden, primaer)

        Assert.True(CBool(Rufe("isAppointmentOverlapping", Termin(0, 10, 30, 60), 1, termine)))
        Assert.False(CBool(Rufe("isAppointmentOverlapping", Termin(0, 10, 30, 60), 2, termine)))
        ' Eine primäre Ressource belegt ebenso.
        Assert.True(CBool(Rufe("isAppointmentOverlapping", Termin(0, 14, 30, 15), 3, termine)))
    End Sub

    <Fact>
    Public Sub Ueberschneidung_AnschlussterminUndDerTerminSelbstZaehlenNicht()
        Dim termine As ClassTerminCollection = Liste(Termin(1, 10, 0, 60, 1))

        Assert.False(CBool(Rufe("isAppointmentOverlapping", Termin(0, 11, 0, 30), 1, termine)))
        ' Derselbe Termin (gleiche ID), nur verschoben, stößt sich nicht an sich selbst.
        Assert.False(CBool(Rufe("isAppointmentOverlapping", Termin(1, 10, 15, 30), 1, termine)))
    End Sub

    <Fact>
    Public Sub MaxTermineInStunde_LiestDieRegelDerRessource()
        Dim args() As Object = {"1:4:true; 2:2:false", 2, True}
        Assert.Equal(2, CInt(Modul.GetMethod("MaxTermineInStunde").Invoke(Nothing, args)))
        Assert.False(CBool(args(2)))

        args = New Object() {"1:4:true; 2:2:false", 1, False}
        Assert.Equal(4, CInt(Modul.GetMethod("MaxTermineInStunde").Invoke(Nothing, args)))
        Assert.True(CBool(args(2)))

        ' Ohne Eintrag keine Begrenzung.
        args = New Object() {"1:4:true; 2:2:false", 3, False}
        Assert.Equal(-1, CInt(Modul.GetMethod("MaxTermineInStunde").Invoke(Nothing, args)))
    End Sub

    <Fact>
    Public Sub AnzahlTermineInStunde_ZaehltBeginneDieserStundeOhneDenTerminSelbst()
        Dim andererTag As ClassTermin = Termin(5, 10, 10, 10, 1)
        andererTag.setDatumVon(andererTag.getDatumVon.AddDays(1))
        andererTag.setDatumBis(andererTag.getDatumBis.AddDays(1))
        Dim termine As ClassTerminCollection = Liste(Termin(1, 10, 0, 30, 1), Termin(2, 10, 45, 30, 1), Termin(3, 11, 0, 30, 1),
                                                     Termin(4, 10, 15, 30, 2), andererTag)
        Dim zeitpunkt As New Date(2024, 3, 4, 10, 20, 0)

        Assert.Equal(2, CInt(Rufe("AnzahlTermineInStunde", 1, zeitpunkt, Termin(0, 10, 20, 10, 1), termine)))
        Assert.Equal(1, CInt(Rufe("AnzahlTermineInStunde", 1, zeitpunkt, Termin(2, 10, 20, 10, 1), termine)))
    End Sub

    <Fact>
    Public Sub MaxTermineInStundeErreicht_AbDerHoechstzahl()
        Dim termine As ClassTerminCollection = Liste(Termin(1, 10, 0, 30, 1), Termin(2, 10, 30, 30, 1))
        Dim zeitpunkt As New Date(2024, 3, 4, 10, 20, 0)

        ' Zwei von höchstens zwei belegt: ein neuer Termin ist zu viel.
        Assert.True(CBool(Rufe("MaxTermineInStundeErreicht", "1:2:false", 1, zeitpunkt, Termin(0, 10, 20, 10, 1), termine, False)))
        ' Wird Termin 2 nur bearbeitet, bleibt es bei zwei.
        Assert.False(CBool(Rufe("MaxTermineInStundeErreicht", "1:2:false", 1, zeitpunkt, Termin(2, 10, 20, 10, 1), termine, False)))
    End Sub

    <Fact>
    Public Sub CrLfUndTextSindUmkehrungenVoneinander()
        Dim webText As String = "Zeile 1<br>Zeile 2<br><br>Ende"
        Dim bearbeitet As String = CStr(Rufe("ConvertText2CrLf", webText))

        Assert.Equal("Zeile 1" & vbCrLf & "Zeile 2" & vbCrLf & vbCrLf & "Ende", bearbeitet)
        Assert.Equal(webText, CStr(Rufe("ConvertCrLf2Text", bearbeitet)))
    End Sub

    ''' <summary>
    ''' Appointment whose print rows are fixed, so no resources need to be loaded.
    ''' </summary>
    Private Class DruckTermin
        Inherits ClassTermin
        Private ReadOnly Zeilen As String()()
        Public Sub New(ByVal ParamArray zeilen As String()())
            Me.Zeilen = zeilen
        End Sub
        Public Overrides Function getEintragListe(ByVal alsDauer As Boolean, ByVal nurUhrzeit As Boolean) As ArrayList
            Return New ArrayList(Zeilen)
        End Function
    End Class

    <Fact>
    Public Sub Druckzeilen_FolgenDenTerminenMitTrennzeileBeiLinien()
        Dim a1() As String = {"04.03.2024 10:00", "04.03.2024 10:30", "Kontrolle", "Dr. A"}
        Dim a2() As String = {"", "", "zweite Zeile", ""}
        Dim b1() As String = {"04.03.2024 11:00", "04.03.2024 11:15", "Impfung", "Dr. B"}

        Dim zeilen As ArrayList = CType(Rufe("convertToPrintlines", New ArrayList From {New DruckTermin(a1, a2), New DruckTermin(b1)}), ArrayList)

        Dim erwartet As New ArrayList From {a1, a2}
        If CBool(Rufe("getPrintSettingWithLines")) Then erwartet.Add(New String() {"-", "-", "-", "-"})
        erwartet.Add(b1)
        Assert.Equal(erwartet.Count, zeilen.Count)
        For i As Integer = 0 To erwartet.Count - 1
            Assert.Equal(CType(erwartet(i), String()), CType(zeilen(i), String()))
        Next
        ' Ohne Termine gibt es nichts zu drucken.
        Assert.Null(Rufe("convertToPrintlines", New ArrayList))
    End Sub

End Class
