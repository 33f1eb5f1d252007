''' <summary>
''' Class_FormStyle
''' 
''' declare me and call me as a public variable
''' also not forget to Dispose/Nothing

''' </summary>
Public Class Class_FormStyle

#Region "Eigenschaften der Mask"

    Dim WithEvents ThisForm As Qios.DevSuite.Components.Ribbon.QRibbonForm
    Dim WithEvents PicBox_Head As PictureBox  ' Bar oberhalb Montagekolonnen
    Private Panel_Head As Panel   ' Zur Anzeige der Kolonne
    Private Panel_Rand As Panel
    Private imgBackground As Bitmap
    Private bActivated As Boolean = False
    Private Bezeichnung As String = "<leer>"
    Private FormWorker As Threading.Thread
    Private RandFarbe As Color = Color.FromArgb(70, 70, 70) ' Border-Color Form

#End Region

#Region "Private Sub-Function"

    ''' <summary>
    ''' TheForm must be a QRibbonForm, because it is assigned to a field of that type, whose colour
    ''' scheme and events are used below.
    ''' </summary>
    Public Sub New(ByRef TheForm As Form, ByVal FormTitel As String)
        ThisForm = TheForm

        ThisForm.BackColor = MaskStyle.Color_Body_HG_d
        ThisForm.ColorScheme.RibbonFormBackground1.SetColor("VistaBlack", MaskStyle.Color_Body_HG_d)
        ThisForm.ColorScheme.RibbonFormInactiveBackground1.SetColor("VistaBlack", MaskStyle.Color_Body_HG_d)
        ThisForm.ColorScheme.RibbonFormBorder.SetColor("VistaBlack", RandFarbe)
        ThisForm.ColorScheme.RibbonFormInactiveBorder.SetColor("VistaBlack", RandFarbe)
        ThisForm.Appearance.BorderWidth = 3

        'Füllen der Panels
        Panel_Head = New Panel
        With Panel_Head
            .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            .Location = New Point(0, 28)
            .Name = "Panel_Head"
            ' The starting width comes from the form. The Left and Right anchors then stretch the
            ' panel, and the picture box inside it, as the form resizes.
            .Size = New Size(ThisForm.Width, 80)
            .BackgroundImageLayout = ImageLayout.Stretch
        End With
        
        'Darstellungselemente in Panel Darstellung einfügen und platzieren
        'Bereich (Titelzeile) Panel1
        PicBox_Head = New PictureBox
        PicBox_Head.Location = New Point(0, 0)
        PicBox_Head.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        PicBox_Head.BackgroundImageLayout = ImageLayout.Stretch
        Panel_Head.Controls.Add(PicBox_Head)

        ThisForm.Controls.Add(Panel_Head)
        Bezeichnung = FormTitel
        ' This runs last because SetForm reads the panel size and Bezeichnung, which are set
        ' above.
        Call Me.SetForm()

    End Sub

    ''' <summary>
    ''' Alles zeichnen
    ''' </summary>
    Private Sub SetForm()
        'Grafische Elemente zeichnen

        Try
            ' The picture box is resized to the panel on every redraw, so the new bitmap always
            ' matches the current banner size.
            PicBox_Head.Size = Panel_Head.Size

            ' Bitmaps erstellen  
            Dim bitmap_Head As New Bitmap(PicBox_Head.Width, PicBox_Head.Height)
            ' Grafiken aus den Bitmaps erzeugen 
            Dim Grafik_Head As Graphics
            Grafik_Head = Graphics.FromImage(bitmap_Head)
            Dim rect As Rectangle
            Dim rectImg As Rectangle

            ' Head-Panel, Hintergrundbild Strecken 
            rect = New Rectangle(0, 0, PicBox_Head.Width, PicBox_Head.Height)
            rectImg = New Rectangle(0, 0, MaskStyle.Head_Background_mi.Width, MaskStyle.Head_Background_mi.Height)
            ' The whole source image is stretched to fill the banner rectangle.
            Grafik_Head.DrawImage(MaskStyle.Head_Background_mi, rect, rectImg, GraphicsUnit.Pixel)

            Dim Fahnenweite As Integer
            ' Flag width by form width, for example: 200 gives 180, 300 gives 225, 500 gives 250,
            ' 900 gives 300.
            Select Case ThisForm.Width
                Case 0 To 250
                    Fahnenweite = ThisForm.Width - 20
                Case 251 To 350
                    Fahnenweite = CInt((ThisForm.Width / 2) * 1.5)
                Case 351 To 550
                    Fahnenweite = CInt(ThisForm.Width / 2)
                Case Is > 551
                    Fahnenweite = CInt(ThisForm.Width / 3)
                Case Else
                    Fahnenweite = CInt(ThisForm.Width / 2)
            End Select
            ' The flag starts at the left edge, halfway down the banner. At a height of 80 that is
            ' y = 40.
            MaskStyle.FahneZeichnen(Grafik_Head, New Point(0, (CInt(PicBox_Head.Height / 2))), Fahnenweite, MaskStyle.Color_Cockpit_HG, Bezeichnung)

            ' Bild erstellen und Grafik entsorgen 
            Dim oldImage As Image = PicBox_Head.BackgroundImage
            PicBox_Head.BackgroundImage = bitmap_Head
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ' The Graphics and the previous background are disposed here. The new bitmap is still
            ' in use as the picture box's background.
            Grafik_Head.Dispose()

        Catch ex As Exception
            ' The banner stays as it was until the next redraw.
        End Try
     
    End Sub
     
    Private Sub ThisForm_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisForm.ResizeEnd
    End Sub

    ''' <summary>
    ''' SizeChanged fires repeatedly while the form is being resized, so the banner is redrawn at
    ''' every intermediate size.
    ''' </summary>
    Private Sub ThisForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisForm.SizeChanged
        Call Me.SetForm()
    End Sub

#End Region

End Class
