Namespace RaceTab
''' <summary>
''' Turns one IPICO reader result into a saved SplitPointRead. It resolves the heat, then the
''' athlete, then the time since heat start, and for a usable time also updates the athlete's entry.
''' </summary>
Public Class IpicoImporter
    Private _Meet As Meet = Nothing
    Private _Source As SplitSource = Nothing
    Private _LastHeatKey As String = Nothing
    Private _Heat As HeatData = Nothing
    Private _Event As MeetEvent = Nothing
    ''' <summary>
    ''' These defaults are used for points that follow the current event. updateEvent overwrites
    ''' them whenever the main form publishes a change.
    ''' </summary>
    Private _DefaultEventId As Integer = 0
    Private _DefaultRound As Integer = 1
    Private _DefaultHeat As Integer = 1

    ''' <summary>
    ''' Returns 0 when the importer was built without a source, and that 0 is copied onto every read
    ''' it saves.
    ''' </summary>
    Public ReadOnly Property SourceID As Integer
        Get
            If _Source Is Nothing Then
                Return 0
            Else
                Return _Source.Id
            End If
        End Get
    End Property

    Public Sub New(ByRef meet As Meet, ByRef source As SplitSource, ByVal defaultEventId As Integer, ByVal defaultRound As Integer, ByVal defaultHeat As Integer)
        _Meet = meet
        _Source = source
        _DefaultEventId = defaultEventId
        _DefaultRound = defaultRound
        _DefaultHeat = defaultHeat

        ' Only importers that have a source follow the current-event messages; without one they
        ' keep the defaults passed in here.
        If Not source Is Nothing Then
            PubSub.Subscribe(Me, "Events.CurrentEvent", "updateEvent")
        End If
    End Sub

    Public Overrides Function ToString() As String
        Return "Importer:Source:" & Me.SourceID
    End Function

    ''' <summary>
    ''' The message origin must be the main form. Any other origin, or a form with no current event,
    ''' throws, and the catch leaves the previous defaults in place.
    ''' </summary>
    Public Sub updateEvent(ByVal message As PubSub.Message)
        Try
            Dim f As frmMain = CType(message.Origin, frmMain)
            _DefaultEventId = f.CurrentEvent.Id
            _DefaultRound = f.CurrentRound
            _DefaultHeat = f.CurrentHeat
        Catch ex As Exception
            'do nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sets the shared _Heat and _Event that getAthlete, getTimeInterval and getEntry read later,
    ''' so it must run first in Import. An eventId of 0 clears both, which later forces an interval
    ''' of 0.
    ''' </summary>
    Protected Function getHeat(ByVal eventId As Integer, Optional ByVal round As Integer = 1, Optional ByVal heat As Integer = 1)
        If eventId = 0 Then
            _LastHeatKey = Nothing
            _Event = Nothing
            _Heat = Nothing
            Return Nothing
        Else
            _Heat = _Meet.HeatData_Get(eventId, round, heat)
            _Event = _Meet.Event_Get(eventId, "id")
            Return _Heat
        End If
    End Function

    ''' <summary>
    ''' Looks the athlete up first by chip RFID, then through the chip's bib number. If neither
    ''' finds one, a placeholder athlete named by the bib (or by the tag ID when there is no bib) is
    ''' saved and returned.
    ''' </summary>
    Private Function getAthlete(ByVal result As IpicoReader.IpicoResult) As Athlete
        Dim athleteID As Integer = _Meet.Athlete_GetIDByChipRfid(result.TagID)
        ' bib is a String holding "0". The comparisons with 0 below convert it implicitly, so a
        ' missing bib and the text "0" mean the same thing.
        Dim bib As String = 0
        'First, see if we know this athlete. Create a new unknown athlete entry if not.
        If athleteID = 0 Then
            bib = _Meet.Chip_GetBibNoByRfid(result.TagID)
            If bib Is Nothing OrElse bib = 0 Then bib = 0 Else athleteID = _Meet.Athlete_GetIDByBib(bib)
        End If
        If athleteID = 0 Then
            Dim newAthlete As New Athlete()

            If bib > 0 Then
                newAthlete.FirstName = bib
            Else
                newAthlete.FirstName = result.TagID
            End If
            newAthlete.LastName = "Dummy"
            newAthlete.Chips = result.TagID

            ' Gender comes from the current event when there is one. Any event gender other than
            ' "f" gives "m". With no event the new athlete's gender is left unset.
            If Not _Event Is Nothing Then
                If _Event.Gender.ToLower = "f" Then
                    newAthlete.Gender = "f"
                Else
                    newAthlete.Gender = "m"
                End If
            End If

            If bib > 0 Then
                newAthlete.BibNo = bib
            End If

            Return _Meet.Athlete_Save(newAthlete)
        End If

        'No athlete to import for.
        If athleteID = 0 Then
            Return Nothing
        Else
            Return _Meet.Athlete_Get(athleteID)
        End If
    End Function

    ''' <summary>
    ''' Returns milliseconds from heat start to the read, with 0 meaning no usable time. For a start
    ''' of 10:00:00.000 and a read at 10:00:12.345 the result is 12345. It is 0 when there is no
    ''' heat, no start time or no point.
    ''' </summary>
    Private Function getTimeInterval(ByRef result As IpicoReader.IpicoResult, ByRef point As SplitPoint) As Object
        Dim Interval As Integer = 0
        If Not _Heat Is Nothing AndAlso DateTime.Compare(_Heat.StartTime, Nothing) <> 0 And Not point Is Nothing Then
            Interval = result.Timestamp.Subtract(_Heat.StartTime).TotalMilliseconds
            ' The point's min/max window applies only when MaxInterval exceeds MinInterval. For
            ' example, with a window of 10000–60000 a read at 5000 ms becomes 0.
            If point.MaxInterval > point.MinInterval AndAlso (Interval < point.MinInterval Or Interval > point.MaxInterval) Then Interval = 0
            If Interval > 0 Then
                If result.Timestamp.CompareTo(_Heat.StartTime) < 0 Then
                    Interval = 0
                ElseIf DateTime.Compare(_Heat.EndTime, Nothing) <> 0 AndAlso result.Timestamp.CompareTo(_Heat.EndTime) > 0 Then
                    Interval = 0
                End If
            End If
        End If
        Return Interval
    End Function

    ''' <summary>
    ''' Reuses the athlete's existing entry for this event and round. Otherwise it builds a new,
    ''' unsaved entry for the current heat, tagged as an IPICO import with the chip ID. It relies on
    ''' _Event and _Heat set by getHeat.
    ''' </summary>
    Private Function getEntry(ByRef result As IpicoReader.IpicoResult, ByRef thisAthlete As Athlete, ByRef point As SplitPoint) As Entry
        Dim foundEntry As Entry = Nothing
        If Not _Event Is Nothing Then
            Dim entryId As Integer = _Meet.Entry_GetIDByAthleteEventAndRound(thisAthlete.Id, _Event.Id, _Heat.Round)
            If Not entryId = 0 Then foundEntry = _Meet.Entry_Get(entryId)
        End If

        If foundEntry Is Nothing Then
            foundEntry = New Entry(_Event.Id, _Heat.Round, _Heat.Heat)
            foundEntry.AthleteID = thisAthlete.Id
            foundEntry.ImportSource = "IPICO"
            foundEntry.ImportID = result.TagID
        End If
        Return foundEntry
    End Function

    ''' <summary>
    ''' Order matters: getHeat sets shared state, getAthlete uses _Event for gender, and
    ''' getTimeInterval uses _Heat. Points follow the current event, their own event/round/heat, or
    ''' no event at all, and the last case always yields interval 0.
    ''' </summary>
    Public Function Import(ByVal result As IpicoReader.IpicoResult, ByRef point As SplitPoint) As SplitPointRead
        Dim thisAthlete As Athlete = Nothing
        Dim thisEntry As Entry = Nothing
        Dim read As SplitPointRead = Nothing
        Dim interval As Integer = 0
        If Not point Is Nothing Then
            If point.isCurrentEvent Then
                getHeat(_DefaultEventId, _DefaultRound, _DefaultHeat)
            ElseIf point.isEventSpecific And point.EventID > 0 Then
                getHeat(point.EventID, point.Round, point.Heat)
            Else
                getHeat(0)
            End If
        Else
            getHeat(0)
        End If

        thisAthlete = getAthlete(result)

        interval = getTimeInterval(result, point)
        result.TimeInterval = interval

        ' A read with no usable time is still saved, with entry 0 and split time 0, so the raw
        ' timestamp is kept without touching any entry.
        If interval = 0 Then
            read = New SplitPointRead()
            read.EntryID = 0
            read.SourceID = Me.SourceID
            If Not point Is Nothing Then read.PointID = point.Id
            read.SplitTime = 0
            read.Timestamp = result.Timestamp

            'Save the read.
            Return _Meet.SplitPointRead_Save(read, Not point Is Nothing AndAlso point.isFirstRead)
        End If

        'Get or create the entry object if necessary.
        thisEntry = getEntry(result, thisAthlete, point)
        If Not thisEntry Is Nothing Then
            ' On a Finish point only the first finish read counts, because FinishTime is set only
            ' while it is still 0. On a Start point each read overwrites StartTime, so the latest
            ' start wins. Either way the entry is marked checked in and saved.
            If point.Behavior = SplitPoint.SplitBehavior.Finish Then
                If thisEntry.FinishTime = 0 Then thisEntry.FinishTime = interval
            ElseIf point.Behavior = SplitPoint.SplitBehavior.Start Then
                thisEntry.StartTime = interval
            End If
            thisEntry.Declaration = Entry.Status.CheckedIn
            thisEntry = _Meet.Entry_Save(thisEntry, Nothing)
        End If

        read = New SplitPointRead()
        read.SourceID = Me.SourceID
        read.PointID = point.Id
        ' The Id comes from the entry returned by Entry_Save, so a newly created entry's Id is
        ' available here.
        read.EntryID = thisEntry.Id
        read.ChipNo = result.TagID
        read.SplitTime = interval
        read.Timestamp = result.Timestamp
        Return _Meet.SplitPointRead_Save(read, point.isFirstRead)
    End Function

End Class
End Namespace
