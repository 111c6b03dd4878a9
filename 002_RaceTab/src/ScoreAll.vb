Namespace RaceTab
''' <summary>
''' Walks every event's ordered results and writes a place onto each entry, or "SCR" for entries
''' with no positive time. It raises progress events as it goes and finally marks all events
''' complete.
''' </summary>
Public Class ScoreAll

    Public Meet As Meet
    ''' <param name="EventsTotal">Total # of events to score (usually all of them, but could just be for 1 event</param>
    ''' <param name="Text">Description of the score being performed: All, Events between x and y, a specific event</param>
    Event ProgressStarted(ByVal EventsTotal As Integer, ByVal Text As String)

    ''' <param name="EventCount">Events done so far</param>
    ''' <param name="Text">Text identifier for the event (ie "120m Hurdles")</param>
    Event ProgressUpdate(ByVal EventCount As Integer, ByVal Text As String)

    ''' <summary>
    ''' When True, entries whose heat_place is already above 0 are not saved. They still take up a
    ''' position in the count.
    ''' </summary>
    Public SkipIfAlreadyHasPlace As Boolean = False

    Public Sub New(ByVal m As Meet)
        Meet = m
    End Sub

    ''' <summary>
    ''' ProgressStarted fires once with the number of events. ProgressUpdate then fires once per
    ''' event with a 1-based index. The order of results from GetEventResults decides every place,
    ''' because places are handed out strictly in row order.
    ''' </summary>
    Public Sub Go()
        Dim Events As DataTable = Meet.Event_GetAll("", MeetEvent.EventGenre.None, 0)
        Dim ei As Integer = 1
        RaiseEvent ProgressStarted(Events.Rows.Count, "Scoring all events...")
        For Each r As DataRow In Events.Rows
            Dim ev As MeetEvent = Meet.Event_Get(r("id"), "id")
            Dim Results = GetEventResults(ev)

            ' These counters reset for each event. total_place is the row's position within its
            ' round and heat, and total_place_skipped counts consecutive ties so that tied entries
            ' share a place.
            Dim cur_round As Integer = 0
            Dim cur_heat As Integer = 0
            Dim total_place As Integer = 1
            Dim total_place_skipped As Integer = 0
            Dim last_time_equal As Boolean = False

            Dim LastEntry As DataRow = Nothing
            RaiseEvent ProgressUpdate(ei, "Scoring " & ev.Name & "...")
            If Results.Rows.Count > 0 Then
                For Each er As DataRow In Results.Rows
                    Try
                        Dim skip_ent As Boolean = False
                        Dim heat_place As String = Util.IfNull(er("heat_place"), 0)
                        ' A blank heat_place is treated as 0.
                        heat_place = IIf(heat_place.Length = 0, 0, heat_place)

                        Dim adjusted_time As Integer = Util.IfNull(er("adjusted_time"), 0)

                        last_time_equal = False

                        ' A row whose heat_place is not numeric is passed over completely. It does
                        ' not advance total_place or change cur_round, cur_heat or LastEntry.
                        If IsNumeric(heat_place) Then
                            ' A missing time becomes 0 through IfNull, so unrecorded entries are
                            ' also marked scratched. Scratched rows do not take up a position.
                            If adjusted_time <= 0 Then
                                'Scratched
                                Dim SetScratch As Entry = Meet.Entry_Get(er("id"))
                                SetScratch.Place = "SCR"
                                SetScratch.Declaration = Entry.Status.Scratched
                                Meet.Entry_Save(SetScratch, Nothing)
                            Else
                                If SkipIfAlreadyHasPlace And heat_place > 0 Then skip_ent = True
                                'a skipped entry that starts a heat still starts its places again at 1
                                If skip_ent And ((er("round") <> cur_round) Or (er("heat") <> cur_heat)) Then total_place = 1

                                If Not skip_ent Then
                                    Dim Save As Entry = Meet.Entry_Get(er("id"))

                                    ' A change of round or heat from the previous counted row
                                    ' restarts places at 1 and clears tie tracking, so each heat
                                    ' is ranked on its own. The first row of an event always takes
                                    ' this branch, because the counters start at 0 and track
                                    ' results only include round and heat above 0.
                                    If (er("round") <> cur_round) Or (er("heat") <> cur_heat) Then
                                        total_place = 1
                                        last_time_equal = False
                                        LastEntry = Nothing

                                        ev.MarkRoundComplete(er("round"))
                                        Meet.HeatData_MarkHeatComplete(ev, er("round"), 0)
                                    End If

                                    ' An equal adjusted_time is enough for a tie in a non-field
                                    ' event. A field event also needs all three tie breakers
                                    ' equal, and within the same heat an equal heat_place as well.
                                    ' LastEntry is also set for skipped entries, so ties can match
                                    ' a skipped row.
                                    If Not LastEntry Is Nothing Then
                                        If LastEntry("adjusted_time") = er("adjusted_time") Then
                                            If ev.IsField Then
                                                If (LastEntry("tie_breaker_1") = er("tie_breaker_1")) And (LastEntry("tie_breaker_2") = er("tie_breaker_2")) And (LastEntry("tie_breaker_3") = er("tie_breaker_3")) Then
                                                    If LastEntry("heat") = er("heat") Then
                                                        If LastEntry("heat_place") = er("heat_place") Then last_time_equal = True
                                                    Else
                                                        last_time_equal = True
                                                    End If

                                                End If
                                            Else
                                                last_time_equal = True
                                            End If
                                        End If
                                    End If

                                    ' Example with times 10, 11, 11, 11, 12 in one heat:
                                    ' total_place runs 1 to 5 and total_place_skipped runs 0, 0,
                                    ' 1, 2, 0. The places saved are then 1, 2, 2, 2, 5.
                                    If last_time_equal Then
                                        total_place_skipped += 1
                                    Else
                                        total_place_skipped = 0
                                    End If

                                    Save.Place = total_place - total_place_skipped
                                    Meet.Entry_Save(Save, Nothing)
                                End If

                                ' This advances for skipped entries as well, so the next saved
                                ' place still counts them.
                                total_place += 1

                                cur_round = er("round")
                                cur_heat = er("heat")
                                LastEntry = er
                            End If
                        End If
                    Catch ex As Exception

                    End Try
                Next
            End If

            ei += 1
        Next

        Meet.Event_MarkAllComplete()
    End Sub

    ''' <summary>
    ''' Returns an empty table when ev is Nothing; otherwise it runs one query for the event. For
    ''' track meets, adjusted_time is finish_time. Otherwise the "Time Preference" setting picks
    ''' between finish_time ("Actual") and elapsed time, finish minus start.
    ''' </summary>
    Public Function GetEventResults(ByVal ev As MeetEvent) As DataTable
        If Not ev Is Nothing Then
            Dim sql As String = "SELECT e.id, "

            If Meet.IsTrack Then
                sql &= " e.finish_time AS adjusted_time, e.tie_breaker_1, e.tie_breaker_2, e.tie_breaker_3,"
            Else
                If Meet.Settings.GetValue("Time Preference", "Actual") = "Actual" Then
                    sql &= " e.finish_time AS adjusted_time,"
                Else
                    ' Relay queries do not join athletes or waves, so no wave offset can be taken
                    ' off. For other events a missing wave gives an offset of 0.
                    If ev.IsRunningRelay Then
                        sql &= " e.finish_time - e.start_time AS adjusted_time,"
                    Else
                        sql &= " e.finish_time - e.start_time - IFNULL(w.time_offset, 0) AS adjusted_time,"
                    End If
                End If
            End If
            sql &= " e.event_id, e.round, e.heat, e.heat_place"
            sql &= " FROM entries e"


            If Not ev.IsRunningRelay Then
                sql &= " INNER JOIN athletes a ON e.athlete_id=a.id"
                sql &= " LEFT OUTER JOIN waves w ON a.wave_id=w.id"
            End If

            sql &= " WHERE event_id = " & ev.Id

            ' Track results only include entries seated in a round and heat. They are ordered by
            ' round and heat first, so each heat comes as one block, and Go relies on this when it
            ' restarts places.
            If Meet.IsTrack Then
                sql &= " AND e.round > 0 AND e.heat > 0"
            End If

            If Meet.IsTrack Then
                sql &= " ORDER BY round, heat, adjusted_time " & ev.SortOrder
            Else
                sql &= " ORDER BY adjusted_time " & ev.SortOrder
            End If

            ' With SecondBest, ties on the mark are ordered by all three tie breakers descending.
            ' Otherwise the order is tie_breaker_1 and tie_breaker_2 ascending, then tie_breaker_3
            ' descending.
            If ev.IsField Then
                If ev.TieBreaker = MeetEvent.TieBreakerType.SecondBest Then
                    sql &= ", e.tie_breaker_1 DESC, e.tie_breaker_2 DESC, e.tie_breaker_3 DESC"
                Else
                    sql &= ", e.tie_breaker_1 ASC, e.tie_breaker_2 ASC, e.tie_breaker_3 DESC"
                End If

            End If

            ' Any remaining tie falls back to heat_sort_place, then heat_place, then, for field
            ' events, start_time in the same direction as the tie-breaker choice.
            sql &= ", heat_sort_place ASC, heat_place ASC"

            If ev.IsField Then
                If ev.TieBreaker = MeetEvent.TieBreakerType.SecondBest Then
                    sql &= ", e.start_time DESC"
                Else
                    sql &= ", e.start_time ASC"
                End If
            End If

            Return Meet.Database.GetAll(sql)
        Else
            Return New DataTable
        End If
    End Function
End Class
End Namespace
