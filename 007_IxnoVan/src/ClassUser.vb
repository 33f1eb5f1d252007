''' <summary>
''' Der angemeldete Benutzer und seine Rechte.
''' Solange in Tbl_User_User_Name kein Benutzer steht, ist die Benutzerverwaltung aus (siehe
''' frmUserAdmin): dann gibt es keinen Anmeldedialog und alle Rechte und Ressourcen sind erlaubt.
''' Sonst gelten die Rechte des Users und seiner Gruppen aus der Datenbank, wobei ein verweigertes
''' Recht immer vor einem erlaubten steht (DBUser_GetRechte_S_ByID), und nur die dem User
''' zugewiesenen Ressourcen (Tbl_User_Ressourcen).
''' </summary>
Public Class ClassUser

    ' -1 = nicht angemeldet, 0 = angemeldet ohne Benutzerverwaltung, sonst User_ID
    Private UserID As Integer = -1
    Private UserName As String = ""

    Public Function GetUserName() As String
        Return UserName
    End Function

    ''' <summary>
    ''' Name, der im Anmeldedialog vorgeschlagen wird.
    ''' </summary>
    Public Sub SetUserName(ByVal Name As String)
        UserName = Name
    End Sub

    ''' <summary>
    ''' Zeigt den Anmeldedialog, bis Name und Passwort stimmen. False, wenn abgebrochen wurde.
    ''' </summary>
    Public Function UserAnmelden() As Boolean
        Dim Hinweis As String = ""

        If DBUser_GetAnzahlBenutzer() = 0 Then
            UserID = 0
            Return True
        End If

        Do
            Using frm As New FormUserAnmelden(UserName)
                frm.SetHinweisText(Hinweis)
                If frm.ShowDialog() <> DialogResult.OK Then Return False
                If Anmelden(frm.GetUsername(), frm.GetPasswort()) Then Return True
                UserName = frm.GetUsername()
            End Using
            Hinweis = i18n("Username or password is wrong!")
        Loop
    End Function

    ''' <summary>
    ''' Prüft Name und Passwort in der Datenbank und meldet den User bei Erfolg an.
    ''' </summary>
    Public Function Anmelden(ByVal Name As String, ByVal Passwort As String) As Boolean
        ' (UserName, Pass, Vorname, Nachname, UserID); UserID "0", wenn kein Satz passt
        Dim Daten As String() = DBUser_GetUserByNameAndPass(Name, Passwort)
        If Daten(4) Is Nothing OrElse CInt(Daten(4)) <= 0 Then Return False
        UserID = CInt(Daten(4))
        UserName = Daten(0)
        Return True
    End Function

    Public Sub UserAbmelden()
        UserID = -1
    End Sub

    ''' <summary>
    ''' Recht nach seiner Bezeichnung in Tbl_User_Rechte (wie in Rechte.list).
    ''' </summary>
    Public Function IstBerechtigt(ByVal Recht As String) As Boolean
        If UserID < 0 Then Return False
        If UserID = 0 Then Return True
        Dim Rechte As String() = DBUser_GetRechte_S_ByID(UserID)
        Return Rechte IsNot Nothing AndAlso Array.IndexOf(Rechte, Recht) >= 0
    End Function

    Public Function IstBerechtigtRess(ByVal RessourcenID As Integer) As Boolean
        If UserID < 0 Then Return False
        If UserID = 0 Then Return True
        Dim Ressourcen As Integer() = DBUser_GetRessourcen_ByUserID(UserID)
        Return Ressourcen IsNot Nothing AndAlso Array.IndexOf(Ressourcen, RessourcenID) >= 0
    End Function

End Class
