Namespace RaceTab
''' <summary>
''' The title strip at the top of a screen: a back button, a title and a one-line description.
''' Back_Clicked passes on the back button's click.
''' </summary>
Public Class Header
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with the button the header received the click from, so a screen can handle going back
    ''' without reaching into the header's controls.
    ''' </summary>
    Public Event Back_Clicked(ByVal btn As liveBackButton)

    Friend WithEvents BackButton As New liveBackButton
    Private lblTitle As New Label
    Private lblDescription As New Label

    ''' <summary>
    ''' Add order matters for docking: the last control added is docked first, so the back button
    ''' takes a full-height strip on the left, the title takes the top of what remains and the
    ''' description fills the rest.
    ''' </summary>
    Public Sub New()
        BackColor = Color.Black
        BackButton.Dock = DockStyle.Left
        BackButton.Width = 64
        lblTitle.Dock = DockStyle.Top
        lblTitle.AutoSize = True
        lblTitle.ForeColor = Color.White
        lblTitle.Font = New Font("Calibri", 20.0!)
        lblDescription.Dock = DockStyle.Fill
        lblDescription.ForeColor = Color.Silver
        lblDescription.Font = New Font("Calibri", 12.0!)
        Controls.Add(lblDescription)
        Controls.Add(lblTitle)
        Controls.Add(BackButton)
    End Sub

    Public Property Title() As String
        Get
            Return lblTitle.Text
        End Get
        Set(ByVal value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return lblDescription.Text
        End Get
        Set(ByVal value As String)
            lblDescription.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Forwards the button's Click unchanged to Back_Clicked.
    ''' </summary>
    Private Sub BackButton_Click(ByVal btn As liveBackButton) Handles BackButton.Click
        RaiseEvent Back_Clicked(btn)
    End Sub
End Class
End Namespace
