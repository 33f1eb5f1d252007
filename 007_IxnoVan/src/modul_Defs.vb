''' <summary>
''' Holds shared recall structures and the date logic for recall items. CalculateDateFromRecallEntry
''' offsets a start date by an interval count in a one-letter unit. CheckRecall walks a recall's
''' items in order and uses that function to fill in a missing recall date, counting from the
''' previous item's DatErledigt, or from now for the first item. Date(1900, 1, 1) serves throughout
''' as the unset date.
''' </summary>
Module Modul_Defs

#Region "Wait Form"
    Public WaitForm As frmProgressBarInFront
    Public WaitWorker As System.Threading.Thread
#End Region

#Region "Recall"
    Public Structure strucRecallIDs

        Dim ItemID As Integer
        Dim RecallID As Integer

    End Structure
#End Region

#Region "Function section"

    ''' <summary>
    ''' Unit codes are t for days, w for weeks (Value*7 days), m for months, q for quarters (Value*3
    ''' months) and j for years; Back negates the offset. For example, Value 2 with "q" adds 6
    ''' months, or subtracts them with Back. Any other code, Nothing included, returns the unset
    ''' Date(1900, 1, 1). AddMonths and AddYears clamp the day to the length of the target month.
    ''' </summary>
    Public Function CalculateDateFromRecallEntry(StartDate As Date, Value As Integer, TWMJQ As String, Optional Back As Boolean = False) As Date
        Dim temp As New Date(1900, 1, 1)

        Select Case TWMJQ
            Case "t"
                If Back Then
                    temp = StartDate.AddDays(Value * -1)
                Else
                    temp = StartDate.AddDays(Value)
                End If
            Case "w"
                If Back Then
                    temp = StartDate.AddDays((Value * 7) * -1)
                Else
                    temp = StartDate.AddDays(Value * 7)
                End If
            Case "m"
                If Back Then
                    temp = StartDate.AddMonths(Value * -1)
                Else
                    temp = StartDate.AddMonths(Value)
                End If
            Case "q"
                If Back Then
                    temp = StartDate.AddMonths((Value * 3) * -1)
                Else
                    temp = StartDate.AddMonths(Value * 3)
                End If
            Case "j"
                If Back Then
                    temp = StartDate.AddYears(Value * -1)
                Else
                    temp = StartDate.AddYears(Value)
                End If
        End Select

        Return temp
    End Function

    ''' <summary>
    ''' Changes and returns the same object: RecallX is just another reference to sRecall, and
    ''' ClassRecallItem is a class, so the item fields are changed in place.
    ''' </summary>
    Public Function CheckRecall(sRecall As ClassRecall) As ClassRecall
        Dim RecallX As ClassRecall
        Dim counter As Integer
        Dim iRecallItem As ClassRecallItem
        Dim xDate As Date
        Dim FirstRecallFound As Boolean


        RecallX = sRecall
        counter = 0
        FirstRecallFound = False
        ' Only dates strictly later than this value count as set.
        Dim dZero As New Date(1900, 1, 1)

        ' Item order decides the result. The first open item (DatRecall set, DatErledigt unset),
        ' or the first item given a computed date, becomes the current recall, and every later
        ' item has both dates reset. Example: item 1 is done on day D; item 2 has no DatRecall and
        ' an interval of 3 "m", so it gets D plus 3 months; item 3 is cleared.
        For Each iRecallItem In RecallX.items
            If counter = 0 Then
                'Zuallererst muss der Datensatz des ersten (!!) Recalls korrekt sein
                If iRecallItem.DatRecall > dZero Then
                    If iRecallItem.DatErledigt > dZero Then
                        'Recall Datum und Erledigt Datum sind OK -->Zero
                        xDate = iRecallItem.DatErledigt
                    Else
                        FirstRecallFound = True
                        'Recall Datum ist OK --> Alles gut
                    End If
                Else
                    'Erster Recall ist nicht korrekt
                    ' --> RecallDatum aus Anfangsdatum + Dauer-Wert + Zyklus ermitteln und setzen
                    ' --> Erledigt-Datum auf ZERO setzen
                    MessageBox.Show("Schwerwiegender Fehler. Es wurde kein Startdatum für den ersten Recall gefunden." & vbNewLine & vbNewLine _
                           & "Es wird das aktuelle Datum als Startdatum gesetzt.")

                    ' With no earlier completion date available, the interval is counted from the
                    ' current time.
                    iRecallItem.DatRecall = CalculateDateFromRecallEntry(Date.Now, iRecallItem.TWMQJ_Wert, iRecallItem.TWMQJ, False)
                    iRecallItem.DatErledigt = dZero

                    FirstRecallFound = True
                End If
            Else
                'RESTLICHE RECALLS AB RECALL NR 2 MÜSSEN MIT PRÜFUNG VERARBEITET WERDEN

                If FirstRecallFound Then
                    'Alle Daten WENN Recall ja
                    iRecallItem.DatErledigt = dZero
                    ' Only one pending recall is kept, so every item after it loses both dates.
                    iRecallItem.DatRecall = dZero
                Else
                    'Überprüfung wie bei Recall1 
                    If iRecallItem.DatRecall > dZero Then
                        ' A finished item passes its DatErledigt on through xDate, so the next
                        ' missing recall date is computed from the latest completion.
                        If iRecallItem.DatErledigt > dZero Then
                            'Recall Datum und Erledigt Datum sind OK -->Zero
                            xDate = iRecallItem.DatErledigt
                        Else
                            FirstRecallFound = True
                            'Recall Datum ist OK --> Alles gut
                        End If
                    Else
                        'Recall ist nicht korrekt
                        ' --> RecallDatum aus Anfangsdatum + Dauer-Wert + Zyklus ermitteln und setzen
                        ' --> Erledigt-Datum auf ZERO setzen
                        iRecallItem.DatRecall = CalculateDateFromRecallEntry(xDate, iRecallItem.TWMQJ_Wert, iRecallItem.TWMQJ, False)
                        iRecallItem.DatErledigt = dZero

                        FirstRecallFound = True
                    End If
                End If


            End If
            ' The counter only tells the first item apart from the rest.
            counter = counter + 1
        Next

        Return RecallX
    End Function



    Public Sub WaitFormShow()

    End Sub

    Private Sub WaitFormStart()


    End Sub

    Public Sub WaitFormClose()

    End Sub

    Public Sub WaitFormSetMaxValue(MaxValue As Integer)

    End Sub

    Public Sub WaitFormSetCounter(Counter As Integer)

    End Sub

    Public Sub WaitFormSetStyle(ByVal Style As System.Windows.Forms.ProgressBarStyle)

    End Sub


#End Region


#Region "Structures"

    ''' <summary>
    ''' Value-type counterparts of ClassRecall and ClassRecallItem, with the same fields.
    ''' </summary>
    Public Structure strucRecall
        Public id As Integer
        Public PatID As Integer
        Public Bez As String
        Public items() As strucRecallItem
    End Structure

    Public Structure strucRecallItem

        Public id As Integer
        Public RecallID As Integer
        Public Sort As Integer

        Public DatRecall As DateTime
        Public DatErledigt As DateTime
        Public Bez As String
        Public Memo As String
        Public TWMQJ_Wert As Integer
        Public TWMQJ As String

    End Structure

    Public Structure strucRecallPattern
        Public id As Integer
        Public Bez As String
        Public Sort As Integer
        Public Items() As strucRecallPatternItem
    End Structure


    ''' <summary>
    ''' Wert is the interval count and TWMJQ the unit code (t, w, m, j or q) written by
    ''' frmRecallPatternItem; the letter order of this field name differs from TWMQJ in the recall
    ''' items.
    ''' </summary>
    Public Structure strucRecallPatternItem
        Public id As Integer
        Public Bez As String
        Public Wert As Integer
        Public TWMJQ As String
        Public Sort As Integer
    End Structure


#End Region

End Module
