' Provides a control that steps through the rounds of an event and shows each round's name on a
' label. NumberOfRounds sets the range 1 to N, and Value holds the current round. Setting Value
' refreshes the label from GetRoundName and raises ValueChanged, even when the value has not
' changed. The buttons and the label move Value up or down and wrap at both ends. NumberOfRounds
' should be set before Value, because changing it later leaves the label showing the old name.
Option Strict On
Option Explicit On
Namespace RaceTab
Public Class RoundSelect
    Public Event ValueChanged(sender As RoundSelect, NewValue As Integer)
    Private _NumRounds As Integer = 1
    Private _CurRound As Integer = 1

    ''' <summary>
    ''' Not range-checked, and setting it does not move Value back into range.
    ''' </summary>
    Public Property NumberOfRounds() As Integer
        Get
            Return _NumRounds
        End Get
        Set(ByVal value As Integer)
            _NumRounds = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any integer, so GetRoundName decides how an out-of-range value is named.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return _CurRound
        End Get
        Set(ByVal value As Integer)
            Label.Text = CStr(GetRoundName(value))
            _CurRound = value
            RaiseEvent ValueChanged(Me, value)
        End Set
    End Property

    Private Sub RoundSelector_Load(sender As Object, e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Names a round by its position among NumberOfRounds. For example, with 4 rounds, n = 2 gives
    ''' "Quarters". Any count outside 1 to 5 always gives "Finals".
    ''' </summary>
    Private Function GetRoundName(ByVal n As Integer) As Object
        Select Case NumberOfRounds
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
            Case 5
                If n = 1 Then
                    Return "Heats"
                ElseIf n = 2 Then
                    Return "Prelims"
                ElseIf n = 3 Then
                    Return "Quarters"
                ElseIf n = 4 Then
                    Return "Semis"
                Else
                    Return "Finals"
                End If
            Case Else
                Return "Finals"
        End Select
    End Function

    ''' <summary>
    ''' Wraps around, so with 3 rounds and Value at 3, the next round is 1.
    ''' </summary>
    Private Sub GoNext()
        If Me.Value < NumberOfRounds Then
            Me.Value += 1
        Else
            Me.Value = 1
        End If
    End Sub

    ''' <summary>
    ''' Wraps backward, so from round 1 it goes to the last round, NumberOfRounds.
    ''' </summary>
    Private Sub GoPrev()
        If Me.Value > 1 Then
            Me.Value -= 1
        Else
            Me.Value = NumberOfRounds
        End If
    End Sub

    Private Sub up_Click(sender As System.Object, e As System.EventArgs) Handles btnPrev.Click
        GoPrev()
    End Sub

    Private Sub down_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        GoNext()
    End Sub

    ''' <summary>
    ''' A single click on the label moves forward, the same as the Next button.
    ''' </summary>
    Private Sub Label_Click(sender As System.Object, e As System.EventArgs) Handles Label.Click
        GoNext()
    End Sub

    Private Sub Label_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Label.DoubleClick
        GoPrev()
    End Sub
End Class
End Namespace
