' Stand-in for the NDde DDE client library, with only the members that 007_IxnoVan's link to the
' practice program Q-Med calls (Module_DDE.vb: server "OMNIS7", topic "DDE"). There is no DDE here:
' a DDE server stands as a pair of files in <LocalApplicationData>\DDE of the user's profile
' (on Mono ~/.local/share/DDE):
'   <server>_<topic>.txt  what the server answers, one "item=value" line per item (item names ignore
'                         case; the value is everything after the first "="). For Q-Med this is the
'                         patient that Q-Med has open, e.g.
'                           #top=Patientenakte
'                           SBPRAXIS.m_PP.PP_PAT=4711;Dr.;Herr;Muster;Max;Hauptstr. 1;12345;Ort;0123;01.02.1960;0;|05.03.2024^B^Kontrolle||
'                           PA_ID=4711
'                           PA_NAME=Müller
'                         and so on for the items Q-Med's $evalExpression gives (PA_ID, PA_NAME, PA_VORNAME,
'                         PA_ANREDE, PA_TITEL, PA_GEB, PA_STR, PA_PLZ, PA_ORT, PA_TEL_1).
'                         A person edits it; while it is missing, Connect fails as with a server that
'                         is not running.
'   <server>_<topic>.log  each executed command is appended as "yyyy-MM-dd HH:mm:ss<TAB>command".
' An executed "$evalExpression ('<expression>','<file>')" writes the expression to <file> with each
' [ITEM] replaced by that item's value, in code page 437: 007 reads it so with Kalender.ini's
' Allgemein/QMedCodePage at 437 (its default 0 takes the system's code page, ASCII under Mono when
' the locale is not installed).
' The asynchronous Begin* calls are not used by 007, so the End* members only report that no such
' call is pending.

Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace NDde.Client

    Public Class DdeClient
        Implements IDisposable

        Private ReadOnly mService As String
        Private ReadOnly mTopic As String
        Private mVerbunden As Boolean
        Private mDisposed As Boolean

        Public Event Disconnected As EventHandler(Of DdeDisconnectedEventArgs)

        Public Sub New(ByVal service As String, ByVal topic As String)
            mService = service
            mTopic = topic
        End Sub

        Private Function Datei(ByVal Endung As String) As String
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "DDE", mService & "_" & mTopic & Endung)
        End Function

        Public Sub Connect()
            If mDisposed Then Throw New ObjectDisposedException(Me.GetType().Name)
            If mVerbunden Then Throw New InvalidOperationException("Der Client ist schon verbunden.")
            If Not File.Exists(Datei(".txt")) Then
                Throw New InvalidOperationException("Der Client konnte keine Verbindung zu """ & mService & "|" & mTopic & """ aufbauen (" & Datei(".txt") & " fehlt).")
            End If
            mVerbunden = True
        End Sub

        Public Sub Disconnect()
            If Not mVerbunden Then Throw New InvalidOperationException("Der Client ist nicht verbunden.")
            mVerbunden = False
            RaiseEvent Disconnected(Me, New DdeDisconnectedEventArgs(False, mDisposed))
        End Sub

        Private Sub PruefeVerbunden()
            If Not mVerbunden Then Throw New InvalidOperationException("Der Client ist nicht verbunden.")
        End Sub

        Public Sub Execute(ByVal command As String, ByVal timeout As Integer)
            PruefeVerbunden()
            File.AppendAllText(Datei(".log"), Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & command & Environment.NewLine, Encoding.UTF8)
            Dim Ausdruck As Match = Regex.Match(command, "\$evalExpression\s*\(\s*'(.*?)'\s*,\s*'(.*?)'\s*\)")
            If Ausdruck.Success Then
                File.WriteAllText(Ausdruck.Groups(2).Value, Regex.Replace(Ausdruck.Groups(1).Value, "\[(.*?)\]", Function(m) Request(m.Groups(1).Value, timeout)), Encoding.GetEncoding(437))
            End If
        End Sub

        ''' <summary>The value of the item's line in the server's data file, read anew on each call.</summary>
        Public Function Request(ByVal item As String, ByVal timeout As Integer) As String
            PruefeVerbunden()
            For Each Zeile As String In File.ReadAllLines(Datei(".txt"), Encoding.UTF8)
                Dim i As Integer = Zeile.IndexOf("="c)
                If i > 0 AndAlso String.Equals(Zeile.Substring(0, i).Trim(), item, StringComparison.OrdinalIgnoreCase) Then
                    Return Zeile.Substring(i + 1)
                End If
            Next
            Throw New InvalidOperationException("Der Server kennt das Element """ & item & """ nicht.")
        End Function

        Public Sub EndExecute(ByVal asyncResult As IAsyncResult)
            KeinAufruf()
        End Sub

        Public Sub EndPoke(ByVal asyncResult As IAsyncResult)
            KeinAufruf()
        End Sub

        Public Function EndRequest(ByVal asyncResult As IAsyncResult) As String
            KeinAufruf()
            Return Nothing
        End Function

        Public Sub EndStartAdvise(ByVal asyncResult As IAsyncResult)
            KeinAufruf()
        End Sub

        Public Sub EndStopAdvise(ByVal asyncResult As IAsyncResult)
            KeinAufruf()
        End Sub

        Private Shared Sub KeinAufruf()
            Throw New InvalidOperationException("Auf diesem Client ist kein asynchroner Aufruf offen.")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If mDisposed Then Exit Sub
            mDisposed = True
            If mVerbunden Then Disconnect()
        End Sub

    End Class

    Public Class DdeDisconnectedEventArgs
        Inherits EventArgs

        Private ReadOnly mServerInitiated As Boolean
        Private ReadOnly mDisposed As Boolean

        Friend Sub New(ByVal IsServerInitiated As Boolean, ByVal IsDisposed As Boolean)
            mServerInitiated = IsServerInitiated
            mDisposed = IsDisposed
        End Sub

        Public ReadOnly Property IsServerInitiated() As Boolean
            Get
                Return mServerInitiated
            End Get
        End Property

        Public ReadOnly Property IsDisposed() As Boolean
            Get
                Return mDisposed
            End Get
        End Property

    End Class

    ''' <summary>Named by Module_DDE's (unattached) advise handler; no advise loop is ever started.</summary>
    Public Class DdeAdviseEventArgs
        Inherits EventArgs
    End Class

End Namespace
