' Lets the user pick a color through a text box, a checkbox and a color dialog, and keeps the
' choice as a normalized HTML color string. Every change goes through the Text setter, which
' parses the string, updates the swatch panel, text box and checkbox, then raises ValueChanged and
' TextChanged. The _isLoaded flag is cleared while the setter or dialog changes child controls, so
' their handlers ignore those programmatic changes.
Imports System.Drawing
Imports System.Windows.Forms
Namespace RaceTab
Public Class ColorInput

    Public Event TextChanged(ByVal Element As ColorInput, ByVal Text As String)
    Public Event ValueChanged(ByVal Element As ColorInput, ByVal Value As Color)
    Public Event GotFocus(ByVal Element As ColorInput)

    ''' <summary>
    ''' Holds the text from before the latest set, so re-ticking the checkbox restores it instead of
    ''' opening the dialog.
    ''' </summary>
    Private _lastValue As String = ""
    Private _value As String = ""
    Private _isLoaded As Boolean = False

    Public Property Value() As Drawing.Color
        Get
            Return ColorTranslator.FromHtml(_value)
        End Get
        Set(value As Drawing.Color)
            Text = ColorTranslator.ToHtml(value)
        End Set
    End Property

    Public Overrides Property Text() As String
        Set(value As String)
            _lastValue = _value
            If value = Nothing Then value = ""
            Dim c As New Drawing.Color
            If value.Length = 0 Then
                _value = ""
            Else
                ' Input that FromHtml cannot parse becomes empty; parsed input is rewritten
                ' through ToHtml, so the stored form is normalized.
                Try
                    c = ColorTranslator.FromHtml(value)
                    _value = ColorTranslator.ToHtml(c)
                Catch ex As Exception
                    _value = ""
                End Try
            End If

            ' Keeps the checkbox handler from calling back into this setter when the checkbox is
            ' changed below.
            _isLoaded = False
            If _value.Length = 0 Then
                Panel1.BackColor = Drawing.Color.White
                CheckBox1.Checked = False
                TextBox1.Text = ""
            Else
                Panel1.BackColor = c
                TextBox1.Text = _value
                CheckBox1.Checked = True
            End If

            _isLoaded = True
            RaiseEvent ValueChanged(Me, c)
            RaiseEvent TextChanged(Me, _value)
        End Set
        Get
            If _value = Nothing OrElse _value.Length <= 0 Then Return ""
            Return _value
        End Get
    End Property

    Private Sub ColorInput_Load(sender As Object, e As EventArgs) Handles Me.Load
        _isLoaded = True
    End Sub

    Private Sub ShowColorDialog()
        If Not _isLoaded Then Return

        ' Cleared while the dialog is open, so clicks, keys and focus on the text box cannot open
        ' a second dialog.
        _isLoaded = False
        Dim c As New ColorDialog
        c.FullOpen = True

        If c.ShowDialog() = DialogResult.OK Then
            Value = c.Color
        Else
            ' On cancel with no stored color, setting empty text unticks the checkbox the user
            ' just ticked.
            If _value = "" Then Text = ""
        End If
        _isLoaded = True
    End Sub

    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        If Not _isLoaded Then Return
        RaiseEvent GotFocus(Me)
    End Sub


    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If Not _isLoaded Then Return
        If CheckBox1.Checked = True Then
            If _lastValue = "" Then
                ShowColorDialog()
            Else
                Text = _lastValue
            End If
        Else
            Text = ""
        End If

    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        If Not _isLoaded Then Return
        ShowColorDialog()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Tab passes through so focus can leave; any other key opens the dialog.
        If e.KeyCode = Keys.Tab Then Return
        ShowColorDialog()
    End Sub

End Class
End Namespace
