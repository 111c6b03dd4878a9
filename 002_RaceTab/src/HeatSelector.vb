' Lets the user step through race heats with previous and next buttons or by clicking a label, and
' raises ValueChanged on each assignment to Value. A value of zero or below stands for "All Heats"
' unless DisableHeatZero is on, in which case it becomes heat 1. A single label click waits one
' system double-click interval before stepping forward, so that a double-click can cancel it and
' step back instead.
Namespace RaceTab
Public Class HeatSelector


    Event ValueChanged(sender As HeatSelector, NewValue As Integer)

    Private _NumHeats As Integer = 1
    ''' <summary>
    ''' Starts at heat 1 of 1; zero or below means all heats.
    ''' </summary>
    Private _CurHeat As Integer = 1
    Private _DisableHeatZero As Boolean = False
    Private isLoaded As Boolean = False
    Private WithEvents labelClickTimer As New System.Windows.Forms.Timer()

    Property NumberOfHeats() As Integer
        Get
            Return _NumHeats
        End Get
        Set(ByVal value As Integer)
            ' Only the label is refreshed here; ValueChanged is not raised.
            _NumHeats = value
            If _CurHeat <= 0 Then
                Label.Text = "All Heats"
            Else
                Label.Text = "Heat " & _CurHeat & " of " & value
            End If
        End Set
    End Property

    Property DisableHeatZero() As Boolean
        Get
            Return _DisableHeatZero
        End Get
        Set(ByVal value As Boolean)
            _DisableHeatZero = value
            ' Moves an "All Heats" selection of exactly 0 to heat 1, which raises ValueChanged.
            If _DisableHeatZero = True And Me.Value = 0 Then
                Me.Value = 1
            End If
        End Set
    End Property

    Property Value() As Integer
        Get
            Return _CurHeat
        End Get
        Set(ByVal value As Integer)
            ' With DisableHeatZero, -2 becomes 1; without it, -2 is stored as is and shows "All
            ' Heats".
            If value <= 0 Then
                If DisableHeatZero Then
                    value = 1
                    Label.Text = "Heat " & value & " of " & NumberOfHeats
                Else
                    Label.Text = "All Heats"
                End If
            Else
                Label.Text = "Heat " & value & " of " & NumberOfHeats
            End If

            _CurHeat = value
            ' Raised even when the new value equals the old one.
            RaiseEvent ValueChanged(Me, value)
        End Set
    End Property

    Private Sub HeatSelector_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        isLoaded = True
    End Sub

    ''' <summary>
    ''' Wraps with 3 heats: 3 goes to 0, then 1; with zero disabled, 3 goes straight to 1.
    ''' </summary>
    Private Sub GoNext()
        If Value < NumberOfHeats Then
            Value = Value + 1
        ElseIf DisableHeatZero Then
            Value = 1
        Else
            Value = 0
        End If
    End Sub

    ''' <summary>
    ''' From 1 or from 0, wraps back to the last heat, except that 1 first goes to 0 when zero is
    ''' allowed.
    ''' </summary>
    Private Sub GoPrev()
        If Value > 1 Then
            Value = Value - 1
        ElseIf Value = 1 And DisableHeatZero = False Then
            Value = 0
        Else
            Value = Me.NumberOfHeats
        End If
    End Sub

    Private Sub up_Click(sender As System.Object, e As System.EventArgs) Handles btnPrev.Click
        GoPrev()
    End Sub

    Private Sub down_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        GoNext()
    End Sub

    Private Sub Label_Click(sender As System.Object, e As System.EventArgs) Handles Label.Click
        ' Restarting the timer on every click resets the wait, so only the last click of a burst
        ' steps forward.
        labelClickTimer.Stop()
        labelClickTimer.Interval = System.Windows.Forms.SystemInformation.DoubleClickTime
        labelClickTimer.Start()
    End Sub

    Private Sub labelClickTimer_Tick(sender As Object, e As System.EventArgs) Handles labelClickTimer.Tick
        labelClickTimer.Stop()
        ' The tick can arrive after the control has been disposed.
        If IsDisposed Then Return
        GoNext()
    End Sub

    Private Sub Label_DoubleClick(sender As System.Object, e As System.EventArgs) Handles Label.DoubleClick
        ' Cancels the pending forward step from the first click before stepping back.
        labelClickTimer.Stop()
        GoPrev()
    End Sub
End Class
End Namespace
