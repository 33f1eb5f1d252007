''' <summary>
''' Shows a reminder dialog for one appointment. The caller must hand the appointment over with
''' setTermin before the form loads, because Load reads it to fill the label. On OK, the form either
''' moves the repeat-reminder time later by the chosen minutes or turns the reminder off and zeroes
''' that time. Either way it saves the change to the database and closes.
''' </summary>
Public Class FormErinnern
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private myTermin As ClassTermin
    Private MyStyle As Class_FormStyle_RoundCorner

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        If cbx_wiederErinnern.Checked Then
            ' The combo holds strings, and Load selects index 0, so this parses "5" unless the
            ' user picks another value.
            Dim tempMinutes As Integer = Integer.Parse(Me.cmb_erinnern.SelectedItem)
            ' Adds to the stored value, so repeated snoozes build up, e.g. 10 plus "15" gives 25.
            myTermin.setWiederErinnernZeit(myTermin.getWiederErinnernZeit() + tempMinutes)
            DBUpdateTerminErinnern(myTermin)
        Else
            myTermin.setReminder(False)
            myTermin.setWiederErinnernZeit(0)
            DBUpdateTerminErinnern(myTermin)
        End If

        Me.Close()
    End Sub

    Private Sub cbx_wiederErinnern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbx_wiederErinnern.CheckedChanged
        ' The minutes list can only be changed while the repeat box is ticked.
        Me.cmb_erinnern.Enabled = CType(sender, CheckBox).Checked
    End Sub

    Private Sub FormErinnern_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyStyle = New Class_FormStyle_RoundCorner(Me, "Erinnerung", False, True, False, False)
        Me.StartPosition = FormStartPosition.CenterScreen
        setContext()
        initErinnernZeiten()
        cbx_wiederErinnern.Checked = False
        lbl_termin.Text = myTermin.getEintragListeKurz(getPrintSettingEnddateAsDuration(), getPrintSettingEnddateOnlyTime())
    End Sub

    Private Sub initErinnernZeiten()
        cmb_erinnern.Items.Add("5")
        cmb_erinnern.Items.Add("10")
        cmb_erinnern.Items.Add("15")
        cmb_erinnern.Items.Add("20")
        cmb_erinnern.Items.Add("30")
        cmb_erinnern.Items.Add("45")
        cmb_erinnern.SelectedIndex = 0
        cmb_erinnern.Enabled = False
    End Sub

    Private Sub setContext()
        Me.Text = i18n("Reminder") + " " + Format(Now, "HH:mm")
        btn_ok.Text = i18n("OK")
        cbx_wiederErinnern.Text = i18n("Remind again?")
    End Sub

    Public Sub setTermin(ByVal newTermin As ClassTermin)
        myTermin = newTermin
    End Sub

    Private Sub FormErinnern_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Runs on every close, including the title-bar close, so the appointment's window is
        ' always unregistered by its ID.
        removeRemindWindow(myTermin.getID)
    End Sub
End Class
