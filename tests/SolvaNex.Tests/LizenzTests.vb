Imports System.Windows.Forms
Imports SolvaNex
Imports Xunit

''' <summary>
''' The licence check as 007 runs it (LizenzPruefen): Class_Licence built from the licence text kept
''' in tbl_Settings, CheckIt(False, False). Each faulty licence must leave the demo.
''' </summary>
Public Class LizenzTests

    Private Const Einschraenkungen As String = "- Es kann nicht gedruckt werden"

    ''' <summary>
    ''' Runs aktion; a timer closes the first open window of type T once bereit holds, and tells
    ''' whether it was shown.
    ''' </summary>
    Private Shared Function FensterGezeigt(Of T As Form)(ByVal aktion As Action, Optional ByVal bereit As Func(Of T, Boolean) = Nothing) As Boolean
        Dim gezeigt As Boolean = False
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                       If f IsNot Nothing AndAlso (bereit Is Nothing OrElse bereit(f)) Then
                                           gezeigt = True
                                           f.Close()
                                       End If
                                   End Sub
            timer.Start()
            aktion()
        End Using
        Return gezeigt
    End Function

    Private Shared Function Pruefen(ByVal strLicence As String, ByRef demoGezeigt As Boolean) As Class_Licence
        Dim lic As New Class_Licence(Einschraenkungen, "", "localhost", strLicence, True)
        demoGezeigt = FensterGezeigt(Of frm_Demo)(Sub() lic.CheckIt(False, False))
        Return lic
    End Function

    ''' <summary>
    ''' Opens the activation dialog (SetLicence) and reads what it shows once its server check is
    ''' done: the product the licence is written for and whether only activation by phone is left.
    ''' </summary>
    Private Shared Function Freischaltung(ByVal lic As Class_Licence, ByRef produkt As String, ByRef telefonisch As Boolean) As Boolean
        Dim p As String = ""
        Dim t As Boolean = False
        Dim gezeigt As Boolean = FensterGezeigt(Of frm_LicenceGenerator2008)(
            Sub() lic.SetLicence(),
            Function(f)
                If f.Controls.Find("panel_online", True)(0).Visible Then Return False
                p = f.Controls.Find("cbx_Product", True)(0).Text
                t = CType(f.Controls.Find("rbtn_telefon", True)(0), RadioButton).Checked
                Return True
            End Function)
        produkt = p
        telefonisch = t
        Return gezeigt
    End Function

    ''' <summary>
    ''' The product and the ID (the licence server's MAC, here this computer's; shorter than 5
    ''' characters it is "nix") a licence on this computer is bound to.
    ''' </summary>
    Private Shared Function DiesesGeraet(ByRef produkt As String) As String
        Dim lic As New Class_Licence(Einschraenkungen, "", "localhost", "", True)
        Freischaltung(lic, produkt, False)
        Dim id As String = lic.GetUniquePCID
        If id.Length < 5 Then id = "nix"
        Return id
    End Function

    ''' <summary>
    ''' A licence text as SetLicence writes it for an online licence.
    ''' </summary>
    Private Shared Function LizenzText(ByVal produkt As String, ByVal uid As String, ByVal checkSum As String, ByVal gueltigBis As Date) As String
        Return String.Join(vbCrLf, New String() {"application=" & produkt, "name=Dr. Muster", "company=Praxis Muster",
            "street=Musterstraße 1", "zip=12345", "city=Musterstadt", "KVNR=", "UniqueID=" & uid, "Options=0503",
            "Version=1.0", "ActivationDate=" & Date.Now.AddYears(-1).ToShortDateString,
            "LastOnlineCheck=" & New Date(1900, 1, 1).ToShortDateString, "Email=praxis@example.org", "Active=true",
            "CheckSum=" & checkSum, "GueltigBis=" & gueltigBis.ToShortDateString, "Online=true", "LicenceCode=ABC"}) & vbCrLf
    End Function

    ''' <summary>
    ''' The checksum SetLicence writes: GenerateChecksum(data) * GenerateChecksum(ID without ":").
    ''' </summary>
    Private Shared Function PassendePruefsumme(ByVal produkt As String, ByVal uid As String) As String
        Dim summe As Func(Of String, Integer) = Function(s) 9999 + s.Sum(Function(c) Asc(c))
        Return (summe(produkt & "Dr. MusterPraxis MusterMusterstraße 112345Musterstadt0503") * summe(uid.Replace(":", ""))).ToString
    End Function

    <Fact>
    Public Sub OhneLizenz_BleibtDemoUndZeigtDenDemohinweis()
        Dim demoGezeigt As Boolean
        Dim lic As Class_Licence = Pruefen(CryptedASC2String(""), demoGezeigt)

        Assert.True(lic.isDemo)
        Assert.True(demoGezeigt)
        Assert.False(lic.AllowUpdate)
    End Sub

    <Fact>
    Public Sub PruefsummePasstNicht_BleibtDemo()
        Dim produkt As String = ""
        Dim uid As String = DiesesGeraet(produkt)
        Dim demoGezeigt As Boolean
        Dim lic As Class_Licence = Pruefen(LizenzText(produkt, uid, "123456789", Date.Today.AddYears(5)), demoGezeigt)

        Assert.True(lic.isDemo)
        Assert.True(demoGezeigt)
        Assert.Equal("Musterstadt", lic.LicenceCity)
    End Sub

    <Fact>
    Public Sub AbgelaufeneLizenz_BleibtDemo()
        Dim produkt As String = ""
        Dim uid As String = DiesesGeraet(produkt)
        Dim demoGezeigt As Boolean
        Dim lic As Class_Licence = Pruefen(LizenzText(produkt, uid, PassendePruefsumme(produkt, uid), Date.Today.AddDays(-1)), demoGezeigt)

        Assert.True(lic.isDemo)
        Assert.True(demoGezeigt)
        Assert.Equal(Date.Today.AddDays(-1), lic.LicenceValidThru)
    End Sub

    <Fact>
    Public Sub SetLicence_OeffnetDieFreischaltung_OhneServerNurTelefonisch()
        Dim lic As New Class_Licence(Einschraenkungen, "", "localhost", "", True)
        Dim produkt As String = ""
        Dim telefonisch As Boolean

        Assert.True(Freischaltung(lic, produkt, telefonisch))
        Assert.True(telefonisch)
        Assert.True(lic.isDemo)
    End Sub

End Class
