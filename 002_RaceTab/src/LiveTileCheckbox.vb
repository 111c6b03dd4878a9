' Provides a clickable tile that acts as a checkbox, showing its state through paired background
' and caption colors and grouping itself with other tiles of the same type that share a GroupName.
' In RadioButton behavior, checking a tile unchecks the other group members found by UpdateGroup;
' in CheckButton behavior, UpdateGroup keeps at most NumberThatCanBeChecked of the members it
' finds checked and unchecks the rest. Clicking the caption label goes through ToggleCheck, which
' changes the state, brings the group into line and then raises CheckChanged, or raises ClickAgain
' when a checked radio tile is clicked again. Setting Checked directly only recolors the tile,
' while Check and ToggleCheck also update the group and raise events.
Namespace RaceTab
<System.ComponentModel.DefaultEvent("CheckChanged")> _
Public Class LiveTileCheckbox

    ''' <summary>
    ''' Check raises CheckChanged even when the value did not change, while ToggleCheck raises it
    ''' only when the state flips.
    ''' </summary>
    Event CheckChanged(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean)
    Event ClickAgain(ByVal Checkbox As LiveTileCheckbox, ByVal isChecked As Boolean)

    Private _Checked As Boolean = False
    Private _BackgroundUnchecked As Color = Color.LightGray
    Private _BackgroundChecked As Color = Color.DarkGreen
    Private _ForegroundUnchecked As Color = Color.Black
    Private _ForegroundChecked As Color = Color.White

    Private _GroupName As String = ""
    ''' <summary>
    ''' Zero switches off every group operation here, since each one runs only when this value is
    ''' above 0.
    ''' </summary>
    Private _NumberThatCanBeChecked As Integer = 1
    Private _Behavior As CheckBehavior = CheckBehavior.RadioButton
    Private _Value As String = ""

    Private _Parent As Panel = Nothing
    ''' <summary>
    ''' Returns the panel set explicitly and otherwise falls back to Parent; UpdateGroup searches
    ''' this control for group members.
    ''' </summary>
    Public Property ParentPanel() As Panel
        Get
            If _Parent IsNot Nothing Then
                Return _Parent
            Else
                Try
                    ' If Parent is not a Panel, the implicit conversion throws, and the catch
                    ' returns Nothing.
                    Return Me.Parent
                Catch ex As Exception

                    Return Nothing
                End Try
            End If
        End Get
        Set(ByVal value As Panel)
            _Parent = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Enum CheckBehavior
        RadioButton
        CheckButton
    End Enum

    Public Property Behavior() As CheckBehavior
        Get
            Return _Behavior
        End Get
        Set(ByVal value As CheckBehavior)
            _Behavior = value
        End Set
    End Property

    Public Property NumberThatCanBeChecked As Integer
        Get
            Return _NumberThatCanBeChecked
        End Get
        Set(ByVal value As Integer)
            ' Negative values are stored as 0.
            If value >= 0 Then
                _NumberThatCanBeChecked = value
            Else
                _NumberThatCanBeChecked = 0
            End If
        End Set
    End Property

    Public Property GroupName As String
        Get
            Return _GroupName
        End Get
        Set(ByVal value As String)
            _GroupName = value
        End Set
    End Property

    Public Property Value As String
        Get
            Return _Value
        End Get
        Set(ByVal value As String)
            _Value = value
        End Set
    End Property

    Public Property Checked As Boolean
        Get
            Return _Checked
        End Get
        Set(ByVal value As Boolean)
            ' Only recolors the tile, raising no event and leaving the group unchanged; it also
            ' overwrites any CaptionColor set earlier.
            _Checked = value
            If _Checked Then
                TextLabel.ForeColor = _ForegroundChecked
                Me.BackColor = _BackgroundChecked
            Else
                TextLabel.ForeColor = _ForegroundUnchecked
                Me.BackColor = _BackgroundUnchecked
            End If
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return TextLabel.Text
        End Get
        Set(ByVal value As String)
            TextLabel.Text = value
        End Set
    End Property

    Public Property CaptionColor() As Color
        Get
            Return TextLabel.ForeColor
        End Get
        Set(ByVal value As Color)
            TextLabel.ForeColor = value
        End Set
    End Property

    Public Property CaptionFont() As Font
        Get
            Return TextLabel.Font
        End Get
        Set(ByVal value As Font)
            TextLabel.Font = value
        End Set
    End Property

    Public Property CaptionAlign() As ContentAlignment
        Get
            Return TextLabel.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            TextLabel.TextAlign = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the first other checked tile in the same group, never this one, and Nothing if there
    ''' is none or grouping is off.
    ''' </summary>
    Public ReadOnly Property CheckedItem As LiveTileCheckbox
        Get

            If _GroupName.Length > 0 And NumberThatCanBeChecked > 0 Then
                Dim checkedNumber As Integer = IIf(Checked, 1, 0)

                ' Searches only Parent's direct children, so tiles nested in other containers are
                ' not found.
                For Each cntrl In Me.Parent.Controls
                    If cntrl IsNot Me And cntrl.GetType Is Me.GetType Then

                        Dim checkbox As LiveTileCheckbox = cntrl
                        If checkbox.GroupName = _GroupName Then

                            If checkbox.Checked Then
                                Return checkbox
                            End If
                        End If

                    End If
                Next
            End If

            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Unchecks every other group member, each raising its own CheckChanged, without changing this
    ''' tile.
    ''' </summary>
    Public Sub UncheckAll(Optional ByVal entireForm As Boolean = True)
        If _GroupName.Length > 0 And NumberThatCanBeChecked > 0 Then
            ' A form's Controls holds only its top-level controls, so entireForm still misses
            ' tiles inside panels.
            Dim controlList As Control.ControlCollection = IIf(entireForm, Parent.FindForm.Controls, Parent.Controls)

            For Each cntrl In controlList
                If cntrl IsNot Me And cntrl.GetType Is Me.GetType Then

                    Dim checkbox As LiveTileCheckbox = cntrl
                    If checkbox.GroupName = _GroupName Then
                        checkbox.Check(False, False)
                    End If

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Checks other members until the checked count reaches the limit, counting this tile if it is
    ''' checked and counting mates that are already checked. Example: limit 3, this tile checked,
    ''' mates A unchecked, B checked, C unchecked: A is checked, B counts, C is skipped.
    ''' </summary>
    Public Sub CheckAll(Optional ByVal entireForm As Boolean = True)
        If _GroupName.Length > 0 And NumberThatCanBeChecked > 0 Then
            Dim checkedNumber As Integer = IIf(Checked, 1, 0)
            Dim controlList As Control.ControlCollection = IIf(entireForm, Parent.FindForm.Controls, Parent.Controls)

            For Each cntrl In controlList
                If cntrl IsNot Me And cntrl.GetType Is Me.GetType Then

                    Dim checkbox As LiveTileCheckbox = cntrl
                    ' The behavior tested is this tile's, not the mate's, so a radio tile never
                    ' checks anything here.
                    If checkbox.GroupName = _GroupName AndAlso Behavior = CheckBehavior.CheckButton Then
                        If NumberThatCanBeChecked > checkedNumber Then
                            checkedNumber += 1
                            If Not checkbox.Checked Then
                                checkbox.Check(True, False)
                            End If
                        End If

                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Searches for group mates from ParentPanel with a range of 3, or from the parent form with a
    ''' range of 5 when entireForm is set.
    ''' </summary>
    Public Sub UpdateGroup(Optional ByVal entireForm As Boolean = False)
        If _GroupName.Length > 0 And NumberThatCanBeChecked > 0 Then
            Dim checkedNumber As Integer = IIf(Checked, 1, 0)
            Dim controlList As Control
            Dim rangeNumber As Integer = 3

            controlList = Me.ParentPanel

            Dim foundControls As New List(Of Control)

            If entireForm Then
                controlList = Util.GetParentForm(Me.Parent)
                rangeNumber = 5
            End If

            Try
                foundControls = Util.FindControlsByType(foundControls, controlList, Me.GetType, rangeNumber, 1)
            Catch ex As Exception
                ' Any failure in the search leaves the group unchanged without raising an error.
                Exit Sub
            End Try

            For Each cntrl In foundControls
                If cntrl IsNot Me And cntrl.GetType Is Me.GetType Then

                    Dim checkbox As LiveTileCheckbox = cntrl
                    If checkbox.GroupName = _GroupName Then

                        If Behavior = CheckBehavior.RadioButton Then
                            If Checked Then
                                ' Uses the Checked property, so unchecked radio mates raise no
                                ' CheckChanged.
                                checkbox.Checked = False
                            End If
                        Else
                            If Behavior = CheckBehavior.CheckButton Then
                                If checkbox.Checked Then
                                    ' This tile counts first, then checked mates in the order
                                    ' found; once the limit is reached, the remaining checked
                                    ' mates are unchecked. Example: limit 2, this tile checked,
                                    ' mates A and B checked: A is kept and B is unchecked.
                                    If NumberThatCanBeChecked > checkedNumber Then
                                        checkedNumber += 1
                                    Else
                                        checkbox.Check(False, False)
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            Next

        End If
    End Sub

    ''' <summary>
    ''' Passing updateGroup False changes only this tile, which is how the group methods change
    ''' mates without setting off further group updates.
    ''' </summary>
    Public Sub Check(ByVal boo As Boolean, Optional ByVal updateGroup As Boolean = True, Optional ByVal entireForm As Boolean = False)
        Checked = boo
        If updateGroup Then
            Me.UpdateGroup(entireForm)
        End If
        RaiseEvent CheckChanged(Me, _Checked)
    End Sub

    ''' <summary>
    ''' A checked radio tile cannot be unchecked by clicking; the click raises ClickAgain instead.
    ''' </summary>
    Public Sub ToggleCheck()
        If Behavior = CheckBehavior.CheckButton Then
            Checked = Not (Checked)
            UpdateGroup()
            RaiseEvent CheckChanged(Me, _Checked)
        Else
            If Not Checked Then
                Checked = True
                UpdateGroup()
                RaiseEvent CheckChanged(Me, _Checked)
            Else
                RaiseEvent ClickAgain(Me, _Checked)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only clicks on the caption label toggle the tile.
    ''' </summary>
    Private Sub TextLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextLabel.Click
        ToggleCheck()
    End Sub

End Class
End Namespace
