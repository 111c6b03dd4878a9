' A clickable caption that paints itself in active, inactive or hover colours. Clicking the
' caption sets Active. Activation turns off every other tab of exactly the same type, in the same
' parent, that shares a non-empty GroupName, which gives radio-button behaviour. StatusChanged
' fires on every assignment to Active. Selected fires only on activation, after the colours are
' applied and the group's other tabs are switched off.
Namespace RaceTab
Public Class liveTab

    Public Event StatusChanged(ByVal Tab As liveTab)
    Public Event Selected(ByVal Tab As liveTab)

    Public Property CaptionText As String
        Get
            Return Label1.Text
        End Get
        Set(value As String)
            Me.Label1.Text = value
        End Set
    End Property

    Private _Active As Boolean = False
    Public Property Active As Boolean
        Get
            Return _Active
        End Get
        Set(value As Boolean)
            ' StatusChanged fires before colours change or siblings are switched off, and it fires
            ' even when the value is unchanged.
            _Active = value
            RaiseEvent StatusChanged(Me)
            If _Active Then
                ' An empty GroupName turns off exclusivity, so several tabs can be active
                ' together. Grouping reads Me.Parent.Controls, so the tab must already be placed
                ' in a container when it is activated.
                If _GroupName.Length > 0 Then
                    Dim Other As Object
                    For Each Other In Me.Parent.Controls
                        ' The exact-type check skips non-tab siblings and also any subclass of
                        ' liveTab.
                        If Not Other Is Me And Other.GetType Is Me.GetType Then
                            Dim OtherTab As liveTab = CType(Other, liveTab)
                            If OtherTab.GroupName = Me._GroupName Then
                                ' Setting False takes the other tab's else branch, so it does not
                                ' scan again and the change does not cascade. Example: A, B and C
                                ' share group "x" and B is active. Clicking A switches off B and
                                ' C, and each raises StatusChanged, even C, which was already
                                ' inactive.
                                OtherTab.Active = False
                            End If
                        End If
                    Next
                End If
                Label1.BackColor = Me.ActiveBackColor
                Label1.ForeColor = Me.ActiveForeColor
                RaiseEvent Selected(Me)
            Else
                Label1.BackColor = Me.InactiveBackColor
                Label1.ForeColor = Me.InactiveForeColor
            End If
        End Set
    End Property

    Private _ActiveBackColor As Color = Color.White
    Public Property ActiveBackColor As Color
        Get
            Return _ActiveBackColor
        End Get
        Set(value As Color)
            _ActiveBackColor = value
            ' A new colour is painted only if it belongs to the current state. Otherwise it is
            ' stored until Active next switches to that state.
            If Me.Active Then
                Label1.BackColor = value
            End If
        End Set
    End Property

    Private _InactiveBackColor As Color = Color.Black
    Public Property InactiveBackColor As Color
        Get
            Return _InactiveBackColor
        End Get
        Set(value As Color)
            _InactiveBackColor = value
            If Not Me.Active Then
                Label1.BackColor = value
            End If
        End Set
    End Property

    Private _ActiveForeColor As Color = Color.Black
    Public Property ActiveForeColor As Color
        Get
            Return _ActiveForeColor
        End Get
        Set(value As Color)
            _ActiveForeColor = value
            If Me.Active Then
                Label1.ForeColor = value
            End If
        End Set
    End Property

    Private _InactiveForeColor As Color = Color.White
    Public Property InactiveForeColor As Color
        Get
            Return _InactiveForeColor
        End Get
        Set(value As Color)
            _InactiveForeColor = value
            If Not Me.Active Then
                Label1.ForeColor = value
            End If
        End Set
    End Property

    Private _HoverBackColor As Color = Color.Black
    ''' <summary>
    ''' Hover colours are only stored here and are applied on the next MouseEnter.
    ''' </summary>
    Public Property HoverBackColor As Color
        Get
            Return _HoverBackColor
        End Get
        Set(value As Color)
            _HoverBackColor = value
        End Set
    End Property

    Private _HoverForeColor As Color = Color.White
    Public Property HoverForeColor As Color
        Get
            Return _HoverForeColor
        End Get
        Set(value As Color)
            _HoverForeColor = value
        End Set
    End Property

    Private _GroupName As String = ""
    Public Property GroupName() As String
        Get
            Return _GroupName
        End Get
        Set(value As String)
            _GroupName = value
        End Set
    End Property

    Public Property PaddingTop As Integer
        Get
            Return Me.Panel2.Padding.Top
        End Get
        Set(value As Integer)
            ' Only the top padding is taken from the value. Left and right are always reset to 10
            ' and bottom to 0.
            Me.Panel2.Padding = New Padding(10, value, 10, 0)
        End Set
    End Property

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Clicking a tab that is already active runs the setter again, which repeats StatusChanged
        ' and Selected.
        Me.Active = True
    End Sub

    Private Sub liveTab_MouseEnter(sender As Object, e As EventArgs) Handles Label1.MouseEnter
        ' Hover restyles only inactive tabs. MouseLeave then restores whichever colour set matches
        ' Active.
        If Not Me.Active Then
            Label1.BackColor = Me.HoverBackColor
            Label1.ForeColor = Me.HoverForeColor
        End If
    End Sub

    Private Sub liveTab_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave
        If Me.Active Then
            Label1.BackColor = Me.ActiveBackColor
            Label1.ForeColor = Me.ActiveForeColor
        Else
            Label1.BackColor = Me.InactiveBackColor
            Label1.ForeColor = Me.InactiveForeColor
        End If
    End Sub
End Class
End Namespace
