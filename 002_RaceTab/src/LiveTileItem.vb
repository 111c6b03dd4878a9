Namespace RaceTab
''' <summary>
''' Double-clicking the tile in the designer wires up ClickTile rather than Click.
''' </summary>
<System.ComponentModel.DefaultEvent("ClickTile")> _
Public Class LiveTileItem

    Public Event ClickTile(ByVal Tile As LiveTileItem)

    Public Property Caption() As String
        Get
            Return Label.Text
        End Get
        Set(ByVal value As String)
            Label.Text = value
        End Set
    End Property

    Public Property CaptionColor() As Color
        Get
            Return Label.ForeColor
        End Get
        Set(ByVal value As Color)
            Label.ForeColor = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as the background image, so IconTile (Zoom by default) controls how it scales.
    ''' </summary>
    Public Property Icon() As Image
        Get
            Return PictureBox.BackgroundImage
        End Get
        Set(ByVal value As Image)
            PictureBox.BackgroundImage = value
        End Set
    End Property

    Public Property CaptionFont() As Font
        Get
            Return Label.Font
        End Get
        Set(ByVal value As Font)
            Label.Font = value
        End Set
    End Property

    Public Property CaptionAlign() As ContentAlignment
        Get
            Return Label.TextAlign
        End Get
        Set(ByVal value As ContentAlignment)
            Label.TextAlign = value
        End Set
    End Property

    Public Property CaptionDock() As DockStyle
        Get
            Return Label.Dock
        End Get
        Set(ByVal value As DockStyle)
            Label.Dock = value
        End Set
    End Property

    Private _IconWidth As Integer = 0
    ''' <summary>
    ''' The getter returns PictureBox.Width, the width the icon currently has.
    ''' Docking overrides the size it fills: width under Top or Bottom, height under Left, Right or
    ''' Fill.
    ''' </summary>
    Public Property IconWidth() As Integer
        Get
            Return PictureBox.Width
        End Get
        Set(ByVal value As Integer)
            _IconWidth = value
            PictureBox.Width = value
        End Set
    End Property

    Private _IconHeight As Integer = 0
    Public Property IconHeight() As Integer
        Get
            Return PictureBox.Height
        End Get
        Set(ByVal value As Integer)
            _IconHeight = value
            PictureBox.Height = value
        End Set
    End Property

    Public Property IconAlign() As DockStyle
        Get
            Return PictureBox.Dock
        End Get
        Set(ByVal value As DockStyle)
            PictureBox.Dock = value
        End Set
    End Property

    Public Property IconTile() As ImageLayout
        Get
            Return PictureBox.BackgroundImageLayout
        End Get
        Set(ByVal value As ImageLayout)
            PictureBox.BackgroundImageLayout = value
        End Set
    End Property

    ''' <summary>
    ''' Mono draws no caption line that does not fit its label whole, and it keeps the padding when
    ''' a form scales the tile down (Windows scales it, and draws a clipped line). A filled caption
    ''' takes the padding it needs to fit its line.
    ''' </summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        Dim Spare As Integer = Math.Max(0, (Height - Label.PreferredHeight) \ 2)
        If Label.Dock = DockStyle.Fill AndAlso Spare < Padding.Top Then Padding = New Padding(Padding.Left, Spare, Padding.Right, Spare)
        MyBase.OnLayout(e)
    End Sub

    ''' <summary>
    ''' Only the caption and icon raise ClickTile; clicks on the 4-pixel padding around them do not.
    ''' </summary>
    Private Sub Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label.Click, PictureBox.Click
        RaiseEvent ClickTile(Me)
    End Sub
End Class
End Namespace
