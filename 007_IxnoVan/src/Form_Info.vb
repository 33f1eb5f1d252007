' Shows an info dialog. On load, SetText builds a fixed block of text and copies it into the list
' box line by line, and focus goes to the close button. A background thread then hands ScrollList
' back to the UI thread, which moves the list's top item down.
Imports System.Threading

Public Class Form_Info
    Private worker As Thread


    Private Sub Form_Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetText()
        btn_close.Select()
        Me.StartScroll()
    End Sub

    Private Sub StartScroll()
        worker = New Thread(AddressOf thr_Scroll)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Private Sub thr_Scroll()
        ' BeginInvoke queues ScrollList on the thread that owns the list box, so the worker never
        ' changes the control itself; the worker ends right after queueing.
        ListBox_Info.BeginInvoke(New Action(AddressOf ScrollList))
    End Sub

    Private Sub ScrollList()
        ' Integer division gives an item index: with ItemHeight 15, item 20 becomes the top row.
        ListBox_Info.TopIndex = 300 \ ListBox_Info.ItemHeight
    End Sub


    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
    End Sub


    Private Sub SetText()
        txt_info.Text = vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine
        txt_info.Text &= "Information"
        txt_info.Text &= vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine
        txt_info.Text &= "Entwicklung:" & vbNewLine & vbNewLine
        txt_info.Text &= "Beispielfirma GmbH" & vbNewLine
        txt_info.Text &= "Musterstraße 1" & vbNewLine
        txt_info.Text &= "12345 Musterstadt" & vbNewLine
        txt_info.Text &= vbNewLine & vbNewLine & vbNewLine
        txt_info.Text &= "www.vendor.example" & vbNewLine
        txt_info.Text &= "www.calendar-app.example" & vbNewLine
        txt_info.Text &= "www.docs-app.example" & vbNewLine

        Dim l As String
        ' Lines splits the text at its newlines, so each blank line also becomes an empty list
        ' item.
        For Each l In txt_info.Lines
            ListBox_Info.Items.Add(l)
        Next

    End Sub
End Class
