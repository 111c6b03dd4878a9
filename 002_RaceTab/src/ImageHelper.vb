Imports System.Drawing.Imaging
Imports System.IO

Namespace RaceTab
Public Class ImageHelper
    ''' <summary>
    ''' Convert an image to base 64 string
    ''' </summary>
    Public Shared Function ImageToBase64String(image As Image, imageFormat As ImageFormat)
        Using ms As New MemoryStream()
            ' Saves in the requested format, which need not be the image's original format.
            image.Save(ms, imageFormat)
            Dim base64String As String = Convert.ToBase64String(ms.ToArray())
            ms.Close()
            Return base64String
        End Using
    End Function
    ''' <summary>
    ''' Convert a Base64 string to an image object
    ''' </summary>
    ''' <param name="base64">The string</param>
    ''' <returns>The image object</returns>
    Public Shared Function ImageFromBase64String(base64 As String)
        ' Invalid Base64 throws FormatException, and non-image data makes FromStream throw.
        ' The stream stays open for the lifetime of the image, as GDI+ requires.
        Dim ms As New MemoryStream(Convert.FromBase64String(base64))
        Return Image.FromStream(ms)
    End Function
End Class
End Namespace
