Imports System.Windows.Forms


''' <summary>
''' Only a container for TypeKalenderBMP. Bitmap is a reference type, so copying this structure
''' copies references to the same three images, and disposing one copy's bitmaps affects every copy.
''' </summary>
Public Class Class_KalenderArrays
    ''' <summary>
    ''' Zum Speichern der Kalenderbilder.
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure TypeKalenderBMP
        ''' <summary>
        ''' Ressourcen ID.
        ''' </summary>
        ''' <remarks></remarks>
        Dim ID As Integer
        ''' <summary>
        ''' Header Datum.
        ''' </summary>
        ''' <remarks></remarks>
        Dim HeadDate As System.Drawing.Bitmap
        ''' <summary>
        ''' Header Beschreibung.
        ''' </summary>
        ''' <remarks></remarks>
        Dim HeadDescr As System.Drawing.Bitmap
        ''' <summary>
        ''' Body Bild.
        ''' </summary>
        ''' <remarks></remarks>
        Dim Body As System.Drawing.Bitmap
    End Structure
End Class
