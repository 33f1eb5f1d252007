''' <summary>
''' Holds a public AfterMinute value that other code can set; it starts at zero.
''' </summary>
Public Class uc_KombiTerminItem

    Public AfterMinute As Integer = 0

End Class
