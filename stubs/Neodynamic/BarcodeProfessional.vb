' Stands in for the Neodynamic barcode control (Neodynamic.WinControls.BarcodeProfessional), which
' is not served here. A plain control that draws its value as simple bars with the code below
' them; only the members the label printer calls.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Neodynamic.WinControls.BarcodeProfessional

    Public Enum Symbology
        Code128
        Code16K
        Code39
        Code93
        MSI
        Pdf417
    End Enum

    Public Enum Rotate
        None
        Rotate90
        Rotate180
        Rotate270
    End Enum

    Public Class BarcodeProfessional
        Inherits Control

        Public Shared LicenseKey As String
        Public Shared LicenseOwner As String

        Public Property Symbology As Symbology = Symbology.Code128
        Public Property Code As String = ""
        Public Property DisplayCode As Boolean = True
        Public Property DisplayStartStopChar As Boolean
        Public Property DisplayChecksum As Boolean
        Public Property Rotate As Rotate = Rotate.None

        ''' <summary>The barcode drawn on a bitmap: one narrow or wide bar (1 or 2 pixels) for each bit of each
        ''' character, so a bib number fits the half of a label that the label printer leaves it.</summary>
        Public ReadOnly Property Image As Bitmap
            Get
                Dim code As String = If(Me.Code, "")
                Dim module_ As Integer = 1
                Dim width As Integer = Math.Max(20, (code.Length * 8 + 4) * module_ * 2)
                Dim height As Integer = 60
                Dim bmp As New Bitmap(width, height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    Dim barHeight As Integer = If(DisplayCode, height - 16, height)
                    Dim x As Integer = module_ * 2
                    For Each c As Char In code
                        Dim v As Integer = AscW(c)
                        For bit As Integer = 7 To 0 Step -1
                            Dim w As Integer = If(((v >> bit) And 1) = 1, module_ * 2, module_)
                            g.FillRectangle(Brushes.Black, x, 0, w, barHeight)
                            x += w + module_
                        Next
                    Next
                    If DisplayCode Then
                        Using f As New Font(FontFamily.GenericMonospace, 9)
                            Dim s As SizeF = g.MeasureString(code, f)
                            g.DrawString(code, f, Brushes.Black, (width - s.Width) / 2, height - 15)
                        End Using
                    End If
                End Using
                Select Case Rotate
                    Case Rotate.Rotate90 : bmp.RotateFlip(RotateFlipType.Rotate90FlipNone)
                    Case Rotate.Rotate180 : bmp.RotateFlip(RotateFlipType.Rotate180FlipNone)
                    Case Rotate.Rotate270 : bmp.RotateFlip(RotateFlipType.Rotate270FlipNone)
                End Select
                Return bmp
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using bmp As Bitmap = Image
                e.Graphics.DrawImage(bmp, 0, 0)
            End Using
        End Sub
    End Class

End Namespace
