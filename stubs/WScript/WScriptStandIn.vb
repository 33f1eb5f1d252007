' Stand-in for the Windows Script Host COM object "WScript.Shell", created late-bound with
' CreateObject("WScript.Shell") in 001_DBArchivierung's ModuleGlobal.getComputerName.
' Only what is called there: Shell.Environment("Volatile") and reading one variable by name.
Imports System.Runtime.InteropServices

Namespace WScript

    <ProgId("WScript.Shell")>
    Public Class Shell
        ''' <summary>
        ''' "System" and "User" read the machine and user variables; "Volatile" (the session's
        ''' variables such as CLIENTNAME) and "Process" read the environment of this process.
        ''' </summary>
        Public Function Environment(ByVal Typ As String) As ShellEnvironment
            Select Case Typ.ToUpperInvariant()
                Case "SYSTEM"
                    Return New ShellEnvironment(EnvironmentVariableTarget.Machine)
                Case "USER"
                    Return New ShellEnvironment(EnvironmentVariableTarget.User)
                Case Else
                    Return New ShellEnvironment(EnvironmentVariableTarget.Process)
            End Select
        End Function
    End Class

    Public Class ShellEnvironment
        Private ReadOnly ziel As EnvironmentVariableTarget

        Public Sub New(ByVal ziel As EnvironmentVariableTarget)
            Me.ziel = ziel
        End Sub

        ''' <summary>
        ''' The variable's value, or "" when it is not set.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As String
            Get
                Dim wert As String = System.Environment.GetEnvironmentVariable(Name, ziel)
                If wert Is Nothing Then Return ""
                Return wert
            End Get
        End Property
    End Class

End Namespace
