''' <summary>
''' Two reference types hold a recall (id, PatID, Bez and an item array) and its items, each item
''' with DatRecall and DatErledigt dates plus an interval count and unit code.
''' </summary>
Public Class ClassRecall

    Public id As Integer
    Public PatID As Integer
    Public Bez As String
    Public items() As ClassRecallItem

End Class

Public Class ClassRecallItem

    Public id As Integer
    Public RecallID As Integer
    Public Sort As Integer

    Public DatRecall As DateTime
    Public DatErledigt As DateTime
    Public Bez As String
    Public Memo As String
    Public TWMQJ_Wert As Integer
    Public TWMQJ As String

End Class
