' Turns a short event code plus a relay flag into a readable event name, a genre category and a
' field-event test. The three members each re-read the same two fields on every call, and nothing
' is cached. In each member, numeric codes are handled first, then suffix tests, then exact codes,
' so any new code must keep matching the same branch in both EventName and EventGenre.
Namespace RaceTab
Public Class HytekEventCode
    ''' <summary>
    ''' Set only by the constructor and never changed afterwards. It holds either a distance in
    ''' meters, a distance followed by a suffix letter, or a fixed abbreviation.
    ''' </summary>
    Private Code As String = ""
    Private IsRelay As Boolean = False

    Sub New(ByVal Code As String, ByVal IsRelay As Boolean)
        Me.Code = Code
        Me.IsRelay = IsRelay
    End Sub

    ''' <summary>
    ''' Builds the display name by branching on relay first and then on the code's form. Codes it
    ''' doesn't recognise give "Unknown Relay" or "Unknown Event" rather than an error.
    ''' </summary>
    Function EventName() As String
        If IsRelay Then
            If IsNumeric(Code) Then
                ' A purely numeric relay code is the total distance and is split across four legs,
                ' so "1600" becomes "4x400 Meter Relay" and "800" becomes "4x200 Meter Relay".
                Return "4x" & CDbl(Code) / 4 & " Meter Relay"
            Else
                ' For each suffix, the text before the final letter must parse as an integer or
                ' CInt throws. For example, "800S" gives "800 Meter Sprint Medley Relay".
                If Code.EndsWith("S") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Sprint Medley Relay"
                ElseIf Code.EndsWith("D") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Distance Medley Relay"
                ElseIf Code.EndsWith("H") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Shuttle Hurdle Relay"
                Else
                    Return "Unknown Relay"
                End If
            End If
        Else
            If IsNumeric(Code) Then
                ' Below 600 meters is a dash: "400" gives "400 Meter Dash", while "600" and "800"
                ' give "Run". EventGenre uses the same cutoff, so both must change together.
                If CDbl(Code) < 600 Then
                    Return Code & " Meter Dash"
                Else
                    Return Code & " Meter Run"
                End If
            Else
                ' Suffix tests run before exact matches. None of the exact codes end in H, S or W,
                ' so "HMAR" and "SWT" still reach their own branches; a new abbreviation ending in
                ' one of these letters would be caught by a suffix branch instead.
                If Code.EndsWith("H") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Hurdles"
                ElseIf Code.EndsWith("MILE") Then
                    ' The count is everything before the first "M", so "2MILE" gives "2 Mile Run".
                    ' A code such as "MILE" leaves an empty prefix, which CInt cannot convert.
                    Return CInt(Code.Substring(0, Code.IndexOf("M"))) & " Mile Run"
                ElseIf Code.EndsWith("S") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Steeplechase"
                ElseIf Code.EndsWith("W") Then
                    Return CInt(Code.Substring(0, Code.Length - 1)) & " Meter Race Walk"
                ElseIf Code = "MAR" Then
                    Return "Marathon"
                ElseIf Code = "HMAR" Then
                    Return "Half Marathon"
                ElseIf Code = "HJ" Then
                    Return "High Jump"
                ElseIf Code = "PV" Then
                    Return "Pole Vault"
                ElseIf Code = "LJ" Then
                    Return "Long Jump"
                ElseIf Code = "TJ" Then
                    Return "Triple Jump"
                ElseIf Code = "SP" Then
                    Return "Shot Put"
                ElseIf Code = "DT" Then
                    Return "Discus"
                ElseIf Code = "HT" Then
                    Return "Hammer Throw"
                ElseIf Code = "JT" Then
                    Return "Javelin Throw"
                ElseIf Code = "WT" Then
                    Return "Weight Throw"
                ElseIf Code = "SWT" Then
                    Return "Super Weight Throw"
                ElseIf Code = "DEC" Then
                    Return "Decathlon"
                ElseIf Code = "HEP" Then
                    Return "Heptathlon"
                ElseIf Code = "IPENT" Then
                    Return "Indoor Pentathlon"
                ElseIf Code = "OPENT" Then
                    Return "Outdoor Pentathlon"
                ElseIf Code = "TRI" Then
                    Return "Triathlon"
                ElseIf Code = "WPENT" Then
                    Return "Weight Pentathlon"
                ElseIf Code = "BI" Then
                    Return "Biathlon"
                ElseIf Code = "TET" Then
                    Return "Tetrathlon"
                Else
                    Return "Unknown Event"
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Mirrors the branch order of EventName, so each code lands in the genre that matches its
    ''' name. Any relay code gives Relay regardless of the code text, including codes EventName
    ''' reports as unknown.
    ''' </summary>
    ReadOnly Property EventGenre As MeetEvent.EventGenre
        Get
            If IsRelay Then
                Return MeetEvent.EventGenre.Relay
            Else
                If IsNumeric(Code) Then
                    ' Same 600-meter cutoff as EventName: "400" is Dash and "1500" is Run.
                    If CDbl(Code) < 600 Then
                        Return MeetEvent.EventGenre.Dash
                    Else
                        Return MeetEvent.EventGenre.Run
                    End If
                Else
                    If Code.EndsWith("H") Then
                        Return MeetEvent.EventGenre.Hurdles
                    ElseIf Code.EndsWith("MILE") Then
                        Return MeetEvent.EventGenre.Run
                    ElseIf Code.EndsWith("S") Then
                        Return MeetEvent.EventGenre.Steeplechase
                    ElseIf Code.EndsWith("W") Then
                        Return MeetEvent.EventGenre.Racewalk
                    ElseIf Code = "MAR" Then
                        ' Marathon and half marathon count as runs, like the mile codes, even
                        ' though they have no numeric distance.
                        Return MeetEvent.EventGenre.Run
                    ElseIf Code = "HMAR" Then
                        Return MeetEvent.EventGenre.Run
                    ElseIf Code = "HJ" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "PV" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "LJ" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "TJ" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "SP" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "DT" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "HT" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "JT" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "WT" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "SWT" Then
                        Return MeetEvent.EventGenre.Field
                    ElseIf Code = "DEC" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "HEP" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "IPENT" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "OPENT" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "TRI" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "WPENT" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "BI" Then
                        Return MeetEvent.EventGenre.Multi
                    ElseIf Code = "TET" Then
                        Return MeetEvent.EventGenre.Multi
                    Else
                        ' Unrecognised codes fall to Other, matching the "Unknown Event" name.
                        Return MeetEvent.EventGenre.Other
                    End If
                End If
            End If
        End Get
    End Property

    ''' <summary>
    ''' True only for the ten jump and throw codes that EventGenre classes as Field. Relays always
    ''' give False.
    ''' </summary>
    ReadOnly Property IsField As Boolean
        Get
            If IsRelay Then
                Return False
            Else
                Select Case Code
                    ' Multi-event codes such as "DEC" or "HEP" are not listed here, so they report
                    ' False even though they include field disciplines. The Select compares whole
                    ' codes, so a suffixed code like "100H" can never match.
                    Case "HJ", "PV", "LJ", "TJ", "SP", "DT", "HT", "JT", "WT", "SWT"
                        Return True
                    Case Else
                        Return False
                End Select
            End If
        End Get
    End Property
End Class
End Namespace
