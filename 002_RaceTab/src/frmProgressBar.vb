Namespace RaceTab
''' <summary>
''' The small window that shows how far a long job has got: a bar and one line of text. Progress
''' moves the bar; a max of 0 keeps the maximum set by the last call that gave one.
''' </summary>
Public Class frmProgressBar

    Public ReadOnly Property isShown As Boolean
        Get
            Return Visible
        End Get
    End Property

    Public Sub Progress(ByVal value As Integer, ByVal max As Integer, ByVal text As String)
        If max > 0 Then ProgressBar1.Maximum = max
        ProgressBar1.Value = Math.Max(ProgressBar1.Minimum, Math.Min(value, ProgressBar1.Maximum))
        lblText.Text = text
        If Visible Then Refresh()
    End Sub
End Class
End Namespace
