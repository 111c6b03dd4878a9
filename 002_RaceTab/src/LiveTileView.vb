' Stacks LiveTileItem tiles top to bottom, placing each new tile from how many controls the view
' already holds. The spacing properties only store values read by AddItem, so changing them moves
' later tiles, not ones already added. Clear empties the view, so the next tile starts again at
' MarginTop.
Namespace RaceTab
Public Class LiveTileView

    Private _Padding As Integer = 10
    Private _MarginTop As Integer = 10
    Private _MarginLeft As Integer = 10
    Private _MarginRight As Integer = 10
    Private _ItemHeight As Integer = 50

    Private Sub LiveTileView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Taking LiveTileItem1 out of Controls on load keeps it from being counted, so the first
        ' added tile sits at MarginTop.
        Me.Controls.Remove(LiveTileItem1)
    End Sub

    Public Function Clear() As LiveTileView
        Me.Controls.Clear()
        Return Me
    End Function

    Public Function AddItem(ByVal LiveTileItem As LiveTileItem) As LiveTileView
        ' The left edge comes from ItemPadding, while the width is the view's width less both
        ' margins; with a width of 300 and defaults that gives 280.
        LiveTileItem.Left = _Padding
        LiveTileItem.Width = Me.Width - _MarginLeft - _MarginRight
        ' Each row takes ItemHeight plus ItemPadding, counted from the tiles already present; with
        ' defaults the third tile (count 2) lands at 2 * (50 + 10) + 10 = 130. The tile's own
        ' height is not set here.
        LiveTileItem.Top = (Me.Controls.Count * (_ItemHeight + _Padding)) + _MarginTop
        Me.Controls.Add(LiveTileItem)
        Return Me
    End Function

    Public Property ItemPadding() As Integer
        Get
            Return _Padding
        End Get
        Set(ByVal value As Integer)
            _Padding = value
        End Set
    End Property

    Public Property MarginTop() As Integer
        Get
            Return _MarginTop
        End Get
        Set(ByVal value As Integer)
            _MarginTop = value
        End Set
    End Property

    Public Property MarginLeft() As Integer
        Get
            Return _MarginLeft
        End Get
        Set(ByVal value As Integer)
            _MarginLeft = value
        End Set
    End Property

    Public Property MarginRight() As Integer
        Get
            Return _MarginRight
        End Get
        Set(ByVal value As Integer)
            _MarginRight = value
        End Set
    End Property

    Public Property ItemHeight() As Integer
        Get
            Return _ItemHeight
        End Get
        Set(ByVal value As Integer)
            _ItemHeight = value
        End Set
    End Property


    Private Sub LiveTileItem1_ClickTile(ByVal Tile As LiveTileItem) Handles LiveTileItem1.ClickTile

    End Sub
End Class
End Namespace
