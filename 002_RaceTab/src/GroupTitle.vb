Namespace RaceTab
''' <summary>
''' Exposes the inner label's text and clicks as its own Caption and Clicked members.
''' </summary>
Public Class GroupTitle

    ''' <summary>
    ''' Carries no arguments, so a shared handler cannot tell which title raised it.
    ''' </summary>
    Public Event Clicked()

    ''' <summary>
    ''' Stored only in Label1.Text; there is no separate field.
    ''' </summary>
    Public Property Caption() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property
    '************************************************************************
    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click
        RaiseEvent Clicked()
    End Sub

End Class
End Namespace
