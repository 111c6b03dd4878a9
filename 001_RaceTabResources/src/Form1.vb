''' <summary>
''' Holds the image lists that ImageLists hands out. The art is blank placeholders: each list keeps
''' enough images that a lane or alley number stays a valid image index (alleys encode up to 60).
''' </summary>
Public Class Form1
    Inherits Form

    Public LaneImageList As ImageList = NewList(61, 16)
    Public AlleyImageList As ImageList = NewList(61, 16)
    Public BlackIcons As ImageList = NewList(1, 32)
    Public SmallBlackIcons As ImageList = NewList(1, 16)
    Public WhiteIcons As ImageList = NewList(1, 32)
    Public Logos As ImageList = NewList(1, 32)

    Private Shared Function NewList(ByVal count As Integer, ByVal size As Integer) As ImageList
        Dim list As New ImageList()
        list.ImageSize = New Size(size, size)
        For i As Integer = 0 To count - 1
            list.Images.Add(New Bitmap(size, size))
        Next
        Return list
    End Function
End Class
