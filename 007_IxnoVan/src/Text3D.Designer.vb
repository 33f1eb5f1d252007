Partial Class Text3D
    Inherits System.Windows.Forms.UserControl

#Region " WindowsControlDesigner generierten Code "

    'UserControl überschreibt den Löschvorgang zum Bereinigen der Komponentenliste.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Erforderlich für den Windows Form-Designer.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mithilfe des Windows Form-Designers modifiziert werden.  
    'Verwenden Sie nicht den Code-Editor zur Bearbeitung.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TimerCtl = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Text3D
        '
        Me.Name = "Text3D"
        Me.Size = New System.Drawing.Size(136, 56)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TimerCtl As System.Windows.Forms.Timer           'Timer für Sonderanimationen

#End Region

End Class
