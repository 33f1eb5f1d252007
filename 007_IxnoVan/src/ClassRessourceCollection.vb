''' <summary>
''' A typed list of ClassRessource built on CollectionBase. It refuses a second resource with the
''' same ID and offers removal and lookup by index, name or instance.
''' </summary>
Public Class ClassRessourceCollection
    Inherits System.Collections.CollectionBase

    Public Sub Add(ByVal aRes As ClassRessource)
        Dim ref As ClassRessource
        ' Linear scan with ClassRessource.isEqual; if the ID is already present, the new object is
        ' silently ignored even when its name differs.
        For i = 0 To List.Count - 1
            ref = List.Item(i)
            If ref.isEqual(aRes) Then Exit Sub
        Next

        List.Add(aRes)
    End Sub

    Public Sub Remove(ByVal index As Integer)
        ' An out-of-range index shows a message box instead of throwing.
        If index > Count - 1 Or index < 0 Then
            System.Windows.Forms.MessageBox.Show("Ungültiger Index!", "ClassRessourceCollection Remove(index)")
        Else
            List.RemoveAt(index)
        End If
    End Sub

    Public Sub Remove(ByVal name As String)
        ' Removes only the first resource with that name; leaving right away stops the loop from
        ' running on with shifted indices.
        For idx = 0 To List.Count - 1
            If Me.Item(idx).getName = name Then
                Me.Remove(idx)
                Exit Sub
            End If
        Next
    End Sub

    Public Sub Remove(ByVal aRes As ClassRessource)
        ' IndexOf uses object equality, not the ID comparison that Add uses, so a different
        ' instance with the same ID is reported as invalid.
        If List.IndexOf(aRes) = -1 Then
            System.Windows.Forms.MessageBox.Show("Ungültiger Ressource!", "ClassRessourceCollection Remove(classRessource)")
        Else
            List.Remove(aRes)
        End If
    End Sub

    Public Function Item(ByVal index As Integer) As ClassRessource
        Return CType(List.Item(index), ClassRessource)
    End Function

    Public Function Item(ByVal name As String) As ClassRessource
        ' The first match by name wins, and Nothing comes back when none matches.
        For idx = 0 To List.Count - 1
            If Me.Item(idx).getName = name Then Return CType(List.Item(idx), ClassRessource)
        Next
        Return Nothing
    End Function

End Class
