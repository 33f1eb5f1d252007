' Turns an existing form into a borderless rounded window with its own title bar, frame and window
' buttons. The constructor builds a header panel, title buttons, a resize grip, a frame panel and
' a background picture box, stacks them on the form and calls SetForm. SetForm redraws the header
' image, clips the form to a rounded outline and, through RandZeichnen, clips the frame panel to a
' thin ring. SetForm has to run again whenever the form's size changes, and the resize grip, the
' maximize button and Refresh all call it. Dragging the header moves the form and dragging the
' grip resizes it; both paths share MousePos and MousePressed, which are set on mouse down and
' cleared on mouse up.
Public Partial Class Class_FormStyle_RoundCorner


    Dim Panel_Head As Panel
    Dim Panel_Rand As Panel
    ''' <summary>
    ''' The form being styled; WithEvents lets the Handles clauses below react to its events.
    ''' </summary>
    Private WithEvents ThisForm As System.Windows.Forms.Form
    Private WithEvents PicBox_Head As PictureBox
    Private WithEvents PicBox_Back As PictureBox
    Private WithEvents Panel_ChangeSize As Panel
    Private WithEvents NavBtn_Close As Qios.DevSuite.Components.QButton
    Private WithEvents NavBtn_Maximize As Qios.DevSuite.Components.QButton
    Private WithEvents NavBtn_Minimize As Qios.DevSuite.Components.QButton
    Private WithEvents Timer_1Sek As Timer

    Dim _NurSchliessen As Boolean
    Dim _Sizable As Boolean
    Dim imgBackground As Bitmap
    Dim bActivated As Boolean = False
    ''' <summary>
    ''' Title text drawn in the header; the constructor replaces this default with FormTitel before
    ''' the first SetForm.
    ''' </summary>
    Dim Bezeichnung As String = "<leer>"
    ''' <summary>
    ''' Holds the most recently started resize thread; each grip MouseMove while pressed replaces
    ''' it.
    ''' </summary>
    Dim FormWorker As Threading.Thread

    'Mausposition
    Dim MousePos As Point
    Dim MousePosDif As Point
    ''' <summary>
    ''' During a header drag, MousePos holds the cursor's offset from the form's top-left corner;
    ''' during a resize it holds the click point inside the grip. MousePressed is set by either
    ''' MouseDown and cleared by either MouseUp.
    ''' </summary>
    Dim MousePressed As Boolean = False


    ''' <summary>
    ''' Field initializers run when the object is created, so Image.FromFile throws and construction
    ''' fails if any of these four files is missing from the Styles folder.
    ''' </summary>
    Dim bmpR As Bitmap = Bitmap.FromFile(Application.StartupPath & "/Styles/PK_Schatten_rechts.png")
    Dim bmpU As Bitmap = Bitmap.FromFile(Application.StartupPath & "/Styles/PK_Schatten_unten.png")
    Dim bmpL As Bitmap = Bitmap.FromFile(Application.StartupPath & "/Styles/PK_Schatten_links.png")
    Dim bmpO As Bitmap = Bitmap.FromFile(Application.StartupPath & "/Styles/PK_Schatten_oben.png")


#Region "New und Init"
    ''' <summary>
    ''' The form is changed in place: its border is removed, its back colour is replaced and child
    ''' controls are added. Sizable decides whether the grip is added at all, and the three Show
    ''' flags decide which buttons join the header.
    ''' </summary>
    Public Sub New(ByRef TheForm As System.Windows.Forms.Form, FormTitel As String, Optional Sizable As Boolean = True, Optional ShowClose As Boolean = True, Optional ShowMaximize As Boolean = True, Optional ShowMinimize As Boolean = True)
        Dim artop As Integer = 10
        Dim arleft As Integer = 10

        ThisForm = TheForm
        ThisForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ThisForm.BackColor = MaskStyle.Color_Body_HG_d

        'PANEL KOPF
        Panel_Head = New Panel
        ' Anchored left and right, so the header keeps the form's width on resize; its fixed
        ' height of 80 sets the header picture's height and the vertical middle (40) that SetForm
        ' uses.
        Panel_Head.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Panel_Head.Location = New Point(0, 0)
        Panel_Head.Name = "Panel_Head"
        Panel_Head.Size = New Size(ThisForm.Width, 80)

        'Kopfgrafik
        PicBox_Head = New PictureBox
        PicBox_Head.Location = New Point(0, 0)

        'Hintergrundgrafik
        PicBox_Back = New PictureBox
        PicBox_Back.Location = New Point(0, 0)
        PicBox_Back.Size = New Size(ThisForm.Width, ThisForm.Height)
        ' Covers the whole form and stretches with it; ImageLayout.None draws any background image
        ' at its own size from the top-left corner.
        PicBox_Back.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        PicBox_Back.BackgroundImageLayout = ImageLayout.None

        'Panel Größe ChangeSize
        Panel_ChangeSize = New Panel
        Panel_ChangeSize.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Panel_ChangeSize.BackColor = SystemColors.ActiveCaption
        ' The grip ends up in the form's background colour, so only the size cursor marks it.
        Panel_ChangeSize.BackColor = ThisForm.BackColor
        Panel_ChangeSize.Cursor = Cursors.SizeNWSE
        Panel_ChangeSize.Size = New Size(20, 20)
        ' Sits flush in the bottom-right corner; the bottom-right anchor keeps it there while the
        ' form grows or shrinks.
        Panel_ChangeSize.Location = New Point(ThisForm.Width - Panel_ChangeSize.Width, ThisForm.Height - Panel_ChangeSize.Height)
        Panel_ChangeSize.Name = "Panel_ChangeSize"


        'Close-Button
        NavBtn_Close = New Qios.DevSuite.Components.QButton
        NavBtn_Close.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ' Background, border and text colours are set for the VistaBlack scheme entry, giving a
        ' flat single-colour button with white text; the other two buttons repeat this.
        NavBtn_Close.ColorScheme.ButtonBackground1.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Close.ColorScheme.ButtonBackground2.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Close.ColorScheme.ButtonBorder.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Close.ColorScheme.ButtonText.SetColor("VistaBlack", Color.White, False)
        NavBtn_Close.Image = Nothing
        NavBtn_Close.Size = New Size(21, 23)
        NavBtn_Close.Location = New Point(Panel_Head.Width - arleft - NavBtn_Close.Width, artop)
        NavBtn_Close.Name = "NavBtn_Close"
        NavBtn_Close.TabIndex = 9
        NavBtn_Close.Text = "X"

        'Maximize-Button
        NavBtn_Maximize = New Qios.DevSuite.Components.QButton
        NavBtn_Maximize.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        NavBtn_Maximize.ColorScheme.ButtonBackground1.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Maximize.ColorScheme.ButtonBackground2.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Maximize.ColorScheme.ButtonBorder.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Maximize.ColorScheme.ButtonText.SetColor("VistaBlack", Color.White, False)
        NavBtn_Maximize.Image = Nothing
        NavBtn_Maximize.Size = New Size(21, 23)
        NavBtn_Maximize.Location = New Point(Panel_Head.Width - arleft - NavBtn_Close.Width - NavBtn_Maximize.Width, artop)
        NavBtn_Maximize.Name = "NavBtn_Maximize"
        NavBtn_Maximize.TabIndex = 10
        NavBtn_Maximize.Text = "O"

        'Minimize-Button
        NavBtn_Minimize = New Qios.DevSuite.Components.QButton
        NavBtn_Minimize.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        NavBtn_Minimize.ColorScheme.ButtonBackground1.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Minimize.ColorScheme.ButtonBackground2.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Minimize.ColorScheme.ButtonBorder.SetColor("VistaBlack", Color.FromArgb(102, 192, 183), False)
        NavBtn_Minimize.ColorScheme.ButtonText.SetColor("VistaBlack", Color.White, False)
        NavBtn_Minimize.Image = Nothing
        NavBtn_Minimize.Size = New Size(21, 23)
        NavBtn_Minimize.Location = New Point(Panel_Head.Width - arleft - NavBtn_Close.Width - NavBtn_Maximize.Width - NavBtn_Minimize.Width, artop)
        NavBtn_Minimize.Name = "NavBtn_Minimize"
        NavBtn_Minimize.TabIndex = 11
        NavBtn_Minimize.Text = "_"

        'Timer_1Sek
        Timer_1Sek = New Timer
        ' Used as a one-shot: the Tick handler clears bActivated and disables the timer again.
        Timer_1Sek.Interval = 1000
        Timer_1Sek.Enabled = False


        'Panel Rand
        Panel_Rand = New Panel
        Panel_Rand.Location = New Point(0, 0)
        Panel_Rand.Size = New Size(ThisForm.Width, ThisForm.Height)
        ' Filled with the cockpit colour; SetForm clips it to a 2-pixel ring, so only the frame
        ' shows.
        Panel_Rand.BackColor = MaskStyle.Color_Cockpit_HG
        Panel_Rand.Name = "Panel_Rand"
        ThisForm.Controls.Add(Panel_Rand)


        If ShowClose = True Then
            Panel_Head.Controls.Add(NavBtn_Close)
        End If
        If ShowMaximize = True Then
            Panel_Head.Controls.Add(NavBtn_Maximize)
        End If
        If ShowMinimize = True Then
            Panel_Head.Controls.Add(NavBtn_Minimize)
        End If
        ' Added after the buttons, so the picture box lies beneath them in the header.
        Panel_Head.Controls.Add(PicBox_Head)

        ' Windows Forms stacks earlier-added controls on top and PicBox_Back (added last) lies
        ' behind everything. Its clip region reduces Panel_Rand to a thin frame ring; the header
        ' and the size grip are put just above it, so they get the mouse even where a child's
        ' clip region does not pass clicks through (Mono).
        ThisForm.Controls.Add(Panel_Head)
        ThisForm.Controls.SetChildIndex(Panel_Head, ThisForm.Controls.GetChildIndex(Panel_Rand))
        If Sizable Then
            ThisForm.Controls.Add(Panel_ChangeSize)
            ThisForm.Controls.SetChildIndex(Panel_ChangeSize, ThisForm.Controls.GetChildIndex(Panel_Rand))
        End If
        ThisForm.Controls.Add(PicBox_Back)


        ' These are the final button positions. The first shown button sits 50 pixels in from the
        ' right edge at y 4, and each further one steps left by its width. On a 400-pixel form
        ' with all three shown, Close is at x 350, Maximize at 329 and Minimize at 308; without
        ' Close, Maximize takes 350.
        Dim artmp As Integer = ThisForm.Width - 20 - 30
        If ShowClose Then
            NavBtn_Close.Location = New Point(artmp, 4)
            artmp = artmp - NavBtn_Close.Width
        End If
        If ShowMaximize Then
            NavBtn_Maximize.Location = New Point(artmp, 4)
            artmp = artmp - NavBtn_Maximize.Width
        End If
        If ShowMinimize Then
            NavBtn_Minimize.Location = New Point(artmp, 4)
        End If


        Bezeichnung = FormTitel

        ' Draws header, outline and frame for the starting size before any handler runs.
        SetForm()

        ' MouseDown is wired here, while MouseMove and MouseUp use Handles clauses.
        AddHandler PicBox_Head.MouseDown, AddressOf PicBox_Head_MouseDown
        AddHandler Panel_ChangeSize.MouseDown, AddressOf Panel_ChangeSize_MouseDown
    End Sub
    ''' <summary>
    ''' Redraws for the form's current size, for callers that resize the form from outside.
    ''' </summary>
    Sub Refresh()
        SetForm()
    End Sub

    Private Sub SetShadow()
        Try


        Catch ex As Exception

        End Try

    End Sub


    Private Sub ThisForm_Activated(sender As System.Object, e As System.EventArgs) Handles ThisForm.Activated

    End Sub


    Private Sub Timer_1Sek_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_1Sek.Tick
        bActivated = False
        Timer_1Sek.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds everything that depends on the form's size: the header bitmap, the form region and
    ''' the frame ring. Any exception triggers one nested retry guarded by SetFormRetrying; a
    ''' failure in that retry is swallowed, and the previous drawing stays.
    ''' </summary>
    Private Sub SetForm()
        Try
            'Kopfgrafik
            PicBox_Head.Size = Panel_Head.Size

            ' Sized like the header picture, which has just been sized to the header panel (form
            ' width by 80).
            Dim bmpTmp As New Bitmap(PicBox_Head.Width, PicBox_Head.Height)
            Dim grTmp As Graphics = Graphics.FromImage(bmpTmp)
            Dim leinr As New Rectangle(0, 0, PicBox_Head.Width, PicBox_Head.Height)
            Dim lausr As New Rectangle(0, 0, MaskStyle.Head_Background_mi.Width, MaskStyle.Head_Background_mi.Height)
            ' Stretches the header background from its full source size over the whole bitmap.
            grTmp.DrawImage(MaskStyle.Head_Background_mi, leinr, lausr, GraphicsUnit.Pixel)

            ' The flag width follows the form width: 200 gives 180, 300 gives 225, 400 gives 200
            ' and 900 gives 300. The divisions are floating point, and the assignment to Integer
            ' rounds the result. A width of exactly 551 reaches Case Else and also gets half.
            Dim fhwidth As Integer
            Select Case ThisForm.Width
                Case 0 To 250
                    fhwidth = ThisForm.Width - 20
                Case 251 To 350
                    fhwidth = ThisForm.Width / 2 * 1.5
                Case 351 To 550
                    fhwidth = ThisForm.Width / 2
                Case Is > 551
                    fhwidth = ThisForm.Width / 3
                Case Else
                    fhwidth = ThisForm.Width / 2
            End Select
            ' The flag starts 4 pixels in at the header's vertical middle and carries the title
            ' text.
            MaskStyle.FahneZeichnen(grTmp, New Point(4, PicBox_Head.Height / 2), fhwidth, MaskStyle.Color_Cockpit_HG, Bezeichnung)

            ' The new image is assigned before the old one is disposed, so the picture box never
            ' holds a disposed image.
            Dim oldHeadImage As Image = PicBox_Head.BackgroundImage
            PicBox_Head.BackgroundImage = bmpTmp
            If oldHeadImage IsNot Nothing Then oldHeadImage.Dispose()
            grTmp.Dispose()

            'Rand zeichnen
            Panel_Rand.Size = ThisForm.Size
            'Hintergrundfläche mit Rahmen
            Dim rx As Integer = 4
            ' The outline is inset 4 pixels on every side; for an 800 by 600 form it spans x 4 to
            ' 796 and y 4 to 596.
            Dim ry As Integer = 4
            Dim rh As Integer = ThisForm.Height - 8
            Dim rw As Integer = ThisForm.Width - 8
            ' Each AddArc gets a 30-pixel bounding square, so each corner curve spans 15 pixels,
            ' and GraphicsPath joins every arc to the previous line's end with a straight segment.
            Dim radius As Integer = 30
            Dim mygp As New Drawing2D.GraphicsPath

            mygp.AddLine(rx + radius, ry, rx + rw - radius, ry)
            mygp.AddArc(rx + rw - radius, ry, radius, radius, 270, 90)
            mygp.AddLine(rx + rw, ry + radius, rx + rw, ry + rh - radius)
            mygp.AddArc(rx + rw - radius, ry + rh - radius, radius, radius, 0, 90)
            mygp.AddLine(rx + rw - radius, ry + rh, rx + radius, ry + rh)
            mygp.AddArc(rx, ry + rh - radius, radius, radius, 90, 90)

            Dim tmppos As Integer = 0
            ' The header's vertical middle (40 for the 80-pixel header), the same y at which the
            ' flag is drawn.
            tmppos = PicBox_Head.Height / 2
            'Mit Gap
            mygp.AddLine(rx, ry + rh - radius, rx, tmppos + MaskStyle.Head_Mask_links.Height)
            ' Beside the flag, the left edge steps out from x 4 to x 0 with chamfered corners,
            ' between tmppos and tmppos plus the height of Head_Mask_links. The region therefore
            ' bulges left where the flag sits, and the edge resumes at x 4 above it.
            mygp.AddLine(rx, tmppos + MaskStyle.Head_Mask_links.Height, rx - 2, tmppos + MaskStyle.Head_Mask_links.Height) 'unten links
            mygp.AddLine(rx - 2, tmppos + MaskStyle.Head_Mask_links.Height, rx - 4, tmppos + MaskStyle.Head_Mask_links.Height - 3) 'links
            mygp.AddLine(rx - 4, tmppos + MaskStyle.Head_Mask_links.Height, rx - 4, tmppos + 2) 'links hoch
            mygp.AddLine(rx - 4, tmppos + 2, rx - 2, tmppos) 'links hoch aus
            mygp.AddLine(rx - 2, tmppos, rx, tmppos) 'oben links

            mygp.AddArc(rx, ry, radius, radius, 180, 90)

            'abschliessen
            mygp.CloseFigure()

            ' Everything outside this outline is hidden, including the 4-pixel margin except at
            ' the flag's tab.
            ThisForm.Region = New Region(mygp)
            mygp.Dispose()

            ' GapPos is the header middle minus 4 because RandZeichnen adds its y of 4 back, so
            ' the ring's opening starts at y 40, level with the outline's tab. The opening is as
            ' tall as Head_Mask_Flaeche, and the ring is 2 pixels wide.
            RandZeichnen(rx, ry, rw, rh, radius, (PicBox_Head.Height / 2) - 4, MaskStyle.Head_Mask_Flaeche.Height, 2)


            Exit Sub
        Catch ex As Exception

            If Not SetFormRetrying Then
                SetFormRetrying = True
                SetForm()
                SetFormRetrying = False
            End If
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Builds a single closed figure: the outer rounded rectangle clockwise from the gap's top back
    ''' down to its bottom, then the inner one, inset by Breite, counterclockwise. The result is a
    ''' ring Breite wide, open on the left between GapPos and GapPos + GapH, and Panel_Rand is
    ''' clipped to it.
    ''' </summary>
    Private Sub RandZeichnen(x As Integer, y As Integer, w As Integer, h As Integer, radius As Integer, GapPos As Integer, GapH As Integer, Optional Breite As Integer = 3)
        Dim mygp As New Drawing2D.GraphicsPath
        mygp.AddLine(x + Breite, y + GapPos, x, y + GapPos)
        mygp.AddLine(x, y + GapPos, x, y + radius)
        mygp.AddArc(x, y, radius, radius, 180, 90)
        mygp.AddLine(x + radius, y, x + w - radius, y)
        mygp.AddArc(x + w - radius, y, radius, radius, 270, 90)
        mygp.AddLine(x + w, y + radius, x + w, y + h - radius)
        mygp.AddArc(x + w - radius, y + h - radius, radius, radius, 0, 90)
        mygp.AddLine(x + w - radius, y + h, x + radius, y + h)
        mygp.AddArc(x, y + h - radius, radius, radius, 90, 90)
        mygp.AddLine(x, y + h - radius, x, y + GapPos + GapH)
        mygp.AddLine(x, y + GapPos + GapH, x + Breite, y + GapPos + GapH)


        ' With Breite 2, x and y grow by 2 and w and h shrink by 4 for the inner outline.
        x = x + Breite
        y = y + Breite
        w = w - Breite * 2
        h = h - Breite * 2

        ' Negative sweep angles trace the inner outline backwards; CloseFigure then drops down the
        ' inner left edge to the start, so only the band between both outlines is filled.
        mygp.AddLine(x, y + GapPos + GapH, x, y + h - radius)
        mygp.AddArc(x, y + h - radius, radius, radius, 180, -90)
        mygp.AddLine(x + radius, y + h, x + w - radius, y + h)
        mygp.AddArc(x + w - radius, y + h - radius, radius, radius, 90, -90)
        mygp.AddLine(x + w, y + h - radius, x + w, y + radius)
        mygp.AddArc(x + w - radius, y, radius, radius, 0, -90)
        mygp.AddLine(x + w - radius, y, x + radius, y)
        mygp.AddArc(x, y, radius, radius, 270, -90)

        mygp.CloseFigure()
        Panel_Rand.Region = New Region(mygp)
        mygp.Dispose()
    End Sub
    Private Sub PicBox_Head_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        ' Stored in screen coordinates relative to the form, so MouseMove can keep the grabbed
        ' point under the cursor.
        MousePos = New Point(Cursor.Position.X - ThisForm.Location.X, Cursor.Position.Y - ThisForm.Location.Y)
        MousePressed = True
    End Sub
    Private Sub PicBox_Head_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PicBox_Head.MouseMove
        If MousePressed Then
            ' For example, grabbing at offset (120, 30) and moving the cursor to (900, 400) puts
            ' the form at (780, 370).
            ThisForm.Location = New Point(Cursor.Position.X - MousePos.X, Cursor.Position.Y - MousePos.Y)
        End If
    End Sub


    Private Sub PicBox_Head_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PicBox_Head.MouseUp
        MousePressed = False
    End Sub

    Private Sub ThisForm_LocationChanged(sender As System.Object, e As System.EventArgs) Handles ThisForm.LocationChanged

    End Sub
    Private Sub ThisForm_Shown(sender As System.Object, e As System.EventArgs) Handles ThisForm.Shown


    End Sub
    Private Sub OpacityTo100()
        ' The fade runs on a background thread, so its sleeps don't block the caller.
        Dim myth As New Threading.Thread(AddressOf thr_OpacityTo100)
        myth.IsBackground = True
        myth.Start()
    End Sub
    Private Sub thr_OpacityTo100()
        Dim myZ As Double = 0.0
        ' Adding 0.1 ten times gives about 0.9999999999999999 in floating point, so the loop makes
        ' eleven passes (the last one reaching full opacity) and ends once the value passes 1.
        Do
            ThisForm.Opacity = myZ
            Threading.Thread.Sleep(15)
            myZ += 0.1
        Loop Until myZ > 1
    End Sub
    Private Function GetScreenShot() As Bitmap
        ' The bitmap takes the virtual screen's width and height, and the copy starts at screen
        ' point (0, 0).
        Dim rect As Rectangle = SystemInformation.VirtualScreen
        Dim ReturnBMP As New Bitmap(rect.Width, SystemInformation.VirtualScreen.Height)
        Dim g As Graphics = Graphics.FromImage(ReturnBMP)
        g.CopyFromScreen(0, 0, 0, 0, ReturnBMP.Size)
        g.Dispose()

        Return ReturnBMP
    End Function

    ''' <summary>
    ''' Returns a new image the size of BMP1: a white background, BMP1 at its own size, then BMP2
    ''' drawn at the top-left through a matrix that grays it and halves its alpha.
    ''' </summary>
    Private Function MergeBitmaps_SW(ByVal BMP1 As Image, ByVal BMP2 As Image) As Image
        Dim ReturnIMG As Image
        ' Each output colour channel is 0.33 × (R + G + B), and alpha is multiplied by 0.5; an
        ' opaque pure red pixel becomes gray 84 at half opacity over BMP1.
        Dim ColorMat As New Imaging.ColorMatrix(New Single()() _
       {New Single() {0.33, 0.33, 0.33, 0, 0},
        New Single() {0.33, 0.33, 0.33, 0, 0},
        New Single() {0.33, 0.33, 0.33, 0, 0},
        New Single() {0, 0, 0, 0.5, 0},
        New Single() {0, 0, 0, 0, 1}})
        Dim TransParams As New Imaging.ImageAttributes
        ReturnIMG = New Bitmap(BMP1.Width, BMP1.Height)
        Dim BMPGraphics As Graphics = Graphics.FromImage(ReturnIMG)
        Dim RectAngle As New Rectangle(0, 0, BMP2.Width, BMP2.Height)
        TransParams.SetColorMatrix(ColorMat)
        BMPGraphics.Clear(Color.White)
        BMPGraphics.DrawImage(BMP1, 0, 0, BMP1.Width, BMP1.Height)
        BMPGraphics.DrawImage(BMP2, RectAngle, 0, 0, BMP2.Width,
       BMP2.Height, GraphicsUnit.Pixel, TransParams)
        BMPGraphics.Dispose()
        Return ReturnIMG
    End Function
    Private Sub Panel_ChangeSize_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        ' Unlike the header drag, this keeps the click point in the grip's own coordinates.
        MousePos = e.Location
        MousePressed = True
    End Sub
    Private Sub Panel_ChangeSize_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_ChangeSize.MouseMove
        If MousePressed Then
            ' Each move while pressed starts a new thread, which immediately hands the work back
            ' to the form's thread.
            FormWorker = New Threading.Thread(AddressOf thr_Panel_ChangeSize_MouseMove)
            FormWorker.IsBackground = True
            FormWorker.Start()

        End If
    End Sub
    Dim FormUpdateRunning As Boolean = False
    Dim SetFormRetrying As Boolean = False
    Private Sub thr_Panel_ChangeSize_MouseMove()
        ' On a worker thread, this re-enters itself on the form's thread and stops, so everything
        ' below runs on the form's thread.
        If ThisForm.InvokeRequired Then
            ThisForm.Invoke(New MethodInvoker(AddressOf thr_Panel_ChangeSize_MouseMove))
            Exit Sub
        End If
        ' A call arriving while an update is still running does nothing.
        If FormUpdateRunning = False Then
            FormUpdateRunning = True
            Dim xTmp As Integer
            Dim yTmp As Integer
            ' The new size keeps the grabbed point of the grip under the cursor. With a 20-pixel
            ' grip clicked at (5, 5), the form at x 600 and the cursor at x 1000, the width
            ' becomes 400 + 15 = 415.
            xTmp = Cursor.Position.X - ThisForm.Location.X + (Panel_ChangeSize.Width - MousePos.X)
            yTmp = Cursor.Position.Y - ThisForm.Location.Y + (Panel_ChangeSize.Height - MousePos.Y)
            ' Sizes are clamped to at least 200 by 100 pixels.
            If xTmp < 200 Then xTmp = 200
            If yTmp < 100 Then yTmp = 100
            ' The size is set on the form's own thread, which lays out the anchored header and grip
            ' before SetForm reads them (Mono ignores a size set from this worker thread).
            ThisForm.Invoke(Sub() ThisForm.Size = New Size(xTmp, yTmp))
            ' The region and frame ring are built from the form's current size, so they are
            ' redrawn after it changes.
            SetForm()
            FormUpdateRunning = False
        End If
    End Sub
    Private Sub Panel_ChangeSize_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_ChangeSize.MouseUp
        MousePressed = False
    End Sub

#End Region


    Private Sub NavBtn_Close_Click(sender As Object, e As EventArgs) Handles NavBtn_Close.Click
        ThisForm.Close()
    End Sub

    Private Sub NavBtn_Maximize_Click(sender As Object, e As EventArgs) Handles NavBtn_Maximize.Click
        ' The window state change alters the size, so SetForm redraws after it; the grip is hidden
        ' while maximized, and the caption switches between O and o.
        If ThisForm.WindowState = FormWindowState.Maximized Then
            ThisForm.WindowState = FormWindowState.Normal
            SetForm()
            NavBtn_Maximize.Text = "O"
            Panel_ChangeSize.Visible = True
        Else
            ThisForm.WindowState = FormWindowState.Maximized
            SetForm()
            NavBtn_Maximize.Text = "o"
            Panel_ChangeSize.Visible = False
        End If
    End Sub

    Private Sub NavBtn_Minimize_Click(sender As Object, e As EventArgs) Handles NavBtn_Minimize.Click
        ThisForm.WindowState = FormWindowState.Minimized
    End Sub
End Class
