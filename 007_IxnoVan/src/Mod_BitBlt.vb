Module Mod_BitBlt
    ' ###########################################################################
    ' BitBlt

    ' The BitBlt function performs a bit-block transfer of the color data
    ' corresponding to a rectangle of pixels from the specified source device
    ' context into a destination device context.

    ' Translates to:

    ' BOOL BitBlt(hdcDest, nXDest, nYDest, nWidth, nHeight, hdcSrc, nXSrc, nYSrc,
    ' dwRop)

    ' The return value is nonzero if the function succeeds.
    ' The return value is zero if the function fails. To get extended error
    ' information, call the GetLastError function.

    ' HDC      hdcDest = destination device context
    ' int       nXDest = x-coord upper left of destination rectangle
    ' int       nYDest = y- " "                 "       "
    ' int       nWidth  = width of the source and destination rectangles
    ' int       nHeight = height of the "  "            "         "
    ' HDC        hdcSrc = source device context
    ' int         nXSrc = x-coord upper left of source rectangle
    ' int         nYSrc = y-coord upper left of source rectangle
    ' DWORD       dwRop = raster operation code
    Public Declare Function BitBlt Lib "gdi32.dll" _
    (ByVal hdcDest As IntPtr, ByVal x As Int32, ByVal y As Int32,
    ByVal Width As Int32, ByVal Height As Int32,
    ByVal hdcSrc As IntPtr, ByVal xSrc As Int32, ByVal ySrc As Int32,
    ByVal dwRop As Int32) As Boolean

    ' BitBlt ALLOWS US TO ALSO SPECIFY THE RASTER CODE TO USE WHEN
    ' PERFORMING THE BIT BLOCK TRANSFER.  THE COMMON RASTER CODES
    ' ARE LISTED BELOW. YOU CAN PASS THIS CODE AS THE dwRop PARAMETER
    ' TO THE FUNCTION.

    ' Common bitblt raster operation codes.
    ' declared in this form to avoid conversion errors

    ' To view a complete list of raster operation codes, please refer
    ' to MSDN - Platform SDK - Graphics and Multimedia Services -
    ' GDI - Reference
    Public Const BitBlt_BLACKNESS As Int32 = &H42
    Public Const BitBlt_DSTINVERT As Int32 = &H550009
    Public Const BitBlt_MERGECOPY As Int32 = &HC000CA
    Public Const BitBlt_MERGEPAINT As Int32 = &HBB0226
    Public Const BitBlt_NOTSRCCOPY As Int32 = &H330008
    Public Const BitBlt_NOTSRCERASE As Int32 = &H1100A6
    Public Const BitBlt_PATCOPY As Int32 = &HF00021
    Public Const BitBlt_PATINVERT As Int32 = &H5A0049
    Public Const BitBlt_PATPAINT As Int32 = &HFB0A09
    Public Const BitBlt_SRCAND As Int32 = &H8800C6
    Public Const BitBlt_SRCCOPY As Int32 = &HCC0020
    Public Const BitBlt_SRCERASE As Int32 = &H440328
    Public Const BitBlt_SRCINVERT As Int32 = &H660046
    Public Const BitBlt_SRCPAINT As Int32 = &HEE0086
    Public Const BitBlt_WHITENESS As Int32 = &HFF0062

End Module
