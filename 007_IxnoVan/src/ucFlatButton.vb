' A user control that acts as a flat button by swapping the background image of the picture box
' pb_Image between normal, hover, pressed and checked images. Mouse handlers on pb_Image pick the
' image for each pointer state. In check mode, a click toggles the checked flag and SetChecked
' shows either the checked or the normal image. Outside check mode SetChecked does nothing. Every
' click raises ButtonWurdeGeklickt.
Imports System.Windows.Forms

Public Class ucFlatButton

#Region "Attributes"


    Private _Image As Image
    Private _ImageChecked As Image
    Private _ImageHover As Image
    Private _ImageClick As Image
    ''' <summary>
    ''' Checked only changes the shown image while this is True, because SetChecked ignores it
    ''' otherwise.
    ''' </summary>
    Private _IsCheckmode As Boolean = False
    Private _checked As Boolean = False
    Private _ImageLayout As ImageLayout = ImageLayout.None
#End Region

#Region "Properites"
    Property ImageClick() As Image
        Get
            Return _ImageClick
        End Get
        Set(ByVal value As Image)
            _ImageClick = value
        End Set
    End Property
    Property ImageHover() As Image
        Get
            Return _ImageHover
        End Get
        Set(ByVal value As Image)
            _ImageHover = value
        End Set
    End Property
    Property ImageChecked() As Image
        Get
            Return _ImageChecked
        End Get
        Set(ByVal value As Image)
            _ImageChecked = value

        End Set
    End Property
    Property Image() As Image
        Get
            Return _Image
        End Get
        Set(ByVal value As Image)
            _Image = value
            ' The normal image is shown at once, even on a checked button in check mode, until
            ' SetChecked next runs.
            Me.pb_Image.BackgroundImage = _Image

        End Set
    End Property
    Property IsCheckmode() As Boolean
        Get
            Return _IsCheckmode
        End Get
        Set(ByVal value As Boolean)
            ' The image is not refreshed here, so the new mode shows only on the next Checked set,
            ' click or mouse leave.
            _IsCheckmode = value

        End Set
    End Property
    Property [Checked]() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            _checked = value
            ' Outside check mode the flag is stored but the image is left unchanged.
            Me.SetChecked()

        End Set
    End Property
    Property ImageLayout() As ImageLayout
        Get
            Return _ImageLayout
        End Get
        Set(ByVal value As ImageLayout)
            _ImageLayout = value
            pb_Image.BackgroundImageLayout = _ImageLayout
        End Set
    End Property

#End Region

#Region "Events"
    ''' <summary>
    ''' The event is raised with Nothing as e, so handlers must not read it.
    ''' </summary>
    Public Event ButtonWurdeGeklickt(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
#End Region

#Region "Private methods"
    Private Sub ucFlatButton_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Images and layout assigned before Load are applied here, and SetChecked then swaps
            ' in the checked image if needed.
            Me.pb_Image.BackgroundImage = Me._Image
            pb_Image.BackgroundImageLayout = _ImageLayout
            SetChecked()
            pb_Image.BorderStyle = BorderStyle.None
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetChecked()
        If Me.IsCheckmode Then
            If Me._checked Then
                Me.pb_Image.BackgroundImage = Me._ImageChecked
            Else
                Me.pb_Image.BackgroundImage = Me._Image
            End If

        End If
    End Sub

    Private Sub pb_Image_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_Image.Click
        If Me.IsCheckmode Then
            ' The flag is toggled before the event is raised, so handlers read the new Checked
            ' value.
            Me._checked = Not Me._checked
            SetChecked()
        End If
        RaiseEvent ButtonWurdeGeklickt(Me, Nothing)
    End Sub

    Private Sub pb_Image_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_Image.MouseEnter
        ' A checked button keeps its image on hover, even outside check mode if Checked was set.
        If Me._checked Then Exit Sub
        Me.pb_Image.BackgroundImage = _ImageHover
    End Sub

    Private Sub pb_Image_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_Image.MouseLeave
        If Me.IsCheckmode Then
            Me.SetChecked()
        Else
            Me.pb_Image.BackgroundImage = _Image
        End If
    End Sub

    Private Sub pb_Image_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_Image.MouseDown
        ' Only the left button shows the pressed image.
        Select Case e.Button

            Case System.Windows.Forms.MouseButtons.Left
                Me.pb_Image.BackgroundImage = _ImageClick
        End Select
    End Sub

    Private Sub pb_Image_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_Image.MouseUp
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left
                ' MouseUp comes before Click, so this shows the old state and the Click handler
                ' then toggles it and refreshes the image. Outside check mode the hover image
                ' returns because the pointer is still over the control.
                If Me.IsCheckmode Then
                    Me.SetChecked()
                Else
                    Me.pb_Image.BackgroundImage = _ImageHover
                End If
        End Select
    End Sub
#End Region

End Class
