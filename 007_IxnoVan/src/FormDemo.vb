''' <summary>
''' Informational dialog that lists the demo version's restrictions. Its texts are localised through
''' i18n on load, and its only button closes it.
''' </summary>
Public Class FormDemo

    Private Sub FormDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lokalisierung
        setContext()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

#Region "Kontext"
    '############################################################################
    '#### Kontext ###############################################################
    '############################################################################
    Private Sub setContext()
        Me.Text = i18n("Demo")
        Me.Button1.Text = i18n("OK")
        ' Every line except the last ends with vbNewLine, so the label shows one restriction per
        ' line with no trailing blank line.
        Me.Label1.Text = i18n("This is a calender demoversion with following restrictions:") & vbNewLine
        ' The limit 300 is passed apart from the text, for its %0 placeholder, so the translated
        ' strings do not carry the number.
        Me.Label1.Text += i18n(" - only %0 dates possible", CStr(300)) & vbNewLine
        Me.Label1.Text += i18n(" - dates can not be deleted") & vbNewLine
        Me.Label1.Text += i18n(" - no printing")
    End Sub
#End Region

End Class
