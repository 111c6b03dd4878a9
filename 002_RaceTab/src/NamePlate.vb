' Shows a display name, an organization and an image, whose properties read and write the child
' labels and picture box directly, and raises ClickPlate with itself when any of them is clicked.
Namespace RaceTab
Public Class NamePlate

    Public Event ClickPlate(ByVal Plate As NamePlate)

    Public Property DisplayName() As String
        Get
            Return lblDisplayName.Text
        End Get
        Set(ByVal value As String)
            lblDisplayName.Text = value
        End Set
    End Property

    Public Property Organization() As String
        Get
            Return lblOrg.Text
        End Get
        Set(ByVal value As String)
            lblOrg.Text = value
        End Set
    End Property

    Public Property Icon() As Image
        Get
            Return PictureBox1.Image
        End Get
        Set(ByVal value As Image)
            PictureBox1.Image = value
        End Set
    End Property

    ''' <summary>
    ''' One handler serves both labels and the picture, so a click on any of them reports the same
    ''' plate; the sender is not used.
    ''' </summary>
    Private Sub lblOrg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisplayName.Click, lblOrg.Click, PictureBox1.Click
        RaiseEvent ClickPlate(Me)
    End Sub

End Class
End Namespace
