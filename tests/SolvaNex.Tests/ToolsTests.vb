Imports System.Drawing
Imports SolvaNex
Imports Xunit

Public Class ToolsTests

    <Fact>
    Public Sub compareVersionsnummern_VergleichtTeilweiseAlsZahlen()
        Assert.Equal(-1, compareVersionsnummern("1.9.0.0", "1.10"))
        Assert.Equal(0, compareVersionsnummern("2.0", "2.0.0.0"))
        Assert.Equal(1, compareVersionsnummern("2.1", "2.0.9"))
    End Sub

    <Fact>
    Public Sub LizenztextInDerDatenbank_WirdVerschluesseltUndZurueckgelesen()
        Dim text As String = "name=Dr. Müller" & vbCrLf & "city=Köln" & vbCrLf
        Dim gespeichert As String = String2CryptedASC(text)

        Assert.Matches("^([0-9]{3})+$", gespeichert)
        Assert.NotEqual(String2CryptedASC(text, "a", "b"), gespeichert)
        Assert.Equal(text, CryptedASC2String(gespeichert))
        Assert.Equal(text, CryptedASC2String(String2CryptedASC(text, "key1", "key2"), "key1", "key2"))
        Assert.Equal("", CryptedASC2String(""))
    End Sub

    <Fact>
    Public Sub Color_FromHex_GleichtDemPixelEinesBildes()
        Using bmp As New Bitmap(2, 1)
            bmp.SetPixel(0, 0, Color.FromArgb(&H6E, &H6E, &H6E))
            bmp.SetPixel(1, 0, Color.Black)
            Assert.Equal(bmp.GetPixel(0, 0), FormTools.Color_FromHex("#6e6e6e"))
            Assert.Equal(bmp.GetPixel(1, 0), FormTools.Color_FromHex("#000000"))
        End Using
    End Sub

    <Fact>
    Public Sub Schriftfarbe_HellerHintergrundSchwarz_DunklerWeiss()
        Assert.True(FormTools.Color_GetBlackAsForeColor(FormTools.Color_FromHex("#e3e3e4"), 196))
        Assert.False(FormTools.Color_GetBlackAsForeColor(FormTools.Color_FromHex("#6e6e6e"), 196))
        Assert.False(FormTools.Color_GetBlackAsForeColor(FormTools.Color_FromHex("#66c0b7"), 196))
        Assert.Equal(Color.Black.ToArgb, FormTools.Color_Komplementaerfarbe(FormTools.Color_FromHex("#ffffff")).ToArgb)
    End Sub

    <Fact>
    Public Sub SettingsRegistry_LiegtWoUpdateFromServerLiest()
        Const app As String = "SolvaNexTests"
        Dim settings As New Class_SettingsRegistry(app)
        Try
            Assert.Equal("vorgabe", settings.GetStr("ServerUNC", "vorgabe"))
            settings.SetStr("ServerUNC", "\\server\IxnoVan")

            Assert.Equal("\\server\IxnoVan", settings.GetStr("ServerUNC", ""))
            Using rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software").OpenSubKey("Praxis-Projekt").OpenSubKey(app)
                Assert.Equal("\\server\IxnoVan", rk.GetValue("ServerUNC"))
            End Using
        Finally
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\Praxis-Projekt\" & app, False)
        End Try
    End Sub

End Class
