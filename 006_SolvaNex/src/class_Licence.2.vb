Partial Public Class Class_Licence

    ''' <summary>
    ''' The licence check (CheckIt): reads and checks the licence (CheckLicence). A missing, altered
    ''' or expired licence, or one for another application, leaves the application in demo mode and
    ''' shows the demo window with the limits; a licence entered there is checked again on closing.
    ''' </summary>
    Private Sub thr_CheckLicence()
        b_isDemo = Not LicenceHolds()
        If b_isDemo Then
            Dim frm As New frm_Demo(ApplicationLicenceName, Limiters, sLicenceFolder, sLicenceMAC)
            frm.ShowGenerateLicenceButton = showButtonGenerateLicence
            b_FormIsOpen = True
            frm.ShowDialog()
            b_FormIsOpen = False
            frm.Dispose()
            b_isDemo = Not LicenceHolds()
        End If
        ' Only an online licence has a licence code the server knows (options, updates).
        b_allowUpdate = Not b_isDemo And GlobalLicence.Online
    End Sub

    Private Function LicenceHolds() As Boolean
        Dim oLicence As New Licence
        Dim ok As Boolean = CheckLicence(oLicence, sLicenceFolder, sLicenceMAC)
        GlobalLicence = oLicence
        Return ok And oLicence.application = ApplicationLicenceName
    End Function

End Class
