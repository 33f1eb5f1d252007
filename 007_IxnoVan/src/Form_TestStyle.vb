' Test form that applies the round-corner style with every option switched on, and holds two
' imaging helpers. GetScreenShot copies the screen into a bitmap. MergeBitmaps_SW draws one image
' over another in grey at half opacity. The helpers could be chained, blending a screenshot with
' another image, but nothing shown links them.
Imports IxnoVan.Class_DatabaseAccess
Imports IxnoVan.Class_FormStyle_RoundCorner
Imports System.Drawing

Public Class Form_TestStyle

    Dim MyFormStyle As Class_FormStyle_RoundCorner

    Private Sub Form_TestStyle_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    Private Sub Form_Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        ' All four flags are passed as True, unlike the status form, which passes False for each.
        MyFormStyle = New Class_FormStyle_RoundCorner(Me, "TestForm", True, True, True, True)

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click


    End Sub


    Private Function GetScreenShot() As Bitmap
        ' Shoot the screen
        Dim bounds As Rectangle = SystemInformation.VirtualScreen
        Dim screenShotBmp As Bitmap

        ' The bitmap is sized to the whole virtual screen, and copying starts at screen point 0,0.
        screenShotBmp = New Bitmap(bounds.Width, SystemInformation.VirtualScreen.Height)
        Dim screenShotBMPGraphics As Graphics = Graphics.FromImage(screenShotBmp)
        screenShotBMPGraphics.CopyFromScreen(0, 0, 0, 0, screenShotBmp.Size)
        screenShotBMPGraphics.Dispose()
        Return screenShotBmp
    End Function 'GetScreenShot

    ''' <summary>
    ''' Each matrix row takes 0.33 of R, G and B into every output channel, and alpha is halved. A
    ''' pure red pixel (255,0,0,255) becomes grey at about 84 with alpha about 128.
    ''' </summary>
    Private Function MergeBitmaps_SW(ByVal BMP1 As Image, ByVal BMP2 As Image) As Image
        ' Blend bitmaps using SW style
        Dim ColorMatrix()() As Single = { _
           New Single() {0.33, 0.33, 0.33, 0, 0}, _
           New Single() {0.33, 0.33, 0.33, 0, 0}, _
           New Single() {0.33, 0.33, 0.33, 0, 0}, _
           New Single() {0, 0, 0, 0.5, 0}, _
           New Single() {0, 0, 0, 0, 1}}

        Dim MyColorMatrix As New System.Drawing.Imaging.ColorMatrix(ColorMatrix)
        Dim MyImageAttributes As New System.Drawing.Imaging.ImageAttributes()
        ' The result takes BMP1's size; BMP2 is drawn at its own size from the origin, so any part
        ' outside BMP1's bounds is cut off.
        Dim ReturnImage As New Bitmap(BMP1.Width, BMP1.Height)
        Dim DestinationGraphic As Graphics = Graphics.FromImage(ReturnImage)
        Dim Rectangle As New Rectangle(0, 0, BMP2.Width, BMP2.Height)

        MyImageAttributes.SetColorMatrix(MyColorMatrix)

        ' A white background shows through any transparent parts of BMP1 and through the
        ' half-transparent BMP2 layer.
        DestinationGraphic.Clear(Color.White)
        DestinationGraphic.DrawImage(BMP1, 0, 0, BMP1.Width, BMP1.Height)
        DestinationGraphic.DrawImage(BMP2, Rectangle, _
                                     0, 0, _
                                     BMP2.Width, _
                                     BMP2.Height, _
                                     GraphicsUnit.Pixel, _
                                     MyImageAttributes)
        DestinationGraphic.Dispose()
        Return ReturnImage
    End Function
End Class
