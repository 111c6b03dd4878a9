' Wraps an inner text box with an optional icon picture on the left and an optional button
' picture, and re-raises the inner controls' events with the whole control as sender. Setting Icon
' moves the text box so it never sits under the icon. Clicking either picture raises its event,
' then returns focus to the text box.
Namespace RaceTab
Public Class LiveTextBox

    Public Event TextChanged(ByVal Element As LiveTextBox, ByVal Text As String)
    Public Event ButtonClick(ByVal Element As LiveTextBox)
    Public Event IconClick(ByVal Element As LiveTextBox)
    Public Event GotFocus(ByVal Element As LiveTextBox)


    Public Property Icon() As Image
        Get
            Return picIcon.BackgroundImage
        End Get
        Set(value As Image)
            ' With no image the icon is hidden and the text box returns to offset 7. With an image
            ' the offset is the icon's width plus 7, so a 20-pixel icon puts the text at 27.
            If value Is Nothing Then
                Me.picIcon.BackgroundImage = Nothing
                Me.picIcon.Visible = False
                Me.TextBox1.Left = 7
            Else
                Me.picIcon.BackgroundImage = value
                Me.TextBox1.Left = Me.picIcon.Width + 7
                Me.picIcon.Visible = True
            End If
        End Set
    End Property

    Public Property Button() As Image
        Get
            Return Me.picButton.BackgroundImage
        End Get
        Set(value As Image)
            If value Is Nothing Then
                Me.picButton.BackgroundImage = Nothing
                Me.picButton.Visible = False
            Else
                Me.picButton.BackgroundImage = value
                Me.picButton.Visible = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reading or writing Text goes straight to the inner text box.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return Me.TextBox1.Text
        End Get
        Set(value As String)
            Me.TextBox1.Text = value
        End Set
    End Property

    Private Sub picIcon_Click(sender As Object, e As EventArgs) Handles picIcon.Click
        RaiseEvent IconClick(Me)
        ' Focus goes back to the text box after the click. If the box was not focused, its
        ' GotFocus handler then raises this control's GotFocus after IconClick.
        Me.TextBox1.Focus()
    End Sub

    Private Sub picButton_Click(sender As Object, e As EventArgs) Handles picButton.Click
        RaiseEvent ButtonClick(Me)
        Me.TextBox1.Focus()
    End Sub

    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        RaiseEvent GotFocus(Me)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Me.Text reads the inner text box through the Text override, so handlers receive the text
        ' as it is after the change.
        RaiseEvent TextChanged(Me, Me.Text)
    End Sub
End Class
End Namespace
