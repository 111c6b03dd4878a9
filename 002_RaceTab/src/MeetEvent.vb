' Models one track-and-field meet event: its settings, up to five rounds, and per-heat data read
' from a DataTable. Most behaviour is derived from Name and Genre, through substring tests in
' properties such as IsField, IsThrow and IsVault. Those properties drive three things: parsing
' typed marks and times into integer units, formatting units back to text, and building distances
' and export event codes. Units are milliseconds for races, and thousandths of a meter or of an
' inch for field events, depending on IsMetric. Constructors infer genre and gender from the name
' and seed round one. Heat wind readings are cached on first lookup.
Imports System.Web.Script.Serialization

Namespace RaceTab
''' <summary>
''' Every instance owns its own Rounds dictionary and wind cache; nothing here is Shared except
''' GetRoundName(n, total) and SortPlace.
''' </summary>
Public Class MeetEvent
    Public Id As Integer
    Public ParentEventId As Integer = 0
    ''' <summary>
    ''' IsMultiSubevent compares only this field against Multi. The default None leaves an event
    ''' outside any multi-event even when ParentEventId is set.
    ''' </summary>
    Public ParentEventGenre As EventGenre = MeetEvent.EventGenre.None
    Public Name As String = ""
    Public Genre As EventGenre = MeetEvent.EventGenre.Run
    Public Note As String = ""
    Public IsRelay As Boolean = False
    Public IsScored As Boolean = True
    ''' <summary>
    ''' Every seeding, unseeding, incomplete-marking and heat addition clears this flag. The only
    ''' thing that sets it is MarkRoundComplete, and only when called for the highest round number.
    ''' </summary>
    Public IsCompleted As Boolean = False
    ''' <summary>
    ''' Chooses between meters and feet-inches in UnitsFromText, UnitsToText (with EventDefault),
    ''' CleanupTimeInput and GetMultiPointsFromUnits. Changing it reinterprets already stored field
    ''' units.
    ''' </summary>
    Public IsMetric As Boolean = False
    Public TimePrecision As Integer = 2
    Public Division As Integer = 0
    Public EventNumber As Integer = 0
    Public ScorersPerTeam As Integer = 0
    Public SplitGenders As Boolean = True
    ''' <summary>
    ''' Columns are read by name: round, heat, id, bar_heights, is_complete, note, start_time,
    ''' wind_reading, wind_units and is_fat. When this is Nothing, GetHeatData returns a blank
    ''' object and GetHeatHash_Fat an empty table. GetWindReadingByRoundAndHeat reads the Rows of
    ''' this table without a Nothing check.
    ''' </summary>
    Public HeatData As DataTable
    Public ImportSource As String = ""
    Public ImportID As String = ""

    ''' <summary>
    ''' Keyed by round number. getRound fills every lower number when it creates a round, so keys
    ''' normally run 1..Count without holes. removeRound, addRound, IsFinals and CurrentRound all
    ''' treat Count as the highest round number. getRound and addRound cap the count at five.
    ''' </summary>
    Private Rounds As New Dictionary(Of Integer, Round)

    ''' <summary>
    ''' Returned by getGenderName. These labels are independent of the GenderName property, which is
    ''' never set from them.
    ''' </summary>
    Public DivisionMaleName As String = "Boys"
    Public DivisionFemaleName As String = "Girls"

    ''' <summary>
    ''' The setter lets only "m", "f" or "c" in here. Each constructor assigns Gender, so this
    ''' default only matters to code that reads the field before construction finishes.
    ''' </summary>
    Private _gender As String = "m"
    Private _genderName As String = ""

    ''' <summary>
    ''' Filled lazily by GetWindReadingByRoundAndHeat on its first call and never reset. Rows added
    ''' to HeatData afterwards are not seen by later calls on the same instance.
    ''' </summary>
    Private Cache_WindByHeat As Hashtable = Nothing
    ''' <summary>
    ''' Removed from the name in ShortName and HytekEventCode before matching, but not in
    ''' TfrrsEventCode or TelnoTorEventCode.
    ''' </summary>
    Public DivisionName As String = ""

    ''' <summary>
    ''' A plain stored label. It is neither derived from Gender nor updated when Gender changes.
    ''' </summary>
    Public Property GenderName() As String
        Get
            Return _genderName
        End Get
        Set(ByVal value As String)
            _genderName = value
        End Set
    End Property

    ''' <summary>
    ''' The setter lower-cases the value and collapses anything other than m or f into "c". For
    ''' example "F" stores "f", while "X" and "" both store "c". A Nothing value throws at ToLower.
    ''' </summary>
    Public Property Gender() As String
        Get
            Return _gender
        End Get
        Set(ByVal value As String)
            value = value.ToLower
            If value = "m" Or value = "f" Then
                _gender = value
            Else
                _gender = "c"
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only "m", in either case, gets the male label; "f", "c" and every other string get the
    ''' female label. A Nothing argument throws at ToLower.
    ''' </summary>
    Public Function getGenderName(ByVal gender As String) As String
        If gender.ToLower = "m" Then
            Return DivisionMaleName
        Else
            Return DivisionFemaleName
        End If
    End Function

    ''' <summary>
    ''' Equals the highest round number only while the keys stay contiguous, which getRound and
    ''' addRound maintain.
    ''' </summary>
    Public ReadOnly Property NumberOfRounds As Integer
        Get
            Return Rounds.Count
        End Get
    End Property

    ''' <summary>
    ''' Field events split three ways: vertical jumps and throws never record wind, and every other
    ''' field event (horizontal jumps) records it per attempt. IsField also covers MergedField, so a
    ''' merged field event reaches that branch before the IsMerged test. Races record wind per heat
    ''' only when shorter than 300 meters.
    ''' </summary>
    Public ReadOnly Property WindReadings As WindReadingBehavior
        Get
            If IsField Then
                If IsVerticalJump() Then
                    Return WindReadingBehavior.None
                ElseIf IsThrow() Then
                    Return WindReadingBehavior.None
                Else
                    Return WindReadingBehavior.ByAttempt
                End If
            ElseIf IsMulti Or IsMerged Then
                Return WindReadingBehavior.None
            Else

                ' NumberOfMeters is a Double, so assigning it to an Integer rounds. A 200 yard
                ' race (182.88 m) becomes 183 and gets ByHeat, while an unparsable name yields 0
                ' and falls to None.
                Dim MetersInt As Integer = NumberOfMeters()
                If MetersInt < 300 And MetersInt > 0 Then
                    Return WindReadingBehavior.ByHeat
                Else
                    Return WindReadingBehavior.None
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' Delegates to the shared overload using the current round count, so the same n can be named
    ''' differently after rounds are added or removed. The return type is Object.
    ''' </summary>
    Public Function GetRoundName(ByVal n As Integer)

        Return GetRoundName(n, Rounds.Count)

    End Function


    ''' <summary>
    ''' EventDefault defers to IsMetric; Meters and English force a display regardless of the
    ''' event's own setting.
    ''' </summary>
    Public Enum UnitsOfMeasure
        EventDefault
        Meters
        English
    End Enum


    ''' <summary>
    ''' Turns what an official typed into integer units: milliseconds for races, whole points times
    ''' 1000 for multi totals, and thousandths of a meter or of an inch for field marks. Pieces that
    ''' are not numeric contribute nothing, so bad input yields 0 rather than an error. Result is an
    ''' Integer, so each Double product is rounded when assigned.
    ''' </summary>
    Public Function UnitsFromText(ByVal Input As String) As Integer
        Dim Result As Integer = 0

        ' Comparing a String to Nothing with = is true for both a null and an empty string, so
        ' either becomes "" and Trim cannot throw.
        If Input = Nothing Then
            Input = ""
        End If

        Input = Input.Trim()


        'treat the different ways it's possible to mistype the lowercase L character
        Input = Input.Replace("l", "1")
        ' Collapsing doubled dots keeps IsNumeric from rejecting "6..52". The l-to-1 swap runs
        ' before this, so a typed l survives as a digit.
        Input = Input.Replace("..", ".")

        If IsField() Then
            ' The replacements run in order to reduce feet-inch notation to "feet-inches". For
            ' example 20' 6.5" loses the double quote, the apostrophe becomes a dash giving "20-
            ' 6.5", the spaced dash collapses, and the result is "20-6.5". Commas also become
            ' dashes, so "20,6" reads the same way.
            Input = Input.Replace("""", "")
            Input = Input.Replace("''", "")
            Input = Input.Replace("'", "-")
            Input = Input.Replace(",", "-")
            Input = Input.Replace("- ", "-")
            Input = Input.Replace(" -", "-")
            Input = Input.Replace("--", "-")
            Input = Input.Replace(" ", "")

            ' Strips a trailing unit letter so "6.52m" parses as a bare number. Spaces are removed
            ' again because the m may have sat between them.
            Input = Input.Replace("m", "")
            Input = Input.Replace(" ", "")

            ' A plain number is read as meters whether or not the event is metric.
            If IsNumeric(Input) Then
                If Me.IsMetric Then
                    ' On a metric event the meters become thousandths: "6.52" gives 6520.
                    Result = CDbl(Input) * 1000
                Else
                    ' On an English event the meters are first rounded to whole meters by CInt,
                    ' then converted to inches and floored. For example "12" gives 12 × 39.3700787
                    ' = 472.44, floored to 472, stored as 472000.
                    Result = Math.Floor(MetricToEnglish(CInt(Input))) * 1000
                End If
            Else

                ' attempt to parse the format:  999-99.99
                'where 999 is either feet or meters,
                ' 99 is either inches, centimeters or milimeters
                'and the .99 is either tenths or hundredths of centimeters or milimeters

                Dim Parts() As String = Input.Split("-")


                Dim Meters As Double = 0

                ' The first piece is always multiplied by 12, as feet, and the second is added as
                ' inches, so the variable holds inches. "20-6.5" gives 20 × 12 + 6.5 = 246.5. A
                ' third dash-separated piece is ignored.
                If IsNumeric(Parts(0)) Then
                    Meters = CDbl((Parts(0))) * 12
                End If
                If Parts.Length > 1 Then
                    If IsNumeric(Parts(1)) Then
                        Meters += CDbl(Parts(1))
                    End If
                End If

                If Me.IsMetric Then
                    ' On a metric event the inches are converted to meters: 246.5 × 0.0254 =
                    ' 6.2611, stored as 6261.
                    Result = Meters * 0.0254 * 1000  'm to ft to in to mm
                Else
                    ' On an English event the inches are stored in thousandths: 246.5 becomes
                    ' 246500.
                    Result = Meters * 1000 ' in to mm
                End If
            End If

        ElseIf IsMulti() Then
            ' Multi totals are points, scaled by 1000 the same way: "5123" gives 5123000, and any
            ' non-numeric text gives 0.
            If IsNumeric(Input) Then
                'then just treat it like it's metric (whether it is or not)
                'and covert it to millimeters.
                Result = CDbl(Input) * 1000
            End If
        Else

            ' Semicolons, dashes and commas are all accepted as time separators, so "4-05.3" and
            ' "4;05.3" read like "4:05.3".
            Input = Input.Replace(";", ":")
            Input = Input.Replace("-", ":")
            Input = Input.Replace(",", ":")
            Input = Input.Replace("::", ":")

            Dim Parts() As String = Input.Split(":")
            ' Three pieces mean hours:minutes:seconds. "1:02:03.5" gives 3600000 + 120000 + 3500 =
            ' 3723500.
            If Parts.Length = 3 Then
                If IsNumeric(Parts(0)) Then
                    Result += CDbl(Parts(0)) * 60 * 60 * 1000 ' hours
                End If
                If IsNumeric(Parts(1)) Then
                    ' A minute or second piece of 60 or more is silently dropped rather than
                    ' carried, so "1:75:10" counts only the hour and the seconds.
                    If CDbl(Parts(1)) < 60 Then
                        Result += CDbl(Parts(1)) * 60 * 1000 ' minutes
                    End If
                End If
                If IsNumeric(Parts(2)) Then
                    If CDbl(Parts(2)) < 60 Then
                        Result += CDbl(Parts(2)) * 1000 ' seconds
                    End If
                End If
            ElseIf Parts.Length = 2 Then
                ' Two pieces mean minutes:seconds: "4:05.3" gives 240000 + 5300 = 245300. "4:75"
                ' gives 240000 because the seconds piece is dropped.
                If IsNumeric(Parts(0)) Then
                    Result += CDbl(Parts(0)) * 60 * 1000 ' minutes
                End If
                If IsNumeric(Parts(1)) Then
                    If CDbl(Parts(1)) < 60 Then
                        Result += CDbl(Parts(1)) * 1000 ' seconds
                    End If
                End If
            ElseIf Parts.Length = 1 Then
                If IsNumeric(Parts(0)) Then
                    ' A single piece is seconds: "11.24" gives 11240. Four or more pieces match no
                    ' branch and return 0.
                    Result = CDbl(Parts(0)) * 1000 ' seconds
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Formats stored units for display, reversing UnitsFromText. Field marks become meters or
    ''' feet-inches, multi totals become whole points, and times become h:mm:ss.xx with seconds
    ''' rounded up to the requested precision. Zero or negative units yield an empty string.
    ''' </summary>
    Public Function UnitsToText(ByVal Units As Integer, Optional ByVal Precision As Integer = 2, Optional ByVal StandardOfMeasure As UnitsOfMeasure = UnitsOfMeasure.EventDefault, Optional ByVal roundDownToQuarterInch As Boolean = False) As String
        Dim result As String
        Dim P1, P2 As Integer
        Dim P3 As Double
        Dim Ms As Double
        If Units > 0 Then
            If Me.IsField Then
                'Convert millimeters to either feet-inches or meters

                Dim showInMeters As Boolean = False
                ' With EventDefault the event's IsMetric decides. With an explicit choice, only
                ' Meters turns meters on, so English keeps feet-inches even on a metric event.
                If StandardOfMeasure = UnitsOfMeasure.EventDefault Then
                    showInMeters = Me.IsMetric
                Else
                    If StandardOfMeasure = UnitsOfMeasure.Meters Then
                        showInMeters = True
                    End If
                End If

                If showInMeters Then
                    ' The TriState.False arguments drop the leading zero, parentheses and digit
                    ' grouping. 6261 at precision 2 gives "6.26".
                    Return FormatNumber(Units / 1000, Precision, TriState.False, TriState.False, TriState.False)
                Else
                    ' P1 is whole feet and Ms the remaining inches, fraction included: 246500
                    ' gives 246.5 inches, so P1 = 20 and Ms = 6.5.
                    P1 = Math.Floor(Units / 1000 / 12)
                    Ms = (Units / 1000) - (P1 * 12)

                    Dim msCopy As String = ""
                    ' Light throws (throws other than shot and weight) and precision 0 show whole
                    ' inches, with the fraction floored.
                    If (Me.IsThrow And Not Me.IsHeavyThrow()) Or Precision = 0 Then
                        msCopy = FormatNumber(Math.Floor(Ms), 0, TriState.False, TriState.False, TriState.False)
                    Else
                        If roundDownToQuarterInch Then
                            Try
                                ' The fractional inch snaps to quarters at fixed thresholds: .73
                                ' and up to .75, .48 to .50, .23 to .25, anything lower to .00. So
                                ' 6.74 shows as 6.75, and 6.72 as 6.50.
                                Dim dec As Double = Ms - Math.Floor(Ms)

                                If dec >= 0.73 Then
                                    dec = 0.75
                                ElseIf dec >= 0.48 Then
                                    dec = 0.5
                                ElseIf dec >= 0.23 Then
                                    dec = 0.25
                                Else
                                    dec = 0
                                End If
                                Ms = Math.Floor(Ms) + dec

                            Catch ex As Exception
                                'whatever
                            End Try
                        End If
                        ' Two decimals, with no leading zero because of TriState.False: 6.5 gives
                        ' "6.50", and 0.5 gives ".50".
                        msCopy = FormatNumber(Ms, 2, TriState.False, TriState.False, TriState.False)
                    End If

                    ' Pads the inches to two digits before the point: 6.5 inches gives "20-06.50",
                    ' 0.5 gives "20-00.50", and 11.25 gives "20-11.25".
                    If Ms < 1 Then
                        Result = P1 & "-00" & msCopy
                    ElseIf Ms < 10 Then
                        Result = P1 & "-0" & msCopy
                    Else
                        Result = P1 & "-" & msCopy
                    End If
                End If
            Else

                If Me.IsMulti Then
                    ' Multi totals are stored as points × 1000, so 5123000 shows as 5123.
                    Result = Math.Round(Units / 1000)
                Else
                    P1 = Math.Floor(Units / 1000 / (60 * 60)) 'hours
                    P2 = Math.Floor(Units / 1000 / 60) - P1 * 60 'minutes
                    ' Rounding seconds to three decimals removes floating-point noise left by the
                    ' divisions before the precision step applies its ceiling.
                    P3 = Math.Round((Units / 1000) - (P1 * 60 * 60) - (P2 * 60), 3) 'Seconds.Milliseconds
                    ' Times are always rounded up to the shown precision, never to nearest. At
                    ' precision 1, 11.243 becomes 112.43, then 113, then 11.3. Precisions above 2
                    ' skip this step, and FormatNumber rounds instead.
                    If Precision = 1 Then
                        P3 *= 10
                        P3 = Math.Ceiling(P3)
                        P3 /= 10
                    ElseIf Precision = 2 Then
                        ' Rounding the scaled value to five places first stops float error from
                        ' pushing an exact value up a step. 11.24 × 100 can come out as
                        ' 1123.9999…, which would otherwise ceil to 1124 correctly only by luck.
                        ' With the guard, 11.243 gives 1124.3, which ceils to 1125, shown as
                        ' 11.25.
                        P3 = Math.Round(P3 * 100, 5)
                        P3 = Math.Ceiling(P3)
                        P3 /= 100
                    ElseIf Precision = 0 Then
                        P3 = Math.Ceiling(P3)
                    End If

                    ' Rounding up can produce 60 seconds or 60 minutes, so each carries into the
                    ' next unit. For example 59.991 seconds at precision 2 ceils to 60.00, which
                    ' becomes 0 seconds and one more minute.
                    If P3 >= 60 Then
                        P3 = 0
                        P2 += 1
                    End If
                    If P2 >= 60 Then
                        P2 = 0
                        P1 += 1
                    End If


                    ' With hours present, minutes and seconds are both padded to two digits:
                    ' 3723500 gives "1:02:03.50". The ":00" prefix for seconds under one works
                    ' because FormatNumber omits the leading zero, so 0.5 gives ":00.50".
                    If P1 > 0 Then
                        Result = P1 & ":"
                        If P2 = 0 Then
                            Result += "00"
                        ElseIf P2 < 10 Then
                            Result += "0" & P2
                        Else
                            Result &= P2
                        End If
                        If P3 < 1 Then
                            Result += ":00" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        ElseIf P3 < 10 Then
                            Result += ":0" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        Else
                            Result += ":" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        End If
                    ElseIf P2 > 0 Then
                        ' Without hours the minutes stay unpadded: 245300 gives "4:05.30".
                        If P3 < 1 Then
                            Result = P2 & ":00" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        ElseIf P3 < 10 Then
                            Result = P2 & ":0" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        Else
                            Result = P2 & ":" & FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        End If
                    Else
                        ' A time under a minute shows only seconds: 11243 at precision 2 gives
                        ' "11.25". An exact zero here yields "".
                        If P3 > 0 Then
                            Result = FormatNumber(P3, Precision, TriState.False, TriState.False, TriState.False)
                        Else
                            Result = ""
                        End If
                    End If
                End If
            End If
        Else
            Result = ""
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Expands digit-only shorthand typed by officials into punctuated text that UnitsFromText can
    ''' split, choosing where the separators go from the length of the digit string and from the
    ''' event's distance, genre and name. Spaces are removed first. Input containing a dot, or any
    ''' non-digit, is only normalised, not reshaped.
    ''' </summary>
    Public Function CleanupTimeInput(ByVal Input As String) As String
        Dim Output As String = Input
        ' Both copies are guarded because later branches read the original Input, both for the
        ' one-digit race case and for the dot test on field marks.
        If Output = Nothing Then
            Output = ""
        End If
        If Input = Nothing Then
            Input = ""
        End If
        Output = Output.Replace(" ", "")

        If Me.IsRace Then

            If IsNumeric(Output) And Not Output.Contains(".") Then
                Select Case Output.Length
                    ' A single digit is returned as originally typed, spaces included, because
                    ' Input was never stripped.
                    Case Is = 1
                        Output = Input
                    Case Is = 2
                        ' Two digits are tenths for races under 100 m (a 60 m entry of "75"
                        ' becomes "7.5") and whole seconds otherwise ("55" becomes "55.0").
                        If NumberOfMeters() < 100 Then
                            Output = Output.Substring(0, 1) & "." & Output.Substring(1, 1)
                        Else
                            Output += ".0"
                        End If
                    Case Is = 3
                        ' Three digits at 100 m or less split by the leading digit. "745" becomes
                        ' "7.45", while "124" becomes "12.4". From 100 m up to 500 m the reading
                        ' is ss.t, and at 500 m or more it is m:ss: "215" becomes "2:15".
                        If NumberOfMeters() <= 100 Then
                            If CDbl(Output.Substring(0, 1)) >= 5 Then
                                Output = Output.Substring(0, 1) & "." & Output.Substring(1, 2)
                            Else
                                Output = Output.Substring(0, 2) & "." & Output.Substring(2, 1)
                            End If
                        Else
                            If NumberOfMeters() < 500 Then
                                Output = Output.Substring(0, 2) & "." & Output.Substring(2, 1)
                            Else
                                Output = Output.Substring(0, 1) & ":" & Output.Substring(1, 2)
                            End If
                        End If
                    Case Is = 4
                        ' Four digits for dashes, hurdles and races under 500 m read as ss.xx, so
                        ' "1124" becomes "11.24". Longer races read them as mm:ss.
                        If Me.Genre = EventGenre.Dash Or Me.Genre = EventGenre.Hurdles Then
                            Output = Output.Substring(0, 2) & "." & Output.Substring(2, 2)
                        Else
                            If NumberOfMeters() < 500 Then
                                Output = Output.Substring(0, 2) & "." & Output.Substring(2, 2)
                            Else
                                Output = Output.Substring(0, 2) & ":" & Output.Substring(2, 2)
                            End If
                        End If
                    Case Is = 5
                        ' Five digits read as m:ss.xx ("10234" becomes "1:02.34"), except for
                        ' non-dash races of 4000 m or more, which read mm:ss.t ("15321" becomes
                        ' "15:32.1").
                        If Me.Genre = EventGenre.Dash Or Me.Genre = EventGenre.Hurdles Then
                            Output = Output.Substring(0, 1) & ":" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                        Else
                            If NumberOfMeters() >= 4000 Then
                                Output = Output.Substring(0, 2) & ":" & Output.Substring(2, 2) & "." & Output.Substring(4, 1)
                            Else
                                Output = Output.Substring(0, 1) & ":" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                            End If
                        End If
                    Case Is = 6
                        ' Six to eight digits always read as [h]h:mm:ss.xx. Beyond eight, every
                        ' extra leading digit goes into the hours piece.
                        Output = Output.Substring(0, 2) & ":" & Output.Substring(2, 2) & "." & Output.Substring(4, 2)
                    Case Is = 7
                        Output = Output.Substring(0, 1) & ":" & Output.Substring(1, 2) & ":" & Output.Substring(3, 2) & "." & Output.Substring(5, 2)
                    Case Is = 8
                        Output = Output.Substring(0, 2) & ":" & Output.Substring(2, 2) & ":" & Output.Substring(4, 2) & "." & Output.Substring(6, 2)
                    Case Else
                        Output = Output.Substring(0, Output.Length - 6) & ":" & Output.Substring(Output.Length - 6, 2) & ":" & Output.Substring(Output.Length - 4, 2) & "." & Output.Substring(Output.Length - 2, 2)

                End Select
            Else
                ' Typed text with punctuation keeps its digits, but dashes, commas, semicolons and
                ' apostrophes all become colons, matching the separators UnitsFromText splits on.
                Output = Output.Replace("-", ":")
                Output = Output.Replace(",", ":")
                Output = Output.Replace(";", ":")
                Output = Output.Replace("'", ":")
            End If

        ElseIf Me.Genre = EventGenre.Field Then

            ' Only Genre Field is reshaped here; MergedField is not. The dot test uses the
            ' original Input, so a mark already containing a decimal point is left as typed.
            If IsNumeric(Output) And Not Input.Contains(".") Then
                If Not Me.IsMetric Then


                    ' The flags classify the trailing digits. A final 75 or 25 signals a
                    ' quarter-inch fraction, any other final 5 a half inch, and a final 10 or 11 a
                    ' two-digit inch count. They are tested in that order, so "1425" sets only the
                    ' first flag.
                    Dim EndsWith75 As Boolean = False
                    Dim EndsWith5 As Boolean = False
                    Dim EndsWith11 As Boolean = False
                    If Output.EndsWith("75") Or Output.EndsWith("25") Then
                        EndsWith75 = True
                    ElseIf Output.EndsWith("5") Then
                        EndsWith5 = True
                    ElseIf Output.EndsWith("10") Or Output.EndsWith("11") Then
                        EndsWith11 = True
                    End If

                    ' For the vault, a leading digit below 3 means two-digit feet (10 to 29 ft).
                    ' "125" becomes "12-5" and "14065" becomes "14-06.5". A leading digit of 3 or
                    ' more means one-digit feet: "910" becomes "9-10" and "965" becomes "9-6.5".
                    If Me.IsVault Then
                        Select Case Output.Length
                            Case Is = 1
                                Output &= "-0"
                            Case Is = 2
                                If CDbl(Output.Substring(0, 1)) < 3 Then
                                    Output &= "-0"
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1)
                                End If
                            Case Is = 3
                                If EndsWith11 Then
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2)
                                Else
                                    If CDbl(Output.Substring(0, 1)) < 3 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                    Else
                                        If CDbl(Output.Substring(1, 2)) < 10 Then
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(2, 1)
                                        Else
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 1)
                                        End If
                                    End If
                                End If
                            Case Is = 4
                                If EndsWith11 Then
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                Else
                                    If CDbl(Output.Substring(0, 1)) < 3 Then
                                        If CDbl(Output.Substring(2, 2)) < 10 Then
                                            Output = Output.Substring(0, 2) & "-" & Output.Substring(3, 1)
                                        Else
                                            Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 1)
                                        End If
                                    Else
                                        If CDbl(Output.Substring(1, 2)) < 10 Then
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(2, 1)
                                        Else
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 1)
                                        End If
                                    End If

                                End If
                            Case Is = 5
                                If CDbl(Output.Substring(0, 1)) < 3 Then
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 1)
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                                End If
                            Case Is = 6
                                If CDbl(Output.Substring(0, 1)) < 3 Then
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 2)
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                                End If
                            Case Is = 7
                                Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 3)
                            Case Is = 8
                                Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2) & "." & Output.Substring(5, 3)
                            Case Else
                        End Select
                    ElseIf Me.IsVerticalJump() Then
                        ' Vertical jumps use one-digit feet up to five digits. A zero in the
                        ' second place marks single-digit inches: "506" becomes "5-6" and "5065"
                        ' becomes "5-6.5". Otherwise "565" becomes "5-6.5", "510" becomes "5-10",
                        ' "5675" becomes "5-6.75", and "51025" becomes "5-10.25". IsVault is
                        ' tested first, so pole vault never reaches this branch.
                        Select Case Output.Length
                            Case Is = 1
                                Output &= "-0"
                            Case Is = 2
                                Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1)
                            Case Is = 3
                                If CDbl(Output.Substring(1, 1)) = 0 Then
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(2, 1)
                                Else
                                    If EndsWith5 Then
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 1)
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2)
                                    End If
                                End If
                            Case Is = 4
                                If CDbl(Output.Substring(1, 1)) = 0 Then
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 1)
                                Else
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 1)
                                    End If

                                End If
                            Case Is = 5
                                Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                            Case Is = 6
                                Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 2)
                            Case Is = 7
                                Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2) & "." & Output.Substring(5, 2)
                            Case Is = 8
                                Output = Output.Substring(0, 4) & "-" & Output.Substring(4, 2) & "." & Output.Substring(6, 2)
                            Case Else
                        End Select


                    ElseIf Me.IsHeavyThrow Then
                        ' Heavy throws take a leading digit below 9 as two-digit feet. "456"
                        ' becomes "45-6", "4510" becomes "45-10", "45675" becomes "45-6.75", and
                        ' "451025" becomes "45-10.25". A leading 9 keeps one-digit feet, so "965"
                        ' becomes "9-6.5". This branch is tested before IsThrow because shot and
                        ' weight also satisfy that property.
                        Select Case Output.Length
                            Case Is = 2
                                If CDbl(Output.Substring(0, 1)) < 9 Then
                                    Output &= "-0"
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1)
                                End If
                            Case Is = 3
                                If CDbl(Output.Substring(0, 1)) < 9 Then
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                Else
                                    If EndsWith11 Then
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2)
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 1)
                                    End If
                                End If

                            Case Is = 4
                                If CDbl(Output.Substring(0, 1)) < 9 Then
                                    If EndsWith11 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 1)
                                    End If
                                Else
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 1)
                                    End If
                                End If
                            Case Is = 5
                                If CDbl(Output.Substring(0, 1)) < 9 Then
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 2)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 1)
                                    End If
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                                End If
                            Case Is = 6
                                Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 2)
                            Case Is = 7
                                Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2) & "." & Output.Substring(5, 2)
                            Case Is = 8
                                Output = Output.Substring(0, 4) & "-" & Output.Substring(4, 2) & "." & Output.Substring(6, 2)
                            Case Else
                        End Select

                    ElseIf Me.IsThrow Then
                        ' Light throws keep whole inches only, matching UnitsToText. Feet are
                        ' three digits when the first two digits are below 30: "1256" becomes
                        ' "125-6" and "12510" becomes "125-10". Otherwise feet are two digits:
                        ' "4510" becomes "45-10" and "4565" becomes "45-6", with fraction digits
                        ' left off.
                        Select Case Output.Length
                            Case Is = 2
                                Output &= "-0"
                            Case Is = 3
                                If CDbl(Output.Substring(0, 2)) < 30 Then
                                    Output &= "-0"
                                Else
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                End If
                            Case Is = 4
                                If CDbl(Output.Substring(0, 2)) < 30 Then
                                    Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 1)
                                Else
                                    If CDbl(Output.Substring(2, 2)) = 10 Or CDbl(Output.Substring(2, 2)) = 11 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                    End If
                                End If
                            Case Is = 5
                                If CDbl(Output.Substring(0, 2)) < 30 Then
                                    If EndsWith11 Then
                                        Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2)
                                    Else
                                        Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 1)
                                    End If
                                Else
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                    End If
                                End If
                            Case Is = 6
                                If CDbl(Output.Substring(0, 2)) < 30 Then
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 1)
                                    Else
                                        Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2)
                                    End If
                                Else
                                    Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                End If
                            Case Is = 7
                                Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2)
                            Case Is = 8
                                Output = Output.Substring(0, 4) & "-" & Output.Substring(4, 2)
                            Case Else
                        End Select
                    Else
                        ' Horizontal jumps and other field events take a leading digit below 6 as
                        ' two-digit feet from four digits on. At two or three digits, that
                        ' threshold applies only when the name contains "Triple"; other names use
                        ' 3. Examples: "215" becomes "21-5", "2165" becomes "21-6.5", "21675"
                        ' becomes "21-6.75", and "211025" becomes "21-10.25".
                        Select Case Output.Length
                            Case Is = 2
                                If Me.Name.Contains("Triple") Then
                                    If CDbl(Output.Substring(0, 1)) < 6 Then
                                        Output &= "-0"
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1)
                                    End If

                                Else
                                    If CDbl(Output.Substring(0, 1)) < 3 Then
                                        Output &= "-0"
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1)
                                    End If
                                End If
                            Case Is = 3
                                If Me.Name.Contains("Triple") Then
                                    If CDbl(Output.Substring(0, 1)) < 6 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                    Else
                                        If EndsWith11 Then
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2)
                                        Else
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 1)
                                        End If
                                    End If
                                Else
                                    If CDbl(Output.Substring(0, 1)) < 3 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1)
                                    Else
                                        If EndsWith11 Then
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2)
                                        Else
                                            Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 1)
                                        End If
                                    End If
                                End If
                            Case Is = 4
                                If CDbl(Output.Substring(0, 1)) < 6 Then
                                    If EndsWith11 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 1)
                                    End If
                                Else
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 1) & "." & Output.Substring(2, 2)
                                    Else
                                        Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 1)
                                    End If
                                End If
                            Case Is = 5
                                If CDbl(Output.Substring(0, 1)) < 6 Then
                                    If EndsWith75 Then
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 1) & "." & Output.Substring(3, 2)
                                    Else
                                        Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 1)
                                    End If
                                Else
                                    Output = Output.Substring(0, 1) & "-" & Output.Substring(1, 2) & "." & Output.Substring(3, 2)
                                End If
                            Case Is = 6
                                Output = Output.Substring(0, 2) & "-" & Output.Substring(2, 2) & "." & Output.Substring(4, 2)
                            Case Is = 7
                                Output = Output.Substring(0, 3) & "-" & Output.Substring(3, 2) & "." & Output.Substring(5, 2)
                            Case Is = 8
                                Output = Output.Substring(0, 4) & "-" & Output.Substring(4, 2) & "." & Output.Substring(6, 2)
                            Case Else
                        End Select
                    End If
                Else
                    ' Metric marks get only a decimal point. "652" becomes "6.52", "1265" becomes
                    ' "12.65", and "12345" becomes "123.45". One digit, or more than six, is left
                    ' as typed.
                    Select Case Output.Length
                        Case Is = 2, 3
                            Output = Output.Substring(0, 1) & "." & Output.Substring(1)
                        Case Is = 4
                            Output = Output.Substring(0, 2) & "." & Output.Substring(2)
                        Case Is = 5
                            Output = Output.Substring(0, 3) & "." & Output.Substring(3)
                        Case Is = 6
                            Output = Output.Substring(0, 4) & "." & Output.Substring(4)
                        Case Else
                    End Select
                End If
            Else
                If Not Me.IsMetric Then
                    ' Feet-inch text is normalised to a dash with the inch mark removed. For light
                    ' throws everything from the first dot is then cut, so "125'6.5" becomes
                    ' "125-6".
                    Output = Output.Replace("'", "-")
                    Output = Output.Replace("""", "")
                    If Me.IsThrow And Not Me.IsHeavyThrow Then
                        If Output.Contains(".") Then
                            Output = Output.Substring(0, Output.IndexOf("."))
                        End If
                    End If
                End If

            End If
        End If
        Return Output
    End Function

    ''' <summary>
    ''' Everything that is not Field or Multi counts as a race, including None, Relay and both
    ''' merged genres. So a MergedField event is both IsField and IsRace, and SortOrder treats it as
    ''' ascending.
    ''' </summary>
    Public ReadOnly Property IsRace() As Boolean
        Get
            If Genre = EventGenre.Field Or Genre = EventGenre.Multi Then
                Return False
            End If
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Merged field events count as field here, so WindReadings, UnitsFromText and UnitsToText
    ''' format them as marks. The name-based throw and jump tests below, however, require Genre
    ''' Field exactly.
    ''' </summary>
    Public ReadOnly Property IsField() As Boolean
        Get
            If Genre = EventGenre.Field Or Genre = EventGenre.MergedField Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Only the Relay genre counts as a team event; a field event flagged IsRelay is still
    ''' individual here.
    ''' </summary>
    Public ReadOnly Property IsIndividualEvent() As Boolean
        Get
            Return Not Genre = EventGenre.Relay
        End Get
    End Property

    ''' <summary>
    ''' True for events flagged as relays whose genre is not Relay, such as field relays built with
    ''' IsRelay set.
    ''' </summary>
    Public ReadOnly Property IsIndividualRelay() As Boolean
        Get
            Return IsRelay And Not Genre = EventGenre.Relay
        End Get
    End Property

    Public ReadOnly Property IsTeamRelay() As Boolean
        Get
            Return IsRelay And Genre = EventGenre.Relay
        End Get
    End Property

    ''' <summary>
    ''' Requires Genre Field exactly together with the IsRelay flag; a merged field event never
    ''' qualifies.
    ''' </summary>
    Public ReadOnly Property IsFieldRelay() As Boolean
        Get
            If Genre = EventGenre.Field Then
                If IsRelay Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' True only when the IsRelay flag is set and the genre is Relay. A Relay-genre event whose
    ''' flag is off returns False.
    ''' </summary>
    Public ReadOnly Property IsRunningRelay() As Boolean
        Get
            If Genre = EventGenre.Field Then
                Return False
            ElseIf IsRelay And Genre = EventGenre.Relay Then
                Return True
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' A name test, case-insensitive, on Field-genre events only. Any name containing vault, high
    ''' jump or vertical counts, so pole vault is both vertical and IsVault.
    ''' </summary>
    Public ReadOnly Property IsVerticalJump() As Boolean
        Get
            If Genre = EventGenre.Field Then
                If Name.ToLower().Contains("vault") Then
                    Return True
                ElseIf Name.ToLower().Contains("high jump") Then
                    Return True
                ElseIf Name.ToLower().Contains("vertical") Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsHorizontalJump() As Boolean
        Get
            If Genre = EventGenre.Field Then
                ' Any Field name with "jump" counts, unless it also mentions high or vertical.
                ' This covers long, triple and standing long jumps.
                If Name.ToLower().Contains("jump") And Not Name.ToLower().Contains("high") And Not Name.ToLower().Contains("vertical") Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsVault() As Boolean
        Get
            If Genre = EventGenre.Field Then
                If Name.ToLower().Contains("vault") Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Substring matches, case-insensitive. "disc" covers discus, and hammer or weight count only
    ''' when the name also contains "throw". A name with "shot" is both a throw and a heavy throw.
    ''' </summary>
    Public ReadOnly Property IsThrow() As Boolean
        Get
            If Genre = EventGenre.Field Then
                If Name.ToLower().Contains("shot") Then
                    Return True
                ElseIf Name.ToLower().Contains("throw") Then
                    Return True
                ElseIf Name.ToLower().Contains("toss") Then
                    Return True
                ElseIf Name.ToLower().Contains("javelin") Then
                    Return True
                ElseIf Name.ToLower().Contains("disc") Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Shot and weight names count as heavy. UnitsToText and CleanupTimeInput give these events
    ''' fractional inches, while other throws stay at whole inches.
    ''' </summary>
    Public ReadOnly Property IsHeavyThrow() As Boolean
        Get
            If Genre = EventGenre.Field Then
                If Name.ToLower().Contains("shot") Then
                    Return True
                ElseIf Name.ToLower().Contains("weight") Then
                    Return True
                Else
                    Return False
                End If
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsMulti() As Boolean
        Get
            If Genre = EventGenre.Multi Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsMultiSubevent() As Boolean
        Get
            If ParentEventGenre = EventGenre.Multi Then
                Return True
            End If
            Return False
        End Get
    End Property

    Public ReadOnly Property IsMerged() As Boolean
        Get
            Return Genre = EventGenre.MergedRace Or Genre = EventGenre.MergedField
        End Get
    End Property

    ''' <summary>
    ''' True whenever Gender holds "c", which the setter stores for anything other than m or f.
    ''' </summary>
    Public ReadOnly Property IsMixedGender() As Boolean
        Get
            Return Not (Gender = "m" Or Gender = "f")
        End Get
    End Property

    ''' <summary>
    ''' Merged and multi events act as containers. Both return Object because no type is declared.
    ''' </summary>
    Public ReadOnly Property IsParentEvent()
        Get
            Return IsMerged() Or IsMulti()
        End Get
    End Property

    ''' <summary>
    ''' Any positive parent id makes this a child, whatever ParentEventGenre says.
    ''' </summary>
    Public ReadOnly Property IsChildEvent()
        Get
            Return ParentEventId > 0
        End Get
    End Property


    ''' <summary>
    ''' Only Genre Field gets "Mark". Merged field events fall through to "Time".
    ''' </summary>
    Public ReadOnly Property TimeWord() As String
        Get
            If Genre = EventGenre.Field Then
                Return "Mark"
            ElseIf Genre = EventGenre.Multi Then
                Return "Points"
            Else
                Return "Time"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Races sort ascending because lower times win; field and multi results sort descending
    ''' because higher marks and points win.
    ''' </summary>
    Public ReadOnly Property SortAsc() As Boolean
        Get
            Return SortOrder = "ASC"
        End Get
    End Property

    Public ReadOnly Property SortOrder() As String
        Get
            If IsRace() Then
                Return "ASC"
            Else
                Return "DESC"
            End If
        End Get
    End Property

    Public Enum TieBreakerType
        None
        SecondBest
        NumberOfMisses
        JumpOff
        Thousanth
    End Enum

    ''' <summary>
    ''' High jump and pole vault break ties by misses. Every other field name, listed or not, breaks
    ''' ties on the second-best mark. Races break ties on thousandths. Multi events, the only
    ''' non-race non-field genre, get None.
    ''' </summary>
    Public ReadOnly Property TieBreaker() As TieBreakerType
        Get
            If IsField() Then
                Dim LowerName As String = Name.ToLower
                If LowerName.Contains("long jump") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("high jump") Then
                    Return TieBreakerType.NumberOfMisses
                ElseIf LowerName.Contains("triple jump") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("pole vault") Then
                    Return TieBreakerType.NumberOfMisses
                ElseIf LowerName.Contains("shot put") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("discus") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("hammer") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("weight") Then
                    Return TieBreakerType.SecondBest
                ElseIf LowerName.Contains("javelin") Then
                    Return TieBreakerType.SecondBest
                Else
                    Return TieBreakerType.SecondBest
                End If
            Else
                If IsRace() Then
                    Return TieBreakerType.Thousanth
                End If
            End If
            Return TieBreakerType.None
        End Get
    End Property

    ''' <summary>
    ''' Derives the race distance in meters from the name, returning 0 for non-races and whenever
    ''' parsing throws. Every non-race (Field and Multi) returns 0. Mile distances use 1609.344 m
    ''' per mile, and the result is a Double.
    ''' </summary>
    Public ReadOnly Property NumberOfMeters() As Double
        Get
            If IsRace() Then

                ' Commas are removed so "1,600 Meter Run" yields 1600.
                Dim Name2 As String = Name.Replace(",", "")
                Try
                    If IsRelay Then
                        ' Relay branches run in order. The distance medley is fixed at 3200, and a
                        ' shuttle hurdle takes the first number up to the next space (240 if
                        ' none). For a plain sprint medley, the number that starts at the first
                        ' nonzero digit is returned unmultiplied.
                        If Name2.Contains("Distance Medley") Then Return 3200

                        If Name2.Contains("Shuttle Hurdle") Then
                            If Name2.IndexOfAny("123456789") >= 0 Then
                                Return CInt(GetTextFrom(Name2, "123456789", " ", True))
                            Else
                                Return 240
                            End If
                        End If

                        ' The leg count is fixed at four: "4x400 Meter Relay" takes "400" between
                        ' "4x" and the next space, giving 1600. If no space follows, Substring
                        ' throws and the outer Catch returns 0.
                        If Name2.Contains("4x") Then Return CInt(GetTextBetween(Name2, "4x", " ")) * 4

                        'For the sprint medley, this will return the first number it finds
                        'like 1600-
                        Return CInt(GetTextFrom(Name2, "123456789", " ", True))
                    Else
                        ' Half Marathon must be tested before Marathon because its name contains
                        ' the shorter word.
                        If Name2.Contains("Half Marathon") Then Return 21097
                        If Name2.Contains("Marathon") Then Return 42195
                        If Name2.Contains("Mile") Then
                            If Name2.IndexOfAny("123456789") >= 0 Then
                                ' "2 Mile Run" gives 2 × 1609.344 = 3218.688. The numeric text
                                ' runs from the first nonzero digit to the next space, so "1.5
                                ' Mile" fails CInt and returns 0.
                                Return CInt(GetTextFrom(Name2, "123456789", " ", True)) * 1609.344
                            Else
                                ' Number words match only with a space on both sides, so "Girls
                                ' Two Mile" gives 3218.688 while "Two Mile Run" falls through to
                                ' one mile.
                                If Name2.Contains(" Two ") Then Return 2 * 1609.344
                                If Name2.Contains(" Three ") Then Return 3 * 1609.344
                                If Name2.Contains(" Four ") Then Return 4 * 1609.344
                                If Name2.Contains(" Five ") Then Return 5 * 1609.344
                                If Name2.Contains(" Six ") Then Return 6 * 1609.344
                                If Name2.Contains(" Seven ") Then Return 7 * 1609.344
                                If Name2.Contains(" Eight ") Then Return 8 * 1609.344
                                If Name2.Contains(" Nine ") Then Return 9 * 1609.344
                                If Name2.Contains(" Ten ") Then Return 10 * 1609.344
                                Return 1609.344
                            End If
                        Else
                            Try
                                ' GetNumber returns the first number from 10 to 999999, or 10 when
                                ' none qualifies, so a name without such a number reports 10 m.
                                ' Yard races are converted at 0.9144: "100 Yard Dash" gives 91.44.
                                Dim num As Integer = GetNumber(Name2, 10, 999999)
                                If Me.Name.Contains("Yard") Then
                                    Return num * 0.9144
                                End If
                                Return num
                            Catch
                                Return 0
                            End Try
                        End If
                    End If
                Catch ex As Exception
                    Return 0
                End Try
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Upper-cases the stored gender and maps the mixed code c to X, so the result is M, F or X.
    ''' </summary>
    Public ReadOnly Property HytekGender() As String
        Get
            Dim Result As String
            Dim TempGender As String = Gender.ToUpper()
            If TempGender = "C" Then
                Result = "X"
            Else
                Result = TempGender
            End If
            Return Result
        End Get
    End Property

    ''' <summary>
    ''' The negative values mark merged events; IsMerged, IsField and IsRace rely on these exact
    ''' members. DisciplineAbbr also switches on the member names as strings.
    ''' </summary>
    Public Enum EventGenre
        None = 0
        Run = 1
        Dash = 2
        Hurdles = 3
        Relay = 4
        Field = 5
        Steeplechase = 6
        Multi = 7
        Racewalk = 8
        Other = 9

        MergedRace = -1
        MergedField = -2
    End Enum

    Public Enum WindReadingBehavior
        None = 0
        ByHeat = 1
        ByAttempt = 2
    End Enum

    ''' <summary>
    ''' Finds every run of digits and returns the first one inside Min..Max, or Min itself when none
    ''' fits. "4x400" with Min 10 skips the 4 and returns 400, while a name with no digits returns
    ''' 10. Callers cannot tell a real Min from no match.
    ''' </summary>
    Private Function GetNumber(ByVal str As String, Optional ByVal Min As Integer = 1, Optional ByVal Max As Integer = 999999) As Integer
        Dim Pattern As New System.Text.RegularExpressions.Regex("([0-9]+)")
        Dim Matches As System.Text.RegularExpressions.MatchCollection = Pattern.Matches(str)
        Dim Result As Integer = Min
        For Each Match As System.Text.RegularExpressions.Match In Matches
            ' CInt throws OverflowException for a digit run too long for an Integer.
            ' NumberOfMeters catches that; the code properties do not.
            Dim Achievement As Integer = CInt(Match.ToString)
            If Achievement >= Min And Achievement <= Max Then
                Result = Achievement
                Exit For
            End If
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Run, Dash, Hurdles and Field get three-letter codes, with field split by IsThrow. Every
    ''' other genre returns its enum member name, for example "Relay" or "MergedRace".
    ''' </summary>
    Public ReadOnly Property DisciplineAbbr() As String
        Get
            Select Case Genre.ToString

                Case Is = "Run"
                    Return "Dst"
                Case Is = "Dash"
                    Return "Spr"
                Case Is = "Hurdles"
                    Return "Hdl"
                Case Is = "Field"
                    If IsThrow() Then
                        Return "Thr"
                    Else
                        Return "Jmp"
                    End If
                Case Else
                    Return Genre.ToString
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Picks the multi-event family from the name. The weight and indoor pentathlon tests precede
    ''' the plain one because both names contain "Pentathlon". Names matching none of them return
    ''' the generic label.
    ''' </summary>
    Public ReadOnly Property ShortName() As String
        Get
            Dim Name2 As String = Name.Replace(",", "")
            ' The comparison with Nothing is also true for "", so an empty division name is never
            ' passed to Replace, which throws for an empty search string.
            If Me.DivisionName <> Nothing Then
                Name2 = Name2.Replace(Me.DivisionName, "")
            End If

            If Name2.Contains("Decathlon") Then
                Return "Decathlon"
            ElseIf Name2.Contains("Heptathlon") Then
                Return "Heptathlon"
            ElseIf Name2.Contains("Weight Pentathlon") Then
                Return "Weight Pentathlon"
            ElseIf Name2.Contains("Indoor Pentathlon") Then
                Return "Indoor Pentathlon"
            ElseIf Name2.Contains("Pentathlon") Then
                Return "Pentathlon"
            ElseIf Name2.Contains("Triathlon") Then
                Return "Triathlon"
            ElseIf Name2.Contains("Biathlon") Then
                Return "Biathlon"
            ElseIf Name2.Contains("Tetrathlon") Then
                Return "Tetrathlon"
            End If

            'should never happen
            Return "Multi-Event"
        End Get
    End Property

    ''' <summary>
    ''' Returns the text between the first StartText and the next EndText after it. With Any, both
    ''' arguments act as character sets and the slice starts just after the first matched start
    ''' character. If the end is not found, the computed length is negative and Substring throws.
    ''' </summary>
    Public Function GetTextBetween(ByVal Text As String, ByVal StartText As String, ByVal EndText As String, Optional ByVal Any As Boolean = False) As String
        Dim StartIndex As Integer = 0
        Dim EndIndex As Integer = 0
        If Any Then
            StartIndex = Text.IndexOfAny(StartText) + 1
            EndIndex = Text.IndexOfAny(EndText, StartIndex)
        Else
            StartIndex = Text.IndexOf(StartText) + StartText.Length
            EndIndex = Text.IndexOf(EndText, StartIndex)
        End If
        Dim Length As Integer = EndIndex - StartIndex
        Return Text.Substring(StartIndex, Length)
    End Function

    ''' <summary>
    ''' Like GetTextBetween, except that with Any the matched start character is kept.
    ''' NumberOfMeters relies on this to slice "1600" out of "1600 Meter Run" from its first nonzero
    ''' digit up to the space.
    ''' </summary>
    Public Function GetTextFrom(ByVal Text As String, ByVal StartText As String, ByVal EndText As String, Optional ByVal Any As Boolean = False) As String
        Dim StartIndex As Integer = 0
        Dim EndIndex As Integer = 0
        If Any Then
            StartIndex = Text.IndexOfAny(StartText)
            EndIndex = Text.IndexOfAny(EndText, StartIndex)
        Else
            StartIndex = Text.IndexOf(StartText) + StartText.Length
            EndIndex = Text.IndexOf(EndText, StartIndex)
        End If
        Dim Length As Integer = EndIndex - StartIndex
        Return Text.Substring(StartIndex, Length)
    End Function

    ''' <summary>
    ''' Builds the scoring code for the event from its name, after removing commas and the division
    ''' name. Integer results from GetNumber are converted to strings implicitly by the String
    ''' return type. Unmatched field or multi names give "", and other unmatched genres without
    ''' digits give "??".
    ''' </summary>
    Public ReadOnly Property HytekEventCode() As String
        Get

            Dim Name2 As String = Name.Replace(",", "")
            If Me.DivisionName <> Nothing Then
                Name2 = Name2.Replace(Me.DivisionName, "")
            End If
            'adds the hytek code to figure out which events can be collected
            'as a part of a combined team score in Multi-Event events
            Select Case Genre

                Case EventGenre.Run, EventGenre.Dash
                    If Name2.Contains("Mile") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            ' Mile counts are searched from 1 to 100 so single digits qualify: "2
                            ' Mile Run" gives "2MILE".
                            Return GetNumber(Name2, 1, 100) & "MILE"
                        Else
                            Return "1MILE"
                        End If
                    ElseIf Name2.Contains("Half Marathon") Then
                        Return "HMAR"
                    ElseIf Name2.Contains("Marathon") Then
                        Return "MAR"
                    ElseIf Name2.IndexOfAny("123456789") >= 0 Then
                        ' The first number of 10 or more is returned bare, so "Boys 100 Meter
                        ' Dash" gives "100" and "3200 Meter Run" gives "3200".
                        Return GetNumber(Name2, 10, 999999)
                    Else
                        Return "400"
                    End If
                Case Is = EventGenre.Hurdles
                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & "H"
                    Else
                        Return "400H"
                    End If
                Case EventGenre.Relay

                    'the Distance Medley Relay
                    If Name2.Contains("Distance Medley") Then
                        Return "3200D"
                        'the Shuttle Hurdle Relay
                    ElseIf Name2.Contains("Shuttle Hurdle") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return (GetNumber(Name2, 10, 999999) & "H")
                        Else
                            Return "240H"
                        End If

                        'return all other relays, Sprint Medley Relays are categorized as just Relays
                    ElseIf Name2.Contains("4x") Then
                        ' The number after the "Nx" prefix is multiplied by the leg count: "4x400
                        ' Meter Relay" gives 1600 and "4x100 Meter Relay" gives 400.
                        Return GetNumber(Name2.Substring(Name2.IndexOf("4x") + 2), 10, 999999) * 4
                    ElseIf Name2.Contains("3x") Then
                        Return GetNumber(Name2.Substring(Name2.IndexOf("3x") + 2), 10, 999999) * 3
                    ElseIf Name2.Contains("2x") Then
                        Return GetNumber(Name2.Substring(Name2.IndexOf("2x") + 2), 10, 999999) * 2
                    Else
                        Return GetNumber(Name2, 10, 999999)
                    End If

                Case EventGenre.Field
                    ' Matching is case-sensitive on capitalised names, so "long jump" in lower
                    ' case returns "".
                    If Name2.Contains("Long Jump") Then
                        Return "LJ"
                    ElseIf Name2.Contains("High Jump") Then
                        Return "HJ"
                    ElseIf Name2.Contains("Triple Jump") Then
                        Return "TJ"
                    ElseIf Name2.Contains("Pole Vault") Then
                        Return "PV"


                    ElseIf Name2.Contains("Shot Put") Then
                        Return "SP"
                    ElseIf Name2.Contains("Discus") Then
                        Return "DT"
                    ElseIf Name2.Contains("Hammer") Then
                        Return "HT"
                    ElseIf Name2.Contains("Weight") Then
                        Return "WT"
                    ElseIf Name2.Contains("Javelin") Then
                        Return "JT"
                    Else
                        Return ""
                    End If


                Case EventGenre.Multi
                    'the components of combined scores for a Multi-Event event
                    If Name2.Contains("Decathlon") Then
                        ' Weight and Indoor Pentathlon are tested before plain Pentathlon, which
                        ' maps to "OPENT".
                        Return "DEC"
                    ElseIf Name2.Contains("Heptathlon") Then
                        Return "HEP"
                    ElseIf Name2.Contains("Weight Pentathlon") Then
                        Return "WPENT"
                    ElseIf Name2.Contains("Indoor Pentathlon") Then
                        Return "IPENT"
                    ElseIf Name2.Contains("Pentathlon") Then
                        Return "OPENT"
                    ElseIf Name2.Contains("Triathlon") Then
                        Return "TRI"
                    ElseIf Name2.Contains("Biathlon") Then
                        Return "BI"
                    ElseIf Name2.Contains("Tetrathlon") Then
                        Return "TET"
                    Else
                        Return ""
                    End If


                Case EventGenre.Racewalk

                    If Name2.IndexOfAny("123456789") >= 0 Then
                        ' The first number of 10 or more gets a W suffix ("1600 Meter Racewalk"
                        ' gives "1600W"); without one the code defaults to 1600W.
                        Return GetNumber(Name2, 10, 999999) & "W"
                    Else
                        Return "1600W"
                    End If

                Case EventGenre.Steeplechase

                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & "S"
                    Else
                        Return "3000S"
                    End If

                Case Else

                    ' Other genres, including None and the merged genres, fall back to a bare
                    ' number or "??".
                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999)
                    Else
                        Return "??"
                    End If

            End Select
        End Get
    End Property

    ''' <summary>
    ''' Produces lower-case codes whose numbers carry a "y" suffix for yard events. For example "300
    ''' Yard Dash" gives "300y", "55 Meter Hurdles" gives "55H", and "3000 Meter Steeplechase" gives
    ''' "3000steeple". Unmatched genres give "unknown".
    ''' </summary>
    Public ReadOnly Property TfrrsEventCode() As String
        Get
            Dim Name2 As String = Name.Replace(",", "")
            'appends the tfrrs.org code to the end of the event name
            'to create the name the track team is expecting.
            Dim suffix As String = ""
            ' The suffix is applied only where the code appends it; mile, marathon and most relay
            ' codes never carry it.
            If Name2.Contains("Yard") Then
                suffix = "y"
            End If
            Select Case Genre

                Case EventGenre.Run, EventGenre.Dash
                    If Name2.Contains("Mile") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 1, 100) & "mile"
                        Else
                            Return "1mile"
                        End If
                    ElseIf Name2.Contains("Half Marathon") Then
                        Return "halfmarathon"
                    ElseIf Name2.Contains("Marathon") Then
                        Return "marathon"
                    ElseIf Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix
                    Else
                        Return "400" & suffix
                    End If
                Case Is = EventGenre.Hurdles
                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix & "H"
                    Else
                        Return "400" & suffix & "H"
                    End If
                Case EventGenre.Relay

                    'the Distance Medley Relay
                    If Name2.Contains("Distance Medley") Then
                        ' A numbered distance medley keeps its total: "4000 Meter Distance Medley
                        ' Relay" gives "4000dmr".
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 10, 999999) & suffix & "dmr"
                        Else
                            Return "3200" & suffix & "dmr"
                        End If
                        'the Shuttle Hurdle Relay
                    ElseIf Name2.Contains("Shuttle Hurdle") Then

                        ' An explicit leg prefix is kept with the leg distance: "4x110 Meter
                        ' Shuttle Hurdle Relay" gives "4x110sh".
                        If Name2.Contains("4x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("4x") + 2), 10, 999999)
                            Return "4x" & NumberOfMeters & suffix & "sh"
                        ElseIf Name2.Contains("3x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("3x") + 2), 10, 999999)
                            Return "3x" & NumberOfMeters & suffix & "sh"
                        ElseIf Name2.Contains("2x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("2x") + 2), 10, 999999)
                            Return "2x" & NumberOfMeters & suffix & "sh"
                        Else
                            'for now, we are going to assume that we need to
                            'be using the men's distance for the shuttle hurdle
                            'relay until the girls start using the 100 meter dash
                            'as a model for it's course
                            If Gender.ToLower() = "m" Then
                                ' With no prefix the distance comes from the gender: only "m" gets
                                ' 4x110, while f and c both get 4x100.
                                Return "4x110" & suffix & "sh"
                            Else
                                Return "4x100" & suffix & "sh"
                            End If
                        End If
                    ElseIf Name2.Contains("Mile") Then
                        ' Mile relays ignore the yard suffix and default to four legs.
                        If Name2.Contains("4x") Then
                            Return "4x1mile"
                        ElseIf Name2.Contains("3x") Then
                            Return "3x1mile"
                        ElseIf Name2.Contains("2x") Then
                            Return "2x1mile"
                        Else
                            Return "4x1mile"
                        End If
                        'the Sprint Medley Relay
                    ElseIf Name2.Contains("Sprint Medley") Then
                        ' The sprint medley keeps its total distance: "800 Meter Sprint Medley
                        ' Relay" gives "800smr".
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 10, 999999) & suffix & "smr"
                        Else
                            Return "1600" & suffix & "smr"
                        End If
                        'return all other relays
                    ElseIf Name2.Contains("4x") Then
                        ' Unlike HytekEventCode, the leg count and leg distance are kept: "4x400
                        ' Meter Relay" gives "4x400".
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("4x") + 2), 10, 999999)
                        Return "4x" & NumberOfMeters
                    ElseIf Name2.Contains("3x") Then
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("3x") + 2), 10, 999999)
                        Return "3x" & NumberOfMeters
                    ElseIf Name2.Contains("2x") Then
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("2x") + 2), 10, 999999)
                        Return "2x" & NumberOfMeters
                    Else
                        Try
                            Dim NumberOfMeters As Integer = GetNumber(Name2, 10, 999999)
                            ' A relay named only by total distance is split across four legs, with
                            ' Math.Round on the result: "1600 Meter Relay" gives "4x400". The
                            ' Catch is reached only if GetNumber overflows.
                            Return "4x" & Math.Round((NumberOfMeters / 4))
                        Catch ex As Exception
                            Return "4x400"
                        End Try
                    End If

                Case EventGenre.Field
                    If Name2.Contains("Long Jump") Then
                        ' Standing Long Jump contains "Long Jump", so the inner test separates it.
                        If Name2.Contains("Standing") Then
                            Return "slj"
                        Else
                            Return "lj"
                        End If
                    ElseIf Name2.Contains("High Jump") Then
                        Return "hj"
                    ElseIf Name2.Contains("Triple Jump") Then
                        Return "tj"
                    ElseIf Name2.Contains("Pole Vault") Then
                        Return "pv"

                    ElseIf Name2.Contains("Shot Put") Then
                        Return "sp"
                    ElseIf Name2.Contains("Discus") Then
                        Return "dt"
                    ElseIf Name2.Contains("Hammer") Then
                        Return "ht"
                    ElseIf Name2.Contains("Weight") Then
                        Return "wt"
                    ElseIf Name2.Contains("Javelin") Then
                        Return "jav"
                    ElseIf Name2.Contains("softball") Then
                        Return "softball"
                    Else
                        Return "field"
                    End If


                Case EventGenre.Multi
                    'the components of combined scores for a Multi-Event event
                    If Name2.Contains("Decathlon") Then
                        Return "decathlon"
                    ElseIf Name2.Contains("Heptathlon") Then
                        Return "heptathlon"
                    ElseIf Name2.Contains("Pentathlon") Then
                        If Name2.Contains("Weight Pentathlon") Then
                            Return "wpentathlon"
                        ElseIf Name2.Contains("Indoor") Then
                            Return "ipentathlon"
                        Else
                            Return "pentathlon"
                        End If
                    ElseIf Name2.Contains("Triathlon") Then
                        Return "triathlon"
                    ElseIf Name2.Contains("Biathlon") Then
                        Return "biathlon"
                    ElseIf Name2.Contains("Tetrathlon") Then
                        Return "tetrathlon"
                    Else
                        Return "multi"
                    End If


                Case EventGenre.Racewalk

                    ' Any mile racewalk maps to the one-mile code, whatever number the name
                    ' contains.
                    If Name2.ToLower().Contains("mile") Then
                        Return "1milerw"
                    ElseIf Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix & "rw"
                    Else
                        Return "1600rw"
                    End If

                Case EventGenre.Steeplechase

                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix & "steeple"
                    Else
                        Return "3000steeple"
                    End If

                Case Else

                    Return "unknown"


            End Select
        End Get
    End Property

    ''' <summary>
    ''' Builds codes for another results format, in which metric distances carry an "m" suffix and
    ''' yard distances a "y". GetMultiPointsFromUnits keys its points table on these strings, so
    ''' changing one changes multi-event scoring. Many of the codes here are read back by
    ''' EventCodeToEventName.
    ''' </summary>
    Public ReadOnly Property TelnoTorEventCode() As String
        Get
            Dim Name2 As String = Name.Replace(",", "")
            Dim suffix As String = ""
            ' Every numbered code that appends the suffix is marked as meters or yards: "100 Meter
            ' Dash" gives "100m" and "60 Yard Dash" gives "60y".
            If Name2.Contains("Yard") Then
                suffix = "y"
            Else
                suffix = "m"
            End If
            Select Case Genre

                Case EventGenre.Run, EventGenre.Dash
                    If Name2.Contains("Mile") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 1, 100) & "Mile"
                        Else
                            Return "1Mile"
                        End If
                    ElseIf Name2.Contains("Half Marathon") Then
                        Return "HalfMar"
                    ElseIf Name2.Contains("Marathon") Then
                        Return "Mar"
                    ElseIf Name2.Contains("Wheelchair") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 10, 999999) & "WC"
                        Else
                            Return "400WC"
                        End If
                    ElseIf Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix
                    Else
                        Return "400" & suffix
                    End If
                Case Is = EventGenre.Hurdles
                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Dim num400 As Integer = GetNumber(Name2, 10, 999999)
                        ' Metric hurdles omit the suffix ("110 Meter Hurdles" gives "110H"), while
                        ' yard hurdles keep it ("60 Yard Hurdles" gives "60yH").
                        If suffix = "y" Then
                            Return num400 & suffix & "H"
                        Else
                            Return num400 & "H"
                        End If
                    Else
                        Return "400H"
                    End If
                Case EventGenre.Relay

                    'the Distance Medley Relay
                    If Name2.Contains("Distance Medley") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Return GetNumber(Name2, 10, 999999) & suffix & "DMR"
                        Else
                            Return "DMR"
                        End If
                        'the Shuttle Hurdle Relay
                    ElseIf Name2.Contains("Shuttle Hurdle") Then

                        If Name2.Contains("4x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("4x") + 2), 10, 999999)
                            Return "4x" & NumberOfMeters & suffix & "SHR"
                        ElseIf Name2.Contains("3x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("3x") + 2), 10, 999999)
                            Return "3x" & NumberOfMeters & suffix & "SHR"
                        ElseIf Name2.Contains("2x") Then
                            Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("2x") + 2), 10, 999999)
                            Return "2x" & NumberOfMeters & suffix & "SHR"
                        Else
                            'for now, we are going to assume that we need to
                            'be using the men's distance for the shuttle hurdle
                            'relay until the girls start using the 100 meter dash
                            'as a model for it's course
                            If Gender.ToLower() = "m" Then
                                Return "4x110" & suffix & "SHR"
                            Else
                                Return "4x100" & suffix & "SHR"
                            End If
                        End If
                    ElseIf Name2.Contains("Mile") Then
                        If Name2.Contains("4x") Then
                            Return "4xMile"
                        ElseIf Name2.Contains("3x") Then
                            Return "3xMile"
                        ElseIf Name2.Contains("2x") Then
                            Return "2xMile"
                        Else
                            Return "4xMile"
                        End If
                        'the Sprint Medley Relay
                    ElseIf Name2.Contains("Sprint Medley") Then
                        If Name2.IndexOfAny("123456789") >= 0 Then
                            Dim num As Integer = GetNumber(Name2, 10, 999999)
                            ' Common sprint medley totals map to fixed codes: 1600 to SMR, 800 to
                            ' SMR8, 1000 to SMR1K, 2000 to SMR2K. EventCodeToEventName maps each
                            ' of these back to a full relay name.
                            If num = 1600 Then
                                Return "SMR"
                            ElseIf num = 800 Then
                                Return "SMR8"
                            ElseIf num = 1000 Then
                                Return "SMR1K"
                            ElseIf num = 2000 Then
                                Return "SMR2K"
                            Else
                                Return num & suffix & "SMR"
                            End If
                        Else
                            Return "SMR"
                        End If
                        'return all other relays
                    ElseIf Name2.Contains("4x") Then
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("4x") + 2), 10, 999999)
                        ' "4x400 Meter Relay" gives "4x400m", which EventCodeToEventName turns
                        ' back into "4x400 Meter Relay".
                        Return "4x" & NumberOfMeters & suffix
                    ElseIf Name2.Contains("3x") Then
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("3x") + 2), 10, 999999)
                        Return "3x" & NumberOfMeters & suffix
                    ElseIf Name2.Contains("2x") Then
                        Dim NumberOfMeters As Integer = GetNumber(Name2.Substring(Name2.IndexOf("2x") + 2), 10, 999999)
                        Return "2x" & NumberOfMeters & suffix
                    Else
                        Try
                            Dim NumberOfMeters As Integer = GetNumber(Name2, 10, 999999)
                            Return "4x" & Math.Round((NumberOfMeters / 4)) & suffix
                        Catch ex As Exception
                            Return "4x400" & suffix
                        End Try
                    End If

                Case EventGenre.Field
                    If Name2.Contains("Long Jump") Then
                        If Name2.Contains("Standing") Then
                            Return "SLJ"
                        Else
                            Return "LJ"
                        End If
                    ElseIf Name2.Contains("High Jump") Then
                        Return "HJ"
                    ElseIf Name2.Contains("Triple Jump") Then
                        Return "TJ"
                    ElseIf Name2.Contains("Pole Vault") Then
                        Return "PV"
                    ElseIf Name2.Contains("Shot Put") Then
                        ' Shot, discus and javelin use single letters here. EventCodeToEventName
                        ' accepts S, D and J alongside the two-letter forms.
                        Return "S"
                    ElseIf Name2.Contains("Discus") Then
                        Return "D"
                    ElseIf Name2.Contains("Hammer") Then
                        Return "HT"
                    ElseIf Name2.Contains("Weight") Then
                        Return "WT"
                    ElseIf Name2.Contains("Javelin") Then
                        Return "J"
                    ElseIf Name2.Contains("softball") Then
                        Return "Softball"
                    Else
                        Return "Field"
                    End If


                Case EventGenre.Multi
                    'the components of combined scores for a Multi-Event event
                    If Name2.Contains("Decathlon") Then
                        Return "Dec"
                    ElseIf Name2.Contains("Heptathlon") Then
                        Return "Hep"
                    ElseIf Name2.Contains("Pentathlon") Then
                        If Name2.Contains("Weight Pentathlon") Then
                            Return "WPent"
                        ElseIf Name2.Contains("Indoor") Then
                            Return "IPent"
                        Else
                            Return "Pent"
                        End If
                    ElseIf Name2.Contains("Triathlon") Then
                        Return "Tri"
                    ElseIf Name2.Contains("Biathlon") Then
                        Return "Bi"
                    ElseIf Name2.Contains("Tetrathlon") Then
                        Return "Tetra"
                    Else
                        Return "Multi"
                    End If


                Case EventGenre.Racewalk

                    If Name2.ToLower().Contains("mile") Then
                        Return "MileRW"
                    ElseIf Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & "RW"
                    Else
                        Return "1600RW"
                    End If

                Case EventGenre.Steeplechase

                    If Name2.IndexOfAny("123456789") >= 0 Then
                        Return GetNumber(Name2, 10, 999999) & suffix & "SC"
                    Else
                        Return "3000SC"
                    End If

                Case Else

                    Return "Unknown"

            End Select
        End Get
    End Property

    ''' <summary>
    ''' Turns a result-system event code into a display name. The code is upper-cased, then regex
    ''' patterns are tried in a fixed order, so an earlier pattern wins over a later one. Anything
    ''' unrecognised is returned upper-cased. The resulting name is what the code constructor passes
    ''' to AssignGenreByName and AssignGenderByName.
    ''' </summary>
    Public Function EventCodeToEventName(ByVal code As String) As String
        code = code.ToUpper
        If IsNumeric(code) Then
            ' A bare number is meters, and the word depends on distance: "100" gives "100 Meter
            ' Dash", while "1600" gives "1600 Meter Run", since 600 and above are runs. IIf
            ' evaluates both branches, which is harmless here.
            Return code & " Meter " & IIf(CDbl(code) < 600, "Dash", "Run")
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]+M$").IsMatch(code) Then
            Dim num As Integer = GetNumber(code)
            Return num & " Meter " & IIf(num < 600, "Dash", "Run")
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]+H$").IsMatch(code) Then
            Dim num As Integer = GetNumber(code)
            Return num & " Meter Hurdles"
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]+YH$").IsMatch(code) Then
            Dim num As Integer = GetNumber(code)
            Return num & " Yard Hurdles"
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]+Y$").IsMatch(code) Then
            Dim num As Integer = GetNumber(code)
            Return num & " Yard " & IIf(num < 660, "Dash", "Run")
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]X[0-9]{1,5}[MY]?$").IsMatch(code) Then
            If New System.Text.RegularExpressions.Regex("^[0-9]X[0-9]{2,5}M$").IsMatch(code) Then
                Return code.Substring(0, 1) & "x" & GetNumber(code, 10, 99999) & " Meter Relay"
            ElseIf New System.Text.RegularExpressions.Regex("^[0-9]X[0-9]{2,5}Y$").IsMatch(code) Then
                Return code.Substring(0, 1) & "x" & GetNumber(code, 10, 99999) & " Yard Relay"
            ElseIf New System.Text.RegularExpressions.Regex("^[0-9]X[123468]{2}0$").IsMatch(code) Then
                Return code.Substring(0, 1) & "x" & GetNumber(code, 10, 99999) & " Yard Relay"
            ElseIf New System.Text.RegularExpressions.Regex("^[0-9]X[1-9][26]?$").IsMatch(code) Then
                ' One digit, optionally followed by 2 or 6, is read as hundreds of meters: "4X8"
                ' gives "4x800 Meter Relay" and "4X32" gives "4x3200 Meter Relay".
                Return code.Substring(0, 1) & "x" & (GetNumber(code.Substring(2), 1, 32) * 100) & " Meter Relay"
            Else
                Return code.Substring(0, 1) & "x" & GetNumber(code, 10, 99999) & " Meter Relay"
            End If
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]{2,5}R$").IsMatch(code) Then
            ' A total distance with an R suffix is split over four legs: "1600R" gives "4x400
            ' Meter Relay".
            Return "4x" & GetNumber(code, 10, 99999) / 4 & " Meter Relay"
        ElseIf New System.Text.RegularExpressions.Regex("MR").IsMatch(code) Then
            Select Case code
                Case "DMR"
                    Return "Distance Medley Relay"
                Case "SMR"
                    Return "Sprint Medley Relay"
                Case "DMR32"
                    Return "3200 Meter Distance Medley Relay"
                Case "SMR1K"
                    Return "1000 Meter Sprint Medley Relay"
                Case "SMR2K"
                    Return "2000 Meter Sprint Medley Relay"
                Case "SMR4"
                    Return "400 Meter Sprint Medley Relay"
                Case "SMR8"
                    Return "800 Meter Sprint Medley Relay"
                Case "MMR"
                    Return "Mile Medley Relay"
                Case Else
                    Return "Medley Relay"
            End Select
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]X[0-9]{2,3}SHR$").IsMatch(code) Then
            Return code.Substring(0, 1) & "x" & GetNumber(code, 10, 999) & " Meter Shuttle Hurdle Relay"
        ElseIf New System.Text.RegularExpressions.Regex("WC$").IsMatch(code) Then
            Select Case code
                Case "SPWC", "SWC"
                    Return "Wheelchair Shot Put"
                Case "DTWC", "DWC"
                    Return "Wheelchair Discus Throw"
                Case Else
                    Return GetNumber(code) & " Wheelchair Race"
            End Select
        ElseIf New System.Text.RegularExpressions.Regex("W$").IsMatch(code) Then
            ' Passing Min 0 makes GetNumber return 0 when no digits are present, which separates
            ' "1600RW" (1600 Meter Racewalk) from "MILERW". Because this test precedes the MILE
            ' pattern, mile racewalks never become mile runs.
            Dim num As Integer = GetNumber(code, 0)
            If num > 0 Then
                Return num & " Meter Racewalk"
            ElseIf code = "MILERW" Or code = "MILEW" Then
                Return "One Mile Racewalk"
            Else
                Return "Racewalk"
            End If
        ElseIf New System.Text.RegularExpressions.Regex("MILES?$").IsMatch(code) Then
            ' GetNumber's default minimum of 1 makes a bare "MILE" read as "1 Mile Run"; "2MILE"
            ' gives "2 Mile Run".
            Return GetNumber(code) & " Mile Run"
        ElseIf New System.Text.RegularExpressions.Regex("MSC$").IsMatch(code) Then
            ' Suffixed steeplechase codes such as "3000MSC" take their first number as meters.
            Return GetNumber(code) & " Meter Steeplechase"
        ElseIf New System.Text.RegularExpressions.Regex("[0-9]{4,5}S$").IsMatch(code) Then
            ' Four- or five-digit codes ending in S, such as "3000S", are steeplechases.
            Return GetNumber(code) & " Meter Steeplechase"
        ElseIf New System.Text.RegularExpressions.Regex("^[0-9]+K$").IsMatch(code) Then
            ' Kilometre codes are multiplied out: "5K" gives "5000 Meter Run".
            Return GetNumber(code) * 1000 & " Meter Run"
        Else
            ' The remaining codes are matched exactly against short and long spellings of field
            ' and multi events.
            Select Case code
                Case "HJ", "JUMP", "HIGHJUMP", "HIGH JUMP"
                    Return "High Jump"
                Case "LJ", "LONG", "LONGJUMP", "LONG JUMP", "BROAD JUMP", "BROAD", "BROADJUMP"
                    Return "Long Jump"
                Case "TJ", "TRIPLE", "TRIPLE JUMP"
                    Return "Triple Jump"
                Case "S", "SP", "SHOT", "SHOT PUT", "SHOTPUT"
                    Return "Shot Put"
                Case "D", "DT", "DISCUS", "DISCUS THROW"
                    Return "Discus Throw"
                Case "J", "JT", "JAV", "JAVELIN", "JAVELIN THROW"
                    Return "Javelin Throw"
                Case "H", "HT", "HAMMER", "HAMMER THROW"
                    Return "Hammer Throw"
                Case "W", "WT", "WEIGHT", "WEIGHT THROW"
                    Return "Weight Throw"
                Case "PV", "POLE", "VAULT", "POLEVAULT", "POLE VAULT"
                    Return "Pole Vault"
                Case "PENT", "PENTATHLON"
                    Return "Pentathlon"
                Case "HEP", "HEPTATHLON"
                    Return "Heptathlon"
                Case "DEC", "DECATHLON"
                    Return "Decathlon"
                Case "OCT", "OCTATHLON"
                    Return "Octathon"
                Case "TRI", "TRIATHLON"
                    Return "Triathlon"
                Case "QUAD", "QUADRATHLON"
                    Return "Quadrathlon"
                Case "TETRA", "TETRATHLON"
                    Return "Tetrathlon"
                Case "BI", "BIATHLON"
                    Return "Biathlon"
                Case "MAR", "MARATHON"
                    Return "Marathon"
                Case "HALFMAR", "HALF", "HM", "HALF MARATHON"
                    Return "Half Marathon"
                Case Else
                    Return code
            End Select
        End If
    End Function

    ''' <summary>
    ''' The name comes from the code, then genre and gender are inferred from that name. Division
    ''' stays 0. Every constructor seeds one round, so NumberOfRounds starts at 1.
    ''' </summary>
    Public Sub New(ByVal EventCode As String)
        Me.Division = 0
        Me.Name = EventCodeToEventName(EventCode)
        AssignGenreByName()
        AssignGenderByName()
        addRound(New Round)
    End Sub

    ''' <summary>
    ''' The order of the two inference calls does not matter, because each only reads Name and they
    ''' set different fields.
    ''' </summary>
    Public Sub New(ByVal Division As Integer, ByVal Name As String)
        Me.Division = Division
        Me.Name = Name
        AssignGenderByName()
        AssignGenreByName()
        addRound(New Round)
    End Sub

    ''' <summary>
    ''' "C" is normalised by the Gender setter to "c", so a default event is mixed-gender.
    ''' </summary>
    Public Sub New()
        Me.Division = 0
        Me.Name = ""
        Me.Gender = "C"
        Me.Genre = EventGenre.Run
        addRound(New Round)
    End Sub

    ''' <summary>
    ''' Genre and gender are taken as given rather than inferred, so Name stays empty and every
    ''' name-based property falls to its default branch.
    ''' </summary>
    Public Sub New(ByVal Gender As String, ByVal Genre As EventGenre)
        Me.Division = 0
        Me.Name = ""
        Me.Genre = Genre
        Me.Gender = Gender
        addRound(New Round)
    End Sub


    ''' <summary>
    ''' Case-sensitive substring tests, female first. "Girls 100 Meter Dash" gives f, "Men's Mile"
    ''' gives m, and a name with neither gives c. Because of that order, a name containing both Girl
    ''' and Boy is treated as female.
    ''' </summary>
    Private Sub AssignGenderByName()
        If Me.Name.Contains("Girl") Then
            Me.Gender = "F"
        ElseIf Me.Name.Contains("Women") Then
            Me.Gender = "F"
        ElseIf Me.Name.Contains("Boy") Then
            Me.Gender = "M"
        ElseIf Me.Name.Contains("Men") Then
            Me.Gender = "M"
        Else
            Me.Gender = "C"
        End If
    End Sub

    ''' <summary>
    ''' The first matching test decides, so order matters. "Run" wins over everything, and Relay is
    ''' tested before Hurdles, so shuttle hurdle relays become Relay. Matching is case-sensitive:
    ''' "1600 Meter Racewalk" has no capital-W "Walk" and reaches the Race test, giving Other. Names
    ''' matching nothing default to Run.
    ''' </summary>
    Private Sub AssignGenreByName()
        If Me.Name.Contains("Run") Then
            Me.Genre = MeetEvent.EventGenre.Run
        ElseIf Me.Name.Contains("Dash") Or Me.Name.Contains("Sprint") And Not Me.Name.Contains("Medley") Then
            Me.Genre = MeetEvent.EventGenre.Dash
        ElseIf Me.Name.Contains("Relay") Then
            Me.Genre = MeetEvent.EventGenre.Relay
            Me.IsRelay = True
        ElseIf Me.Name.Contains("Jump") Or Me.Name.Contains("Vault") Or Me.Name.Contains("Discus") Or _
        Me.Name.Contains("Throw") Or Me.Name.Contains("Toss") Or Me.Name.Contains("Shot Put") Or _
        Me.Name.Contains("Shotput") Or Me.Name.Contains("Hammer") Or Me.Name.Contains("Javelin") Or Me.Name.Contains("Weight") Then
            Me.Genre = MeetEvent.EventGenre.Field
        ElseIf Me.Name.Contains("Hurdles") Then
            Me.Genre = MeetEvent.EventGenre.Hurdles
        ElseIf Me.Name.Contains("Walk") Then
            Me.Genre = MeetEvent.EventGenre.Racewalk
        ElseIf Me.Name.Contains("Steeple") Then
            Me.Genre = MeetEvent.EventGenre.Steeplechase
        ElseIf Me.Name.Contains("Slalom") Or Me.Name.Contains("Race") Then
            Me.Genre = MeetEvent.EventGenre.Other
        ElseIf Me.Name.Contains("athlon") Then
            Me.Genre = MeetEvent.EventGenre.Multi
        Else
            Me.Genre = MeetEvent.EventGenre.Run
        End If
    End Sub

    ''' <summary>
    ''' Names round n of total rounds. The last round is always Finals, the first is Prelims when
    ''' more than one round exists, and middle rounds are Quarters and Semis. Any n beyond the named
    ''' slots also returns Finals. Five or more rounds are named like four, so rounds 4 and 5 both
    ''' read Finals.
    ''' </summary>
    Public Shared Function GetRoundName(ByVal n As Integer, ByVal total As Integer)
        Select Case total
            Case 1
                Return "Finals"
            Case 2
                If n = 1 Then
                    Return "Prelims"
                Else
                    Return "Finals"
                End If
            Case 3
                If n = 1 Then
                    Return "Prelims"
                ElseIf n = 2 Then
                    Return "Semis"
                Else
                    Return "Finals"
                End If
            Case 4
                If n = 1 Then
                    Return "Prelims"
                ElseIf n = 2 Then
                    Return "Quarters"
                ElseIf n = 3 Then
                    Return "Semis"
                Else
                    Return "Finals"
                End If
            Case Else
                If n = 1 Then
                    Return "Prelims"
                ElseIf n = 2 Then
                    Return "Quarters"
                ElseIf n = 3 Then
                    Return "Semis"
                Else
                    Return "Finals"
                End If
        End Select
    End Function

    ''' <summary>
    ''' Unlike GetRoundName, a five-round event shifts the letters and gets a leading H, giving H,
    ''' P, Q, S, F. Round counts outside 1..5 return F for every n.
    ''' </summary>
    Public Function GetRoundLetter(ByVal n As Integer)
        Select Case Rounds.Count
            Case 1
                Return "F"
            Case 2
                If n = 1 Then
                    Return "P"
                Else
                    Return "F"
                End If
            Case 3
                If n = 1 Then
                    Return "P"
                ElseIf n = 2 Then
                    Return "S"
                Else
                    Return "F"
                End If
            Case 4
                If n = 1 Then
                    Return "P"
                ElseIf n = 2 Then
                    Return "Q"
                ElseIf n = 3 Then
                    Return "S"
                Else
                    Return "F"
                End If
            Case 5
                If n = 1 Then
                    Return "H"
                ElseIf n = 2 Then
                    Return "P"
                ElseIf n = 3 Then
                    Return "Q"
                ElseIf n = 4 Then
                    Return "S"
                Else
                    Return "F"
                End If
            Case Else
                Return "F"
        End Select
    End Function

    ''' <summary>
    ''' Multiplies by inches per meter. The Integer parameter rounds a fractional argument before
    ''' scaling, and the result is an Object holding a Double.
    ''' </summary>
    Public Function MetricToEnglish(ByVal Units As Integer)
        Return Units * 39.3700787
    End Function

    ''' <summary>
    ''' Multiplies by meters per inch. The scale is kept, so thousandths of an inch become
    ''' thousandths of a meter: 275000 gives 6985.
    ''' </summary>
    Public Function EnglishToMetric(ByVal Units As Integer)
        Return Units * 0.0254
    End Function


    ''' <summary>
    ''' The final round is the highest numbered one, which relies on the keys being contiguous.
    ''' </summary>
    Public Function IsFinals(ByVal RoundNumber As Integer) As Boolean
        If RoundNumber = Rounds.Count Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Walks rounds from 1 upward and stops at the first round that is incomplete or absent,
    ''' returning the last one reached. With rounds 1 complete, 2 incomplete and 3 present, the
    ''' answer is 2. With all rounds complete, it is the last round. A single-round event always
    ''' returns 1.
    ''' </summary>
    Public Function CurrentRound() As Integer
        Dim n_CurrentRound As Integer = 1
        If Rounds.Count > 1 Then
            For i = 1 To Rounds.Count
                If Rounds.ContainsKey(i) Then
                    n_CurrentRound = i
                    If Rounds(i).isCompleted = True Then
                    Else
                        Exit For
                    End If
                Else
                    Exit For
                End If
            Next
        End If
        Return n_CurrentRound
    End Function

    Public Function getRound(ByVal RoundNumber As Integer, Optional ByVal createIfDoesntExist As Boolean = True) As Round
        ' Round numbers outside 1..5 throw before any lookup.
        If RoundNumber > 5 Then
            Throw New Exception("The maximum number of rounds is five.")
        ElseIf RoundNumber < 1 Then
            Throw New Exception("The minimum number of rounds is one.")
        End If
        If Rounds.ContainsKey(RoundNumber) Then
            Return Rounds.Item(RoundNumber)
        ElseIf createIfDoesntExist Then
            ' Creating round 3 when only round 1 exists also creates round 2, so the dictionary
            ' never has holes. The rounds are created with Round(Me), while addRound takes a
            ' caller-built Round.
            For i As Integer = 1 To RoundNumber
                If Not Rounds.ContainsKey(i) Then
                    Dim newRound As New Round(Me)
                    newRound.Number = i
                    Rounds.Add(i, newRound)
                End If
            Next
            Return Rounds.Item(RoundNumber)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Rounds that do not exist report Incomplete rather than throwing.
    ''' </summary>
    Public Function getRoundStatus(ByVal RoundNumber As Integer) As Round.RoundStatus
        If Rounds.ContainsKey(RoundNumber) Then
            Return Rounds.Item(RoundNumber).Status
        Else
            Return Round.RoundStatus.Incomplete
        End If
    End Function

    Public Function RoundIsComplete(ByVal RoundNumber As Integer) As Boolean
        ' Relies on the numeric order of Round.RoundStatus: Unofficial and every status after it
        ' count as complete.
        Return getRoundStatus(RoundNumber) >= Round.RoundStatus.Unofficial
    End Function

    Public Function RoundIsSeeded(ByVal RoundNumber As Integer) As Boolean
        If Rounds.ContainsKey(RoundNumber) Then
            Return Rounds.Item(RoundNumber).isSeeded
        Else
            Return False
        End If
    End Function

    Public Sub MarkRoundSeeded(ByVal RoundNumber As Integer)
        ' Creates the round if needed. A Hidden round keeps its status; any other status returns
        ' to Incomplete. The event as a whole is marked incomplete.
        Dim LastRound As Round = getRound(RoundNumber, True)
        LastRound.isSeeded = True
        If LastRound.Status <> Round.RoundStatus.Hidden Then
            LastRound.Status = Round.RoundStatus.Incomplete
        End If
        IsCompleted = False
    End Sub
    Public Sub MarkRoundUnseeded(ByVal RoundNumber As Integer)
        Dim LastRound As Round = getRound(RoundNumber, True)
        LastRound.isSeeded = False
        If LastRound.Status <> Round.RoundStatus.Hidden Then
            LastRound.Status = Round.RoundStatus.Incomplete
        End If
        IsCompleted = False
    End Sub

    Public Sub MarkRoundComplete(ByVal RoundNumber As Integer)
        ' Marks the round seeded and moves only Incomplete to Unofficial, leaving Official or
        ' Hidden unchanged. The event counts as complete only when the completed round is the
        ' highest numbered one.
        Dim LastRound As Round = getRound(RoundNumber, True)
        LastRound.isSeeded = True

        If Rounds.Item(RoundNumber).Status = Round.RoundStatus.Incomplete Then
            Rounds.Item(RoundNumber).Status = Round.RoundStatus.Unofficial
        End If
        If RoundNumber = Rounds.Count Then IsCompleted = True
    End Sub
    Public Sub MarkRoundIncomplete(ByVal RoundNumber As Integer)
        ' Only Unofficial and Official rounds are reopened; a Hidden round stays Hidden, but the
        ' event is still marked incomplete.
        Dim LastRound As Round = getRound(RoundNumber, True)
        If LastRound.Status = Round.RoundStatus.Unofficial Or LastRound.Status = Round.RoundStatus.Official Then
            LastRound.Status = Round.RoundStatus.Incomplete
        End If
        IsCompleted = False
    End Sub

    Public Sub clearRounds()
        ' Leaves no rounds at all, so IsFinals, CurrentRound and the round names all work from a
        ' count of 0 until rounds are added again.
        Rounds.Clear()
    End Sub

    Public Sub removeRound()
        ' Removes the key equal to the count, which is the highest round when the keys are
        ' contiguous. On an empty dictionary it removes nothing.
        Rounds.Remove(Rounds.Count)
    End Sub

    Public Function addRound(ByVal newRound As Round) As Round
        ' Enforces the same five-round cap as getRound. The new round is numbered after the
        ' current count and stamped with the event's current Id.
        If NumberOfRounds() >= 5 Then
            Throw New Exception("The maximum number of heats is five.")
        End If
        newRound.EventId = Id
        newRound.Number = Rounds.Count + 1
        ' Overwrites rather than throws if that number is already taken, which can happen only if
        ' the keys are not contiguous.
        If Rounds.ContainsKey(newRound.Number) Then
            Rounds.Item(newRound.Number) = newRound
        Else
            Rounds.Add(newRound.Number, newRound)
        End If
    End Function

    Public Sub AddEmptyHeat(ByVal RoundNumber As Integer)
        ' Creates the round, and any lower ones, if needed before counting the extra heat, and
        ' reopens the event.
        getRound(RoundNumber, True).NumberOfHeats += 1
        IsCompleted = False
    End Sub
    Public Function NumberOfHeats(ByVal RoundNumber As Integer) As Integer
        ' Numbers below 1 are treated as round 1; a round that does not exist reports 0 heats.
        If RoundNumber < 1 Then RoundNumber = 1
        If Rounds.ContainsKey(RoundNumber) Then
            Return Rounds.Item(RoundNumber).NumberOfHeats
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Only SCR, DNS and ALT count as non-starters. Numeric places, DQ, DNF and any other text
    ''' count as starters. The test is case-sensitive.
    ''' </summary>
    Public Function IsNonStarter(ByVal Place As String) As Boolean
        If IsNumeric(Place) Then
            Return False
        ElseIf Place = "DQ" Then
            Return False
        ElseIf Place = "DNF" Then
            Return False
        ElseIf Place = "SCR" Or Place = "DNS" Or Place = "ALT" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' A numeric place above zero is a finisher. Zero, negative places and every text code,
    ''' including DQ and DNF, count as non-finishers.
    ''' </summary>
    Public Function IsNonFinisher(ByVal Place As String) As Boolean
        If IsNumeric(Place) Then
            If CDbl(Place) > 0 Then Return False Else Return True
        Else
            If Place = "SCR" Or Place = "DNS" Or Place = "ALT" Then Return True Else Return True
        End If
    End Function

    Public Function IsNonPlacer(ByVal Place As String) As Boolean
        ' Positive numeric places are placers, and everything else (zero, negatives and any text)
        ' is not, so this gives the same answers as IsNonFinisher.
        If IsNumeric(Place) Then
            If CDbl(Place) > 0 Then Return False Else Return True
        Else
            Return True
        End If
    End Function

    Public Shared Function SortPlace(ByVal Place As String) As Integer
        ' Text codes sort after every real place, in the order DQ, DNF, then SCR/DNS, then
        ' anything else. A numeric place with a fraction is rounded by CInt.
        If IsNumeric(Place) Then Return CInt(Place)
        If Place = "DQ" Then Return 99991
        If Place = "DNF" Then Return 99995
        If Place = "SCR" Or Place = "DNS" Then Return 99998
        Return 99999
    End Function

    Public Function GetHeatData(ByVal Round As Integer, ByVal Heat As Integer) As HeatData
        ' Returns a HeatData for the round and heat even when nothing matches, so callers always
        ' receive an object.
        Dim h As HeatData = New HeatData(Me.Id, Round, Heat)
        'fill in the heatdata object all of the available data
        'if the Meet schedule is not filled out, this should all be empty
        If Not Me.HeatData Is Nothing Then

            ' The filter is built from two integers, so no quoting is needed. Only the first
            ' matching row is used if several exist.
            Dim rows() As DataRow = Me.HeatData.Select("round=" & Round & " AND heat=" & Heat)
            If rows.Length > 0 Then
                h.Id = CInt(rows(0)("id"))
                h.BarHeights = CStr(rows(0)("bar_heights"))
                ' is_complete and is_fat fall back to False when null. The other columns go
                ' through CStr, which throws on a DBNull, so they must hold values.
                h.IsComplete = IIf(rows(0)("is_complete") Is System.DBNull.Value, False, rows(0)("is_complete"))
                h.Note = CStr(rows(0)("note"))
                h.StartTime = Util.StringToDateTime(CStr(rows(0)("start_time")), DateTime.MinValue)
                h.WindReading = CStr(rows(0)("wind_reading"))
                h.WindUnits = CStr(rows(0)("wind_units"))
                h.IsFat = IIf(rows(0)("is_fat") Is System.DBNull.Value, False, rows(0)("is_fat"))
            End If
        End If
        Return h
    End Function

    Public Function GetHeatHash_Fat() As Hashtable
        ' Maps "round-heat" keys, for example "2-3", to the is_fat flag, and keeps the first row
        ' for any duplicated key. CBool throws if is_fat is null.
        Dim h_Hash As Hashtable = New Hashtable
        If Not Me.HeatData Is Nothing Then
            For Each h As DataRow In Me.HeatData.Rows
                Dim Fat As Boolean = CBool(h("is_fat"))
                Dim index As String = h("round") & "-" & h("heat")
                If Not h_Hash.ContainsKey(index) Then
                    h_Hash.Add(index, Fat)
                End If
            Next
        End If
        Return h_Hash
    End Function

    Public Function GetWindReadingByRoundAndHeat(ByVal Round As Integer, ByVal Heat As Integer) As String
        ' Only short races, which WindReadings reports as ByHeat, return a reading; every other
        ' event returns Nothing without touching HeatData.
        If WindReadings() = WindReadingBehavior.ByHeat Then
            ' The cache is built on the first call from every HeatData row. A null reading is
            ' stored as "NWI", and a duplicate round-heat key throws inside Add and is skipped, so
            ' the first row wins.
            If Cache_WindByHeat Is Nothing Then
                Cache_WindByHeat = New Hashtable
                For Each h As DataRow In Me.HeatData.Rows
                    Try
                        'the index should never collide because if it's coliding
                        'then there are two listed wind readings for the same heat
                        'meaning the input data is busted
                        Cache_WindByHeat.Add(h("round") & "-" & h("heat"), IIf(h("wind_reading") Is System.DBNull.Value, "NWI", h("wind_reading")))
                    Catch
                        'do nothing
                    End Try
                Next
            End If
            ' The key must render the same way as the stored round and heat values. A heat with no
            ' row yields Nothing from the Hashtable.
            Return Cache_WindByHeat.Item(Round & "-" & Heat)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Scores one multi-event performance from a points table. The table is keyed by upper-case
    ''' gender plus TelnoTorEventCode, so renaming those codes breaks the lookup. A missing key
    ''' gives 0 points.
    ''' </summary>
    Public Function GetMultiPointsFromUnits(ByVal Units As Double, ByVal PointsTable As Hashtable) As Double
        Dim p As Double = 0
        Dim c As String = Me.Gender.ToUpper() & Me.TelnoTorEventCode
        If PointsTable.ContainsKey(c) Then
            Dim row As DataRow = PointsTable.Item(c)

            'field events assume you are providing the units as milimeters,
            'track events assume you are providing units as milliseconds
            Dim a As Double = CDbl(row("a"))
            Dim b As Double = CDbl(row("b"))
            Dim c_ As Double = CDbl(row("c"))
            Dim Performance As Double
            ' Races score a × (b − seconds)^c, so faster times give more points. With made-up
            ' coefficients a=2, b=20, c=2, a time of 12000 units is 12 s and scores 2 × 8² = 128.
            If Not Me.IsField Then
                Performance = (Units / 1000)
                p = (a * ((b - Performance) ^ c_))
            Else

                ' English marks are first scaled from thousandths of an inch to thousandths of a
                ' meter, so a 275000 long jump becomes 6985 before the jump formula.
                If Not Me.IsMetric Then
                    Units = EnglishToMetric(Units)
                End If
                ' Throws are scored in meters (15000 units gives 15) and jumps in centimeters
                ' (7000 units gives 700), each as a × (mark − b)^c.
                If Me.IsThrow Then
                    Performance = (Units / 1000)
                    p = (a * ((Performance - b) ^ c_))
                Else
                    Performance = (Units / 10)
                    p = (a * ((Performance - b) ^ c_))
                End If
            End If
        End If
        ' A mark on the wrong side of b makes the base negative. A fractional exponent then gives
        ' NaN, which fails the test, so the result is 0; otherwise points are floored to whole
        ' numbers.
        If p > 0 Then
            Return Math.Floor(p)
        Else
            Return 0
        End If
    End Function

    Public Function ToJSON() As String
        Dim Serializer As New JavaScriptSerializer()
        ' Serialises the public fields and properties of the event, including HeatData. The raised
        ' recursion limit permits nesting up to 100 levels.
        Serializer.RecursionLimit = 100
        Return Serializer.Serialize(Me)
    End Function

    Public Function getStandardLapSplits(ByVal trackLength As Integer) As List(Of Integer)
        Dim splits As List(Of Integer) = New List(Of Integer)
        ' Builds cumulative split distances for a race on a track of the given length. A race that
        ' does not end on a lap boundary starts its splits at the leftover partial lap, and later
        ' splits fall each full lap after it. Non-races and non-positive lengths return an empty
        ' list.
        If Me.IsRace And trackLength > 0 Then

            'find the point depending on whether we are ignoring the point of the first lap split.
            Dim m As Integer = NumberOfMeters()
            ' NumberOfMeters is rounded to an Integer first. A 1500 on a 400 track leaves 300 over
            ' with 3 full laps, and a mile (1609) leaves 9 over with 4 laps.
            Dim extraLength As Integer = m Mod trackLength
            Dim lapsRan As Integer = Math.Floor(m / trackLength)

            'decided to ignore splits that are less that 50 meters
            If lapsRan > 0 And extraLength >= 50 Then
                splits.Add(extraLength)
            End If
            ' Full-lap splits are added when there are at least two laps or a partial split was
            ' taken. So a 1500 gives 300, 700, 1100 and 1500, and a mile gives 409, 809, 1209 and
            ' 1609, since its 9 m stub falls under 50. A 400 on a 400 track gets no splits.
            If lapsRan > 1 Or splits.Count > 0 Then
                For j As Integer = 1 To lapsRan
                    splits.Add((j * trackLength) + extraLength)
                Next
            End If
        End If
        Return splits
    End Function

End Class
End Namespace
