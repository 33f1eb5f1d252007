' Fetches the price list as RTF bytes from the web service when the form loads and shows it
' read-only in the rich text box.
Imports System.IO

Public Class Form_WebTermin_Preisliste

    Private Sub Form_WebTermin_Preisliste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim WebTermin_Preisliste As de.ixnovan.online.WebServiceApp = New de.ixnovan.online.WebServiceApp
        Dim byte_preisliste() As Byte
        Dim strm As MemoryStream
        byte_preisliste = WebTermin_Preisliste.Get_WebTermin_Preisliste()
        ' The bytes are wrapped in a stream so that LoadFile can read them as rich text without a
        ' file.
        strm = New MemoryStream(byte_preisliste)
        rtb_Preisliste.LoadFile(strm, RichTextBoxStreamType.RichText)

        rtb_Preisliste.AutoWordSelection = True
        rtb_Preisliste.ReadOnly = True

    End Sub
End Class
