Imports System.Drawing

Namespace RaceTab
''' <summary>
''' Tile with an icon above a caption; clicks on either part are reported as a single ClickTile
''' event.
''' </summary>
Public Class SquareButton

    ''' <summary>
    ''' Passes the tile itself, so one handler attached to many tiles can tell which one was
    ''' clicked, for example by reading Tile.Caption.
    ''' </summary>
    Public Event ClickTile(Tile As SquareButton)

    '************************************************************************
    Public Property Caption() As String
        Get
            ' Reads and writes Label.Text directly with no field of its own; the properties below
            ' follow the same pattern for other Label or PictureBox members.
            Return Label.Text
        End Get
        Set(ByVal value As String)
            Label.Text = value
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
    Public Property Icon() As Image
        Get
            ' Uses BackgroundImage rather than Image, so the icon is drawn according to the
            ' PictureBox's BackgroundImageLayout setting.
            Return PictureBox.BackgroundImage
        End Get
        Set(ByVal value As Image)
            PictureBox.BackgroundImage = value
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
    Private Sub Label_Click(sender As System.Object, e As System.EventArgs) Handles Label.Click, PictureBox.Click
        ' This one handler serves both Label.Click and PictureBox.Click, so sender is ignored and
        ' Me is sent instead, giving the same argument whichever part was hit.
        RaiseEvent ClickTile(Me)
    End Sub


End Class
End Namespace
