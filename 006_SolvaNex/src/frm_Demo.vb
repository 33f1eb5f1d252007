''' <summary>
''' Demo notice that shows the application name and restriction text, keeps btn_go disabled until
''' Timer1 ticks, and can open the licence generator with the folder and identifier given to the
''' constructor; ShowGenerateLicenceButton must be set before the form loads to take effect.
''' </summary>
Public Class frm_Demo
    Private sLicenceFolder As String = ""
    Private sLicenceMAC As String = ""
    Private ApplicationLicenceName As String = ""
    Private Limiters As String = ""
    Public ShowGenerateLicenceButton As Boolean = True

    Public Sub New(ByVal ApplicationName As String, ByVal Einschraenkungen As String, ByVal LizenzFolder As String, ByVal UniqueID As String)

        InitializeComponent()
        ApplicationLicenceName = ApplicationName
        Limiters = Einschraenkungen
        sLicenceFolder = LizenzFolder
        sLicenceMAC = UniqueID


    End Sub

    Private Sub FormDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setContext()
        Me.TopMost = True
        Me.btn_ActivateLicence.Visible = ShowGenerateLicenceButton
        ' Shapes the panel and then the form using their sizes at load time, so later resizing is
        ' not reflected.
        FormTools.abrunden(Panel_Main, 0, 0, Panel_Main.Width, Panel_Main.Height, 30)
        FormTools.abrunden(Me, 0, 0, Me.Width, Me.Height, 40)
    End Sub
    Private Sub btn_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_go.Click
        Me.Close()
    End Sub
    Private Sub setContext()
        Me.Text = "Demo"
        btn_go.Enabled = False
        Label1.Text = "Dies ist eine " & ApplicationLicenceName & " Demoversion mit folgenden Einschränkungen:" & vbCrLf
        Label1.Text &= Limiters
    End Sub

    ''' <summary>
    ''' Ends the waiting period set in setContext by enabling and showing btn_go.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        btn_go.Enabled = True
        btn_go.Visible = True
    End Sub

    Private Sub btn_ActivateLicence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ActivateLicence.Click
        Dim frm As frm_LicenceGenerator2008
        frm = New frm_LicenceGenerator2008(ApplicationLicenceName, sLicenceFolder, sLicenceMAC)
        ' TopMost and visibility are dropped while the dialog is open so this form cannot cover
        ' it, then restored once it closes.
        Me.TopMost = False
        Me.Visible = False
        frm.ShowDialog()
        Me.TopMost = True
        Me.Visible = True
    End Sub
End Class
