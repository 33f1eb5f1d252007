Imports System.Globalization
Imports System.Threading
Imports DBArchivierung
Imports Xunit

''' <summary>
''' Which days a series appointment falls on (findetStattAm), as the archive run loads series with it.
''' The tests run under the German culture the program is used in.
''' </summary>
Public Class SerienTerminTests
    Implements IDisposable

    Private ReadOnly vorherKultur As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    Private Function Serie(ByVal von As Date, ByVal muster As ClassSerienTermin.musterwerte, ByVal schrittweite As Integer) As ClassSerienTermin
        Dim st As New ClassSerienTermin
        st.setDatumVon(von.AddHours(9))
        st.setDatumBis(New Date(2029, 12, 31, 10, 0, 0))
        st.setMuster(muster)
        st.setSchrittweite(schrittweite)
        Return st
    End Function

    <Fact>
    Public Sub Taeglich_mit_Anzahl_endet_nach_der_letzten_Wiederholung()
        Dim st = Serie(#3/2/2026#, ClassSerienTermin.musterwerte.taeglich, 2)
        st.setEnde(ClassSerienTermin.endewerte.anzahl)
        st.setAnzahl(3)

        Assert.True(st.findetStattAm(#3/6/2026#))
        Assert.False(st.findetStattAm(#3/3/2026#))
        Assert.False(st.findetStattAm(#3/8/2026#))
    End Sub

    <Fact>
    Public Sub Woechentlich_mit_Schrittweite_2_ueberspringt_jede_zweite_Woche()
        ' Monday 2.3.2026, Monday and Thursday.
        Dim st = Serie(#3/2/2026#, ClassSerienTermin.musterwerte.woechentlich, 2)
        st.setzeMontag()
        st.setzeDonnerstag()

        Assert.True(st.findetStattAm(#3/5/2026#))
        Assert.False(st.findetStattAm(#3/9/2026#))
        Assert.False(st.findetStattAm(#3/12/2026#))
        Assert.True(st.findetStattAm(#3/16/2026#))
    End Sub

    <Fact>
    Public Sub Monatlich_beginnt_im_Folgemonat_wenn_der_Tag_schon_vorbei_ist()
        Dim st = Serie(#1/20/2026#, ClassSerienTermin.musterwerte.monatlich, 2)
        st.setTagDesMonats(15)

        Assert.True(st.findetStattAm(#2/15/2026#))
        Assert.False(st.findetStattAm(#3/15/2026#))
        Assert.True(st.findetStattAm(#4/15/2026#))
    End Sub

    <Fact>
    Public Sub Jaehrlich_nimmt_die_Schrittweite_als_Monat()
        ' 10 March lies before the start in 2026, so the first time is 10.3.2027.
        Dim st = Serie(#6/1/2026#, ClassSerienTermin.musterwerte.jaehrlich, 3)
        st.setTagDesMonats(10)
        st.setEnde(ClassSerienTermin.endewerte.anzahl)
        st.setAnzahl(1)

        Assert.True(st.findetStattAm(#3/10/2027#))
        Assert.False(st.findetStattAm(#4/10/2027#))
        Assert.False(st.findetStattAm(#3/10/2028#))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Thread.CurrentThread.CurrentCulture = vorherKultur
    End Sub
End Class
