''' <summary>
''' User control with a headline, a main text box and a placeholder box; the properties read and
''' write the child controls directly, and a button restores a preset default text after asking the
''' user.
''' </summary>
Public Class uc_Text

    Public Property Headline() As String
        Get
            Return lbl_Head1.Text
        End Get
        Set(ByVal value As String)
            lbl_Head1.Text = value
        End Set
    End Property

    Public Property MainText() As String
        Get
            Return txt_Text.Text
        End Get
        Set(ByVal value As String)
            txt_Text.Text = value
        End Set
    End Property

    Public Property Platzhalter() As String
        Get
            Return txt_Platzhalter.Text
        End Get
        Set(ByVal value As String)
            txt_Platzhalter.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other properties, this value lives only in the field and stays empty until a
    ''' caller sets it.
    ''' </summary>
    Private _Standardtext As String = ""
    Public Property Standardtext() As String
        Get
            Return _Standardtext
        End Get
        Set(ByVal value As String)
            _Standardtext = value
        End Set
    End Property

    ''' <summary>
    ''' The question defaults to No; on Yes the main text is replaced by Standardtext, which clears
    ''' it if no default was set.
    ''' </summary>
    Private Sub btn_Standardtexte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Standardtexte.Click
        If MessageBox.Show("Wollen Sie Ihre Daten überschreiben?", "Frage", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                           MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Me.txt_Text.Text = _Standardtext
        End If
    End Sub
End Class
