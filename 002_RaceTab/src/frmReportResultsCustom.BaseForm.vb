Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Windows.Forms.PrintPreviewDialog

Namespace RaceTab
Partial Public Class frmReportResultsCustom
    Inherits System.Windows.Forms.Form

End Class
End Namespace
