Imports System.IO
Namespace RaceTab
Public Class Photo
#Region " Properties "
    Public ID As Integer
    Public Name As String = ""
    ''' <summary>
    ''' Brief text shown with the photo, on the display.
    ''' </summary>
    Public Caption As String = ""
    Public Data As Drawing.Bitmap
    ''' <summary>
    ''' file type without the period. (i.e. "jpg")
    ''' </summary>
    Public FileType As String = "jpg"
    Public Timestamp As Date
    ''' <summary>
    ''' Stores the event association when this image is a photo.
    ''' </summary>
    Public EventId As Integer = 0
    ''' <summary>
    ''' Stores the round association when this image is a photo.
    ''' </summary>
    Public Round As Integer = 0
    ''' <summary>
    ''' Stores the heat association when this image is a photo.
    ''' </summary>
    Public HeatId As Integer = 0
    ''' <summary>
    ''' Stores the athlete association when this image is a photo of an athlete.
    ''' </summary>
    Public AthleteId As Integer = 0
    Public Width As Integer = 0
    Public Height As Integer = 0
#End Region

#Region " Functions "
    ''' <summary>
    ''' blob must be a Byte array; any other type makes CType throw an InvalidCastException.
    ''' </summary>
    Public Sub FromBlob(ByVal blob As Object)
        Dim ms As New IO.MemoryStream
        Dim byts() As Byte = CType(blob, Byte())
        ms.Write(byts, 0, Convert.ToInt32(byts.Length))
        ' False turns off embedded colour correction, so the pixels load as stored.
        ' The decoded bitmap keeps reading its stream, so copy it into one that stands alone.
        Dim loaded As New Drawing.Bitmap(ms, False)
        Me.Data = New Drawing.Bitmap(loaded)
        loaded.Dispose()
        ms.Dispose()
    End Sub

    ''' <summary>
    ''' Always encodes as JPEG whatever FileType holds, and Data must be loaded first or the Save
    ''' call fails.
    ''' </summary>
    Public Function ToBytes() As Byte()
        Dim ms As New System.IO.MemoryStream
        Data.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
        Return ms.ToArray
    End Function
#End Region

End Class
End Namespace
