Namespace RaceTab
''' <summary>
''' Row of buttons for a round's results status. The index is one above Round.RoundStatus,
''' so index 0 is Hidden, 1 Incomplete, 2 Unofficial and 3 Official.
''' </summary>
Public Class ResultsStatusSelector
    Inherits UserControl
    ''' <summary>
    ''' Raised only when the stored index really changes, from a click or from code setting
    ''' SelectedIndex, and NewValue can be -1 when every button is cleared.
    ''' </summary>
    Public Event SelectedIndexChanged(ByVal sender As ResultsStatusSelector, ByVal NewValue As Integer)

    Private Buttons As New List(Of RadioButton)
    ''' <summary>
    ''' -1 means no button is selected, and the control starts that way until SelectedIndex is set.
    ''' </summary>
    Private _selectedIndex As Integer = -1

    Public Sub New()
        Dim Captions As String() = {"Hidden", "In Progress", "Unofficial", "Official"}
        Dim Panel As New TableLayoutPanel
        Panel.Dock = DockStyle.Fill
        Panel.ColumnCount = Captions.Length
        Panel.RowCount = 1
        For i As Integer = 0 To Captions.Length - 1
            ' Each column gets an equal share of the width, 25 percent for the four captions.
            Panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / Captions.Length))
            Dim btn As New RadioButton
            btn.Appearance = Appearance.Button
            btn.FlatStyle = FlatStyle.Flat
            btn.TextAlign = ContentAlignment.MiddleCenter
            btn.Dock = DockStyle.Fill
            btn.Margin = New Padding(1)
            btn.Text = Captions(i)
            ' The Tag keeps the button's position, which Button_Click reads back to set
            ' SelectedIndex.
            btn.Tag = i
            AddHandler btn.Click, AddressOf Button_Click
            Buttons.Add(btn)
            Panel.Controls.Add(btn, i, 0)
        Next
        Controls.Add(Panel)
        Size = New Size(267, 38)
    End Sub

    Public Property SelectedIndex() As Integer
        Get
            Return _selectedIndex
        End Get
        Set(ByVal value As Integer)
            ' Any index outside 0 to 3 becomes -1, which unchecks and uncolors every button.
            If value < 0 Or value >= Buttons.Count Then value = -1
            ' The colors are reapplied on every set, even when the index does not change.
            For i As Integer = 0 To Buttons.Count - 1
                Buttons(i).Checked = (i = value)
                Buttons(i).BackColor = IIf(i = value, SystemColors.Highlight, SystemColors.Control)
                Buttons(i).ForeColor = IIf(i = value, SystemColors.HighlightText, SystemColors.ControlText)
            Next
            ' Setting the current value again raises no event, so handlers that set SelectedIndex
            ' do not loop.
            If _selectedIndex <> value Then
                _selectedIndex = value
                RaiseEvent SelectedIndexChanged(Me, value)
            End If
        End Set
    End Property

    Private Sub Button_Click(sender As Object, e As EventArgs)
        SelectedIndex = CType(sender, RadioButton).Tag
    End Sub
End Class
End Namespace
