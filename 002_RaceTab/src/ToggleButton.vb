' Implements a two-state tile that pairs a caption label with a picture box and flips between a
' "No" and a "Yes" look when either one is clicked. The caption and icon for each state are kept
' in fields. The Status setter is the only place that copies them onto the controls and raises
' StatusChanged. A click first raises ClickTile and then inverts Status. Font, colour and
' alignment pass straight through to the label instead of being stored.
Imports System.Drawing

Namespace RaceTab
Public Class ToggleButton
    Public Enum ToggleStatus
        No
        Yes
    End Enum
    ''' <summary>
    ''' Starts at No, so the first click moves the tile to Yes and shows the on caption and icon.
    ''' </summary>
    Private _status As ToggleStatus = ToggleStatus.No
    Private _offImage As Image = My.Resources.redo
    Private _onImage As Image = My.Resources.leftturnarrow32
    Private _offCaption As String = "Score"
    Private _onCaption As String = "Unscore"

    ''' <summary>
    ''' Raised on every click before Status flips, so handlers still read the pre-click state.
    ''' </summary>
    Public Event ClickTile(Tile As ToggleButton)
    Public Event StatusChanged(Tile As ToggleButton)

    Public Property Status() As ToggleStatus
        Get
            Return _status
        End Get
        Set(ByVal value As ToggleStatus)
            ' Assigning the current value does nothing: the controls are not updated and
            ' StatusChanged does not fire, so repeated sets cannot raise duplicate events.
            If _status <> value Then
                _status = value
                If (_status = ToggleStatus.No) Then
                    Me.Label.Text = _offCaption
                    Me.PictureBox.BackgroundImage = _offImage
                Else
                    Me.Label.Text = _onCaption
                    Me.PictureBox.BackgroundImage = _onImage
                End If
                RaiseEvent StatusChanged(Me)
            End If
        End Set
    End Property
    '************************************************************************
    Public Property CaptionOn() As String
        Get
            Return _onCaption
        End Get
        Set(ByVal value As String)
            ' The value is only stored, and the label keeps its old text until Status next
            ' changes.
            _onCaption = value
        End Set
    End Property
    '************************************************************************
    Public Property CaptionOff() As String
        Get
            Return _offCaption
        End Get
        Set(ByVal value As String)
            _offCaption = value
        End Set
    End Property
    '************************************************************************
    Public Property CaptionColor() As Color
        Get
            Return Label.ForeColor
        End Get
        Set(ByVal value As Color)
            Label.ForeColor = value
        End Set
    End Property
    '************************************************************************
    Public Property IconOn() As Image
        Get
            Return _onImage
        End Get
        Set(ByVal value As Image)
            ' Like the captions, a new icon appears only after the next Status change that selects
            ' it.
            _onImage = value
        End Set
    End Property
    '************************************************************************
    Public Property IconOff() As Image
        Get
            Return _offImage
        End Get
        Set(ByVal value As Image)
            _offImage = value
        End Set
    End Property
    '************************************************************************
    Public Property CaptionFont() As Font
        Get
            Return Label.Font
        End Get
        Set(ByVal value As Font)
            Label.Font = value
        End Set
    End Property
    '************************************************************************
    Public Property CaptionAlign() As ContentAlignment
        Get
            Return Label.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Label.TextAlign = value
        End Set
    End Property
    '************************************************************************
    Private Sub Label_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox.Click, Label.Click
        RaiseEvent ClickTile(Me)
        If Me.Status = ToggleStatus.No Then
            Me.Status = ToggleStatus.Yes
        Else
            Me.Status = ToggleStatus.No
        End If

    End Sub

End Class
End Namespace
