''' <summary>
''' Keeps ClassTermin objects in the CollectionBase list, refusing any whose ID matches one already
''' held, and reports bad removals in a message box instead of throwing.
''' </summary>
Public Class ClassTerminCollection
    Inherits CollectionBase

#Region "Methoden"
    Public Sub Add(ByVal aTermin As ClassTermin)
        Dim i As Integer

        ' Duplicates are found by ID through isEqual, not by reference, so a second object with a
        ' known ID is silently dropped; each Add scans the whole list.
        For i = 0 To List.Count - 1
            Dim myTermin As ClassTermin
            myTermin = CType(List.Item(i), ClassTermin)
            If myTermin.isEqual(aTermin) Then
                Exit Sub
            End If
        Next

        List.Add(aTermin)

    End Sub

    Public Sub Remove(ByVal index As Integer)

        ' Auf ungültigen Index prüfen
        If (index > Count - 1) Or (index < 0) Then
            MessageBox.Show("Ungültiger Index!", "ClassTerminCollection Remove(index)")
        Else
            List.RemoveAt(index)
        End If

    End Sub

    Public Sub Remove(ByVal aTermin As ClassTermin)

        ' Auf ungültigen Index prüfen
        If List.IndexOf(aTermin) = -1 Then
            MessageBox.Show("Ungültiger Termin!", "ClassTerminCollection Remove(ClassTermin)")
        Else
            List.Remove(aTermin)
        End If

    End Sub
#End Region

#Region "Anbindung + properties"
    Default ReadOnly Property Item(ByVal index As Integer) As ClassTermin
        Get
            Return CType(List.Item(index), ClassTermin)
        End Get
    End Property
#End Region

End Class
