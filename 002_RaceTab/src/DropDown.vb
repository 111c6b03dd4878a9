' Wraps a list control named menu holding DropDownItem entries and re-raises its selection changes
' as SelectedItemChanged with the selected item.
Imports System.Windows.Forms
Imports System.ComponentModel
Namespace RaceTab
Public Class DropDown

    Private _isLoaded As Boolean = False

    Public Event SelectedItemChanged(ByRef menu As DropDown, ByVal item As DropDownItem)

    Public ReadOnly Property SelectedItem() As DropDownItem
        Get
            Return menu.SelectedItem
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        ' Set only after InitializeComponent, so selection changes during setup raise no event.
        _isLoaded = True
    End Sub

    Private Sub menu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles menu.SelectedIndexChanged
        If _isLoaded Then
            RaiseEvent SelectedItemChanged(Me, SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Returns the new item so callers can keep it or change its Tag.
    ''' </summary>
    Public Function AddItem(ByVal text As String, ByVal value As String, Optional tag As String = "")
        Dim i As New DropDownItem(text, value, tag)
        menu.Items.Add(i)
        Return i
    End Function

    Public Sub Clear()
        menu.Items.Clear()
    End Sub
End Class
End Namespace
