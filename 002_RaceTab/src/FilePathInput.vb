' A user control holds a folder or file path in a text box and accepts only paths that exist on
' disk. Setting Value checks the path against BrowseFor. An existing path is written to the text
' box and ValueChanged is raised; otherwise the text is left unchanged and ValueInvalid is raised.
' The browse tile opens the matching dialog and passes the chosen path through the same setter.
Namespace RaceTab
Public Class FilePathInput

    Public Enum BrowseForType
        Folder = 1
        File = 2
    End Enum

    Public Event ValueChanged(ByVal sender As FilePathInput, ByVal value As String)
    Public Event ValueInvalid(ByVal sender As FilePathInput, ByVal value As String)

    ''' <summary>
    ''' Only Folder is tested, so any other value behaves as File in both the setter and the browse
    ''' handler.
    ''' </summary>
    Public Property BrowseFor As BrowseForType = BrowseForType.Folder

    Public Property Value As String
        Get
            Return txtFilePath.Text
        End Get
        Set(value As String)
            If BrowseFor = BrowseForType.Folder Then
                If My.Computer.FileSystem.DirectoryExists(value) Then
                    txtFilePath.Text = value
                    RaiseEvent ValueChanged(Me, value)
                Else
                    ' The text box keeps its previous path, so listeners must handle ValueInvalid
                    ' to learn of the rejected input.
                    RaiseEvent ValueInvalid(Me, value)
                End If
            Else
                If My.Computer.FileSystem.FileExists(value) Then
                    txtFilePath.Text = value
                    RaiseEvent ValueChanged(Me, value)
                Else
                    RaiseEvent ValueInvalid(Me, value)
                End If
            End If
        End Set
    End Property

    Private Sub FilePathInput_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub tileBrowse_ClickTile(Tile As LiveTileItem) Handles tileBrowse.ClickTile
        If BrowseFor = BrowseForType.Folder Then
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Assigning through Value, not the text box, rechecks the path and raises the
                ' events; a cancelled dialog changes nothing.
                Value = FolderBrowserDialog1.SelectedPath
            End If
        Else
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Value = OpenFileDialog1.FileName
            End If
        End If
    End Sub


End Class
End Namespace
