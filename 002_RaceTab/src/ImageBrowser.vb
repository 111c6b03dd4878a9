' Shows one image in a user control that the user can zoom, drag around and double-click to switch
' between a fit-to-control zoom and 100 percent, with a corner label showing "page of total". The
' first image assigned, through the Image property or an asynchronous picture box load, is kept as
' the source that every zoom redraws from, so zooming never resamples an already zoomed copy. Zoom
' changes are ignored until the control's Load event has run. After each image or zoom change the
' picture box is sized to its image and then centered or pinned near the top-left corner.
Imports System.Drawing.Drawing2D
Namespace RaceTab
Public Class ImageBrowser

    ''' <summary>
    ''' Zoom source image: set only while it is Nothing, so a later image replaces it only after
    ''' Clear has reset it.
    ''' </summary>
    Private OriginalImage As Image = Nothing
    ''' <summary>
    ''' Set in the Load handler; until then ZoomLevel assignments are dropped and the Image getter
    ''' returns Nothing.
    ''' </summary>
    Private IsLoaded As Boolean = False

    ''' <summary>
    ''' Holds the negated cursor offset inside the picture box at the moment a drag starts.
    ''' </summary>
    Dim Mouse_X As Int32 = 0
    Dim Mouse_Y As Int32 = 0

    Dim IsDragging As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private _PageNum As Integer = 1
    Private _TotalPages As Integer = 1
    Private _ZoomLevel As Integer = 100

    ''' <summary>
    ''' Percentage of the original size; setting it redraws the image through ResetZoom, which needs
    ''' an image to draw.
    ''' </summary>
    Public Property ZoomLevel() As Integer
        Get
            Return _ZoomLevel
        End Get
        Set(ByVal value As Integer)
            If IsLoaded Then
                _ZoomLevel = value
                Me.ResetZoom()
            End If
        End Set
    End Property

    Public Property Image() As Image
        Get
            If IsLoaded Then
                Return Me.PictureBox1.Image
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Image)
            ' Only the first image becomes the zoom source, so setting a second image without
            ' Clear leaves zoom working from the first one.
            If OriginalImage Is Nothing Then
                OriginalImage = value
            End If
            PictureBox1.Image = value
            Me.ResetImage()
        End Set
    End Property

    Public Property PageNum() As Integer
        Get
            Return _PageNum
        End Get
        Set(ByVal value As Integer)
            _PageNum = value
            ' Label reads "PageNum of TotalPages", for example "3 of 10"; TotalPages rewrites it
            ' the same way.
            lblPosition.Text = value & " of " & TotalPages
        End Set
    End Property

    Public Property TotalPages() As Integer
        Get
            Return _TotalPages
        End Get
        Set(ByVal value As Integer)
            _TotalPages = value
            lblPosition.Text = PageNum & " of " & value
        End Set
    End Property

    Public Property LabelBackground As Color
        Get
            Return lblPosition.BackColor
        End Get
        Set(ByVal value As Color)
            lblPosition.BackColor = value
        End Set
    End Property

    Public Property LabelForeground As Color
        Get
            Return lblPosition.ForeColor
        End Get
        Set(ByVal value As Color)
            lblPosition.ForeColor = value
        End Set
    End Property

    Private Sub ImageBrowser_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        IsLoaded = True
    End Sub

    ''' <summary>
    ''' Clears the zoom source as well, so the next assigned or loaded image becomes the new source.
    ''' </summary>
    Public Sub Clear()
        OriginalImage = Nothing
        PictureBox1.Image = Nothing
    End Sub

    Public Sub ResetImage()
        ResetImageSize()
        ResetImagePosition()
    End Sub

    Public Sub ResetImageSize()
        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Width = PictureBox1.Image.Width
            PictureBox1.Height = PictureBox1.Image.Height
        Else
            PictureBox1.Width = 100
            PictureBox1.Height = 100
        End If
    End Sub

    ''' <summary>
    ''' On each axis, centers the picture box when it fits inside the control and otherwise puts it
    ''' 5 pixels from the edge; with no image it goes to (5, 5).
    ''' </summary>
    Public Sub ResetImagePosition()
        If PictureBox1.Image IsNot Nothing Then
            If PictureBox1.Width > Me.Width Then
                PictureBox1.Top = 5
                PictureBox1.Left = 5
            Else
                ' Example: a 400-wide control and a 300-wide picture give Left = 50.
                PictureBox1.Left = Math.Floor((Me.Width - PictureBox1.Width) / 2)
            End If

            If PictureBox1.Height > Me.Height Then
                PictureBox1.Top = 5
            Else
                PictureBox1.Top = Math.Floor((Me.Height - PictureBox1.Height) / 2)
            End If
        Else
            PictureBox1.Top = 5
            PictureBox1.Left = 5
        End If
    End Sub

    ''' <summary>
    ''' Draws the source image into a new bitmap scaled by ZoomLevel/100 with bicubic interpolation;
    ''' for example an 800x600 source at zoom 150 gives a 1200x900 bitmap.
    ''' </summary>
    Private Sub ResetZoom()
        If OriginalImage Is Nothing Then OriginalImage = PictureBox1.Image

        Dim NewImage As New Bitmap(CInt(Convert.ToInt32(OriginalImage.Width * Me.ZoomLevel) / 100), Convert.ToInt32((OriginalImage.Height * Me.ZoomLevel) / 100))

        Dim g As Graphics
        g = Graphics.FromImage(NewImage)
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        g.DrawImage(OriginalImage, 0, 0, NewImage.Width, NewImage.Height)
        g.Dispose()

        ' The displayed bitmap is swapped out before being disposed, and the source image is never
        ' disposed, because later zooms still draw from it.
        Dim OldImage As Image = PictureBox1.Image
        PictureBox1.Image = Nothing
        PictureBox1.Image = NewImage
        If OldImage IsNot Nothing AndAlso OldImage IsNot OriginalImage Then OldImage.Dispose()

        Me.ResetImage()
    End Sub

    ''' <summary>
    ''' Computes the zoom that fits each axis and uses the smaller one, so the whole image fits; a
    ''' second double-click at that zoom returns to 100. Example: a 400x300 control and an 800x400
    ''' image give 50 and 75, so zoom becomes 50.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        If OriginalImage IsNot Nothing Then
            Dim WidthFitPercent As Int32 = 100
            Dim HeightFitPercent As Int32 = 100

            If OriginalImage.Width > 0 Then
                WidthFitPercent = (Me.Width / OriginalImage.Width) * 100
            End If
            If OriginalImage.Height > 0 Then
                HeightFitPercent = (Me.Height / OriginalImage.Height) * 100
            End If

            If WidthFitPercent < HeightFitPercent Then
                If Me.ZoomLevel = WidthFitPercent Then
                    Me.ZoomLevel = 100
                Else
                    Me.ZoomLevel = WidthFitPercent
                End If
            Else
                If Me.ZoomLevel = HeightFitPercent Then
                    Me.ZoomLevel = 100
                Else
                    Me.ZoomLevel = HeightFitPercent
                End If
            End If
        End If
    End Sub

    Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsDragging = True
            ' Negated so that MouseMove can offset the cursor position by it and keep the grabbed
            ' point under the cursor.
            Mouse_X = -(e.X)
            Mouse_Y = -(e.Y)
            PictureBox1.Invalidate()
        End If
    End Sub

    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        If IsDragging Then
            Dim newPoint As New Point
            ' Cursor position in this control's client coordinates, shifted by the start offset,
            ' becomes the picture box's new top-left corner.
            newPoint = Me.PointToClient(MousePosition)
            newPoint.Offset(Mouse_X, Mouse_Y)
            PictureBox1.Location = newPoint
        End If
    End Sub

    Private Sub Control_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        If IsDragging Then
            IsDragging = False
            Cursor.Clip = New Rectangle()
            PictureBox1.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' After an asynchronous load the new image is sized and positioned, and becomes the zoom
    ''' source if none is set.
    ''' </summary>
    Private Sub PictureBox1_LoadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles PictureBox1.LoadCompleted
        Me.ResetImage()
        If OriginalImage Is Nothing Then
            OriginalImage = PictureBox1.Image
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
    End Sub

    Private Sub ImageBrowser_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ResetImagePosition()
        ' Keeps the page label 10 pixels from the right edge and 5 from the bottom whenever the
        ' control resizes.
        lblPosition.Left = Me.Width - lblPosition.Width - 10
        lblPosition.Top = Me.Height - lblPosition.Height - 5
    End Sub

End Class
End Namespace
