''' <summary>
''' Ein Feiertag: Name und Datum (ohne Uhrzeit). Mod_FeiertageBerechnen füllt sie, die Kalender-
''' ansichten vergleichen DatumA mit dem angezeigten Tag.
''' </summary>
Public Structure TypeFeiertag
    Public NameA As String
    Public DatumA As Date
End Structure

''' <summary>
''' Ein gelöschter Termin, der noch aus Outlook entfernt werden muss (Zeile aus Tbl_SyncDelApp).
''' </summary>
Public Structure strucDelAppList
    Public ID As Integer
    Public OutlookID As String
    Public DelDat As Date
End Structure
