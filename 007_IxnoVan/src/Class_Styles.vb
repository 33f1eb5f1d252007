''' <summary>
''' Holds the shared drawing resources for a calendar-style view and draws one tinted header flag.
''' The constructor fills the Color fields from hex strings and loads every Image field from the
''' Styles folder under the startup path. Callers then read these public fields directly.
''' FahneZeichnen builds a three-part header (left cap, stretched middle, right cap) from the
''' Head_Mask sizes, fills each part with a color, draws the mask images over the fills and writes a
''' label on top. Font hands out a new Verdana font that the caller must dispose.
''' </summary>
Public Class Class_Styles

    ''' <summary>
    ''' Header background pieces. The li, re and mi fields are loaded from the links, rechts and
    ''' mitte files; Head_Background comes from the single full background file.
    ''' </summary>
    Public Head_Background As Image
    Public Head_Background_li As Image
    Public Head_Background_re As Image
    Public Head_Background_mi As Image

    ''' <summary>
    ''' Same header pieces as above, loaded from the files carrying the _today suffix so a second
    ''' look can be drawn.
    ''' </summary>
    Public Head_Background_li_today As Image
    Public Head_Background_re_today As Image
    Public Head_Background_mi_today As Image

    ''' <summary>
    ''' FahneZeichnen reads the Width and Height of these instances to size its left, middle and
    ''' right rectangles, so changing these images moves and resizes the flag.
    ''' </summary>
    Public Head_Mask_links As Image
    Public Head_Mask_Flaeche As Image
    Public Head_Mask_rechts As Image
    ''' <summary>
    ''' Loaded from the rechts_today mask file, alongside the plain right mask.
    ''' </summary>
    Public Head_Mask_rechts_today As Image

    ''' <summary>
    ''' Loaded from the rechts_sw mask file.
    ''' </summary>
    Public Head_Mask_rechts_sw As Image

    ''' <summary>
    ''' Body edge and separator images. Trenner_Voll and Trenner_Halb come from the vollestunde and
    ''' halbestunde separator files.
    ''' </summary>
    Public Body_links As Image
    Public Body_rechts As Image
    Public Body_TageZusammen_links As Image
    Public Body_TageZusammen_rechts As Image
    Public Body_Trenner_Voll As Image
    Public Body_Trenner_Halb As Image

    ''' <summary>
    ''' _today counterparts of the body images, each loaded from the file of the same name with the
    ''' _today suffix.
    ''' </summary>
    Public Body_links_today As Image
    Public Body_rechts_today As Image
    Public Body_TageZusammen_links_today As Image
    Public Body_TageZusammen_rechts_today As Image
    Public Body_Trenner_Voll_today As Image
    Public Body_Trenner_Halb_today As Image

    ''' <summary>
    ''' Each navigation button has three images (normal, hover, click), so a control can swap its
    ''' picture per mouse state.
    ''' </summary>
    Public Button_Nav_heute As Image
    Public Button_Nav_heute_hover As Image
    Public Button_Nav_heute_click As Image
    Public Button_Nav_links As Image
    Public Button_Nav_links_hover As Image
    Public Button_Nav_links_click As Image
    Public Button_Nav_rechts As Image
    Public Button_Nav_rechts_hover As Image
    Public Button_Nav_rechts_click As Image

    ''' <summary>
    ''' Same three-state set as the plain navigation buttons, loaded from the Cockpit variants of
    ''' the button files.
    ''' </summary>
    Public Button_Cockpit_Nav_heute As Image
    Public Button_Cockpit_Nav_heute_hover As Image
    Public Button_Cockpit_Nav_heute_click As Image
    Public Button_Cockpit_Nav_links As Image
    Public Button_Cockpit_Nav_links_hover As Image
    Public Button_Cockpit_Nav_links_click As Image
    Public Button_Cockpit_Nav_rechts As Image
    Public Button_Cockpit_Nav_rechts_hover As Image
    Public Button_Cockpit_Nav_rechts_click As Image


    ''' <summary>
    ''' Buttons 1, 7, 14 and 31 each get four images; the extra _checked image lets a selected
    ''' button look different from the others.
    ''' </summary>
    Public Button_Nav_1 As Image
    Public Button_Nav_1_checked As Image
    Public Button_Nav_1_hover As Image
    Public Button_Nav_1_click As Image
    Public Button_Nav_7 As Image
    Public Button_Nav_7_checked As Image
    Public Button_Nav_7_hover As Image
    Public Button_Nav_7_click As Image
    Public Button_Nav_14 As Image
    Public Button_Nav_14_checked As Image
    Public Button_Nav_14_hover As Image
    Public Button_Nav_14_click As Image
    Public Button_Nav_31 As Image
    Public Button_Nav_31_checked As Image
    Public Button_Nav_31_hover As Image
    Public Button_Nav_31_click As Image
    Public Button_Nav_Trenner As Image


    ''' <summary>
    ''' Top, middle and bottom background slices for the cockpit area, loaded as JPEG files.
    ''' </summary>
    Public Cockpit_HG_oben As Image
    Public Cockpit_HG_mitte As Image
    Public Cockpit_HG_unten As Image

    ''' <summary>
    ''' Top, middle and bottom slices for the clock background, loaded from PNG files rather than
    ''' JPEG.
    ''' </summary>
    Public Cockpit_Uhr_HG_oben As Image
    Public Cockpit_Uhr_HG_mitte As Image
    Public Cockpit_Uhr_HG_unten As Image

    ''' <summary>
    ''' Appointment marker images. Erledigt, NichtErledigt and ErledigtInaktiv come from the gruen,
    ''' rot and inaktiv files.
    ''' </summary>
    Public Termin_Ampel_privat As Image
    Public Termin_Ampel_Erledigt As Image
    Public Termin_Ampel_NichtErledigt As Image
    Public Termin_Ampel_ErledigtInaktiv As Image

    ''' <summary>
    ''' Checked and unchecked pictures for an option marker. The checked image is a PNG and the
    ''' unchecked one a JPEG.
    ''' </summary>
    Public Termin_Ampel_Option1_Checked As Image
    Public Termin_Ampel_Option1_Unchecked As Image

    ''' <summary>
    ''' Colors assigned from hex strings in the constructor. For example, Color_Body_HG_d_today gets
    ''' #ccccce, a shade darker than Color_Body_HG_d at #e3e3e4.
    ''' </summary>
    Public Color_Head_Font As Color
    Public Color_Body_Font As Color
    Public Color_Body_HG_d As Color
    Public Color_Body_HG_d_today As Color
    Public Color_Body_HG_h As Color
    Public Color_Cockpit_Font As Color
    Public Color_Cockpit_HG As Color
    Public Color_Termin_HG As Color
    Public Color_Uhrzeit As Color

    ''' <summary>
    ''' Returns a new Font on every call, sized in points (GraphicsUnit.Point), so Font(12) gives 12
    ''' pt Verdana; the caller owns it and must dispose it, as FahneZeichnen does with Using.
    ''' </summary>
    Public Function Font(ByVal FontHeight As Integer) As Drawing.Font
        Return New Drawing.Font("Verdana", FontHeight, FontStyle.Regular, GraphicsUnit.Point)
    End Function

    ''' <summary>
    ''' Loads everything in one Try block. The colors come first, so they are set even if an image
    ''' file fails. The first failing Image.FromFile jumps to the Catch, and every image field after
    ''' it keeps Nothing.
    ''' </summary>
    Sub New()
        Try
            Color_Head_Font = SolvaNex.FormTools.Color_FromHex("#6e6e6e")
            Color_Body_Font = SolvaNex.FormTools.Color_FromHex("#6e6e6e")
            Color_Body_HG_d = SolvaNex.FormTools.Color_FromHex("#e3e3e4")
            Color_Body_HG_d_today = SolvaNex.FormTools.Color_FromHex("#ccccce")
            Color_Body_HG_h = SolvaNex.FormTools.Color_FromHex("#eeeeef")
            Color_Cockpit_Font = SolvaNex.FormTools.Color_FromHex("#000000")
            Color_Cockpit_HG = SolvaNex.FormTools.Color_FromHex("#66c0b7")
            Color_Termin_HG = SolvaNex.FormTools.Color_FromHex("#FFFFFF")


            ' Image.FromFile keeps each file open for as long as the Image object lives, so these
            ' files stay locked while this instance holds them.
            Head_Background = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund.jpg")
            Head_Background_li = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_links.jpg")
            Head_Background_re = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_rechts.jpg")
            Head_Background_mi = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_mitte.jpg")
            Head_Background_li_today = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_links_today.jpg")
            Head_Background_re_today = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_rechts_today.jpg")
            Head_Background_mi_today = Image.FromFile(Application.StartupPath + "/Styles/pk_RessKopf_Hintergrund_mitte_today.jpg")

            Head_Mask_rechts = Image.FromFile(Application.StartupPath + "/Styles/PK_Maske-RessKopf-rechts.png")
            Head_Mask_rechts_today = Image.FromFile(Application.StartupPath + "/Styles/PK_Maske-RessKopf-rechts_today.png")
            Head_Mask_links = Image.FromFile(Application.StartupPath + "/Styles/PK_Maske-RessKopf-links.png")
            Head_Mask_Flaeche = Image.FromFile(Application.StartupPath + "/Styles/PK_Maske-RessKopf-flaeche.png")

            Head_Mask_rechts_sw = Image.FromFile(Application.StartupPath + "/Styles/PK_Maske-RessKopf-rechts_sw.png")

            Body_links = Image.FromFile(Application.StartupPath + "/Styles/pk_Maske-Ress-links.jpg")
            Body_rechts = Image.FromFile(Application.StartupPath + "/Styles/pk_Maske-Ress-rechts.jpg")
            Body_links_today = Image.FromFile(Application.StartupPath + "/Styles/pk_Maske-Ress-links_today.jpg")
            Body_rechts_today = Image.FromFile(Application.StartupPath + "/Styles/pk_Maske-Ress-rechts_today.jpg")
            Body_TageZusammen_links = Image.FromFile(Application.StartupPath + "/Styles/pk_TageZusammen_Rand_links.jpg")
            Body_TageZusammen_rechts = Image.FromFile(Application.StartupPath + "/Styles/pk_TageZusammen_Rand_rechts.jpg")
            Body_Trenner_Halb = Image.FromFile(Application.StartupPath + "/Styles/pk_Ress-Trenner-halbestunde.jpg")
            Body_Trenner_Voll = Image.FromFile(Application.StartupPath + "/Styles/pk_Ress-Trenner-vollestunde.jpg")

            Body_TageZusammen_links_today = Image.FromFile(Application.StartupPath + "/Styles/pk_TageZusammen_Rand_links_today.jpg")
            Body_TageZusammen_rechts_today = Image.FromFile(Application.StartupPath + "/Styles/pk_TageZusammen_Rand_rechts_today.jpg")
            Body_Trenner_Halb_today = Image.FromFile(Application.StartupPath + "/Styles/pk_Ress-Trenner-halbestunde_today.jpg")
            Body_Trenner_Voll_today = Image.FromFile(Application.StartupPath + "/Styles/pk_Ress-Trenner-vollestunde_today.jpg")

            Button_Nav_Trenner = Image.FromFile(Application.StartupPath + "/Styles/pk_button_trenner.jpg")

            Button_Nav_heute = Image.FromFile(Application.StartupPath + "/Styles/pk_button_heute.jpg")
            Button_Nav_heute_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_heute_click.jpg")
            Button_Nav_heute_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_heute_hover.jpg")
            Button_Nav_links = Image.FromFile(Application.StartupPath + "/Styles/pk_button_links.jpg")
            Button_Nav_links_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_links_click.jpg")
            Button_Nav_links_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_links_hover.jpg")
            Button_Nav_rechts = Image.FromFile(Application.StartupPath + "/Styles/pk_button_rechts.jpg")
            Button_Nav_rechts_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_rechts_click.jpg")
            Button_Nav_rechts_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_rechts_hover.jpg")

            Button_Cockpit_Nav_heute = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_heute.jpg")
            Button_Cockpit_Nav_heute_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_heute_click.jpg")
            Button_Cockpit_Nav_heute_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_heute_hover.jpg")
            Button_Cockpit_Nav_links = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_links.jpg")
            Button_Cockpit_Nav_links_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_links_click.jpg")
            Button_Cockpit_Nav_links_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_links_hover.jpg")
            Button_Cockpit_Nav_rechts = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_rechts.jpg")
            Button_Cockpit_Nav_rechts_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_rechts_click.jpg")
            Button_Cockpit_Nav_rechts_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_Cockpit_rechts_hover.jpg")

            Button_Nav_1 = Image.FromFile(Application.StartupPath + "/Styles/pk_button_1.jpg")
            Button_Nav_1_checked = Image.FromFile(Application.StartupPath + "/Styles/pk_button_1_checked.jpg")
            Button_Nav_1_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_1_hover.jpg")
            Button_Nav_1_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_1_click.jpg")
            Button_Nav_7 = Image.FromFile(Application.StartupPath + "/Styles/pk_button_7.jpg")
            Button_Nav_7_checked = Image.FromFile(Application.StartupPath + "/Styles/pk_button_7_checked.jpg")
            Button_Nav_7_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_7_hover.jpg")
            Button_Nav_7_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_7_click.jpg")
            Button_Nav_14 = Image.FromFile(Application.StartupPath + "/Styles/pk_button_14.jpg")
            Button_Nav_14_checked = Image.FromFile(Application.StartupPath + "/Styles/pk_button_14_checked.jpg")
            Button_Nav_14_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_14_hover.jpg")
            Button_Nav_14_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_14_click.jpg")
            Button_Nav_31 = Image.FromFile(Application.StartupPath + "/Styles/pk_button_31.jpg")
            Button_Nav_31_checked = Image.FromFile(Application.StartupPath + "/Styles/pk_button_31_checked.jpg")
            Button_Nav_31_hover = Image.FromFile(Application.StartupPath + "/Styles/pk_button_31_hover.jpg")
            Button_Nav_31_click = Image.FromFile(Application.StartupPath + "/Styles/pk_button_31_click.jpg")


            Cockpit_HG_mitte = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_HG_mitte.jpg")
            Cockpit_HG_oben = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_HG_oben.jpg")
            Cockpit_HG_unten = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_HG_unten.jpg")

            Cockpit_Uhr_HG_mitte = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_Uhr_HG_mitte.png")
            Cockpit_Uhr_HG_oben = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_Uhr_HG_oben.png")
            Cockpit_Uhr_HG_unten = Image.FromFile(Application.StartupPath + "/Styles/pk_Cockpit_Uhr_HG_unten.png")

            Termin_Ampel_Erledigt = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_ampel_gruen.jpg")
            Termin_Ampel_NichtErledigt = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_ampel_rot.png")
            Termin_Ampel_ErledigtInaktiv = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_ampel_inaktiv.png")

            Termin_Ampel_Option1_Checked = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_ampel_Option1_Checked.png")
            Termin_Ampel_Option1_Unchecked = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_ampel_Option1_Unchecked.jpg")

            Termin_Ampel_privat = Image.FromFile(Application.StartupPath + "/Styles/pk_termin_privat.jpg")

        Catch ex As Exception
            ' The error is only shown in a message box; the constructor still completes, so
            ' callers get an object with some fields possibly Nothing.
            MessageBox.Show("Fehler Class_Style: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the flag at Pos, with Breite as the width of the middle part. The left cap sits
    ''' entirely left of Pos.X and the right cap starts at Pos.X + Breite. Example with a left mask
    ''' 8 wide and Breite 100 at Pos.X 50: the left cap covers 42 to 50, the middle 50 to 150, and
    ''' the right cap starts at 150.
    ''' </summary>
    Sub FahneZeichnen(ByRef g As Graphics, ByVal Pos As Point, ByVal Breite As Integer, ByVal Farbe As Color, ByVal Text As String)
        ' The left cap ends exactly at Pos.X because its X is shifted back by the mask's own
        ' width.
        Dim Rect As New Rectangle(Pos.X - Head_Mask_links.Width, Pos.Y, Head_Mask_links.Width, Head_Mask_links.Height)
        ' The gradient runs from Farbe to Farbe, so it paints a single flat color over the
        ' rectangle.
        Dim LinkerPin As New Drawing2D.LinearGradientBrush(Rect, Farbe, Farbe, 0, True)
        ' Each part is filled first and then has its mask image drawn on top, so the image lies
        ' above the color.
        g.FillRectangle(LinkerPin, Rect)
        ' The brush is disposed right after use and the same variable then gets a new brush for
        ' the next part, so each GDI+ brush is freed before the next is made.
        LinkerPin.Dispose()
        ' The image is drawn from MaskStyle, while the rectangle sizes come from this instance's
        ' Head_Mask fields.
        g.DrawImage(MaskStyle.Head_Mask_links, Rect)

        ' The middle part uses the Flaeche mask's height but the caller's Breite. DrawImage
        ' stretches the mask image across the whole Breite.
        Rect = New Rectangle(Pos.X, Pos.Y, Breite, Head_Mask_Flaeche.Height)
        LinkerPin = New Drawing2D.LinearGradientBrush(Rect, Farbe, Farbe, 0, True)

        g.FillRectangle(LinkerPin, Rect)
        LinkerPin.Dispose()
        g.DrawImage(MaskStyle.Head_Mask_Flaeche, Rect)

        ' The right cap uses the right mask's natural size, placed directly after the middle part.
        Rect = New Rectangle(Pos.X + Breite, Pos.Y, Head_Mask_rechts.Width, Head_Mask_rechts.Height)
        LinkerPin = New Drawing2D.LinearGradientBrush(Rect, Farbe, Farbe, 0, True)

        g.FillRectangle(LinkerPin, Rect)
        LinkerPin.Dispose()
        g.DrawImage(MaskStyle.Head_Mask_rechts, Rect)

        ' The text box starts 10 pixels right of Pos.X and spans Breite by the middle part's
        ' height. It is typed Object, so the DrawString overload is chosen at run time.
        Dim r2 As Object = New RectangleF(Pos.X + 10, Pos.Y, Breite, Head_Mask_Flaeche.Height)
        Dim sfCentered As New StringFormat()
        ' NoClip lets text longer than the box run past its right edge instead of being cut off.
        sfCentered.FormatFlags = StringFormatFlags.NoClip
        ' Near alignment puts the text at the left of the box, and LineAlignment Center centers it
        ' vertically in the flag.
        sfCentered.Alignment = StringAlignment.Near
        sfCentered.LineAlignment = StringAlignment.Center
        ' The text color is chosen from the fill color Farbe with threshold argument 196. Farbe is
        ' passed ByVal, so overwriting it here does not change the caller's value.
        If SolvaNex.FormTools.Color_GetBlackAsForeColor(Farbe, 196) Then
            ' On True, the text takes the color returned by Color_Komplementaerfarbe for white.
            Farbe = SolvaNex.FormTools.Color_Komplementaerfarbe(SolvaNex.FormTools.Color_FromHex("#ffffff"))
        Else
            ' On False, the text is drawn in plain white.
            Farbe = SolvaNex.FormTools.Color_FromHex("#ffffff")
        End If
        ' Using disposes both the font from Font(12) and the text brush when the block ends, even
        ' if DrawString throws.
        Using TextFont As Drawing.Font = Font(12), TextBrush As New SolidBrush(Farbe)
            g.DrawString(Text, TextFont, TextBrush, r2, sfCentered)
        End Using
        ' StringFormat is not inside the Using block, so it is disposed here by hand; an exception
        ' in DrawString would skip this line.
        sfCentered.Dispose()


    End Sub

End Class
