''' <summary>
''' Classic menu item that holds a language string set by the caller.
''' </summary>
Public Class ClassSprachmenue
  Inherits MenuItem
    Private myLang As String

    Public Function getLanguage() As String
        Return myLang
    End Function

    Public Sub setLanguage(ByVal newLang As String)
        myLang = newLang
    End Sub
End Class
''' <summary>
''' ToolStrip counterpart with the same get and set pair.
''' </summary>
Public Class ClassSprachMenuV2
  Inherits System.Windows.Forms.ToolStripMenuItem
  Private myLang As String
  Public Function getLanguage() As String
    Return myLang
  End Function
  Public Sub setLanguage(ByVal newLang As String)
    myLang = newLang
  End Sub
End Class
