' Lets the user start a new meet either by copying an existing .rtab template into the meets
' folder or by creating a blank meet, then hands the result to the owning Startup form. On load, a
' tile view is filled with up to fifteen template files from the templates folder. Clicking a tile
' or browsing routes a path into OpenTemplate, which checks the file type and any password before
' copying the file and opening the copy. The skip tile instead builds a fresh Meet whose defaults
' come from settings.
Imports System.IO
Imports System.Collections.ObjectModel
Imports RaceTab.Database

Namespace RaceTab
Public Class frmTemplates

    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads Daddy.Settings.
    ''' </summary>
    Public Daddy As Startup

    Private Sub frmTemplates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadTemplatesFolder()
        OpenFileDialog1.InitialDirectory = Daddy.Settings.TemplatesFolder
    End Sub

    Private Sub BrowseTemplates()
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "RaceTab Meet Database (*.rtab)|*.rtab"
        If ofd.ShowDialog <> Windows.Forms.DialogResult.OK Then Return
        Call OpenTemplate(ofd.FileName)
    End Sub

    ''' <summary>
    ''' Only files that pass IsDatabaseFile are copied; RaceTab 2 files and any other file just get
    ''' a message and nothing is created.
    ''' </summary>
    Private Sub OpenTemplate(ByVal Path As String)
        If IsDatabaseFile(Path) Then
            Dim M As New Meet(Path)

            ' Meet is password-protected.
            If M.Password.Length > 0 Then
                Dim Pw As String = InputBox("What is the password?", "Meet is Locked")
                ' The comparison is exact, and any mismatch stops here before a name is even asked
                ' for.
                If M.Password <> Pw Then
                    MessageBox.Show("Password is incorrect.", "Wrong!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If

            ' Ask for the name of the new meet.
            Dim NewName As String = InputBox("Name of new meet:", "New Meet")

            ' Create new meet
            If NewName.Length > 0 Then
                ' The copy gets the name Meet.New opens ("A, B" becomes "A B").
                Dim NewMeet As String = Meet.CleanOutIllegalCharactersFromFileName(Daddy.Settings.MeetsFolder & "\" & NewName & ".rtab")

                ' If the user answers No, nothing is copied; otherwise the copy below overwrites
                ' the existing file.
                Dim DoIt As Boolean = True
                If My.Computer.FileSystem.FileExists(NewMeet) Then
                    If MessageBox.Show("Meet already exists with that name.  Do you want to overwrite it?", "File Exists", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        DoIt = False
                    End If
                End If

                If DoIt Then
                    ' Copies from the file the Meet was opened from, then opens the copy, so the
                    ' template itself is left untouched.
                    My.Computer.FileSystem.CopyFile(M.FileName, NewMeet, True)
                    Daddy.OpenRtabFile(NewMeet)
                End If
            End If
        Else
            If Daddy.IsRaceTab2File(Path) Then
                MessageBox.Show("That is a RaceTab 2 Meet file and can't be used as a template in RaceTab 3.")

                ' Invalid file was chosen
            Else
                MessageBox.Show("Unknown file type.")
                Return
            End If
        End If

    End Sub

    Private Sub ClickTemplateTile(ByVal Tile As LiveTileItem)
        ' The tag "browse" marks the file-picker tile; every other tag is a full file path stored
        ' by LoadTemplatesFolder.
        If Tile.Tag = "browse" Then
            Call BrowseTemplates()
        Else
            Call OpenTemplate(Tile.Tag)
        End If
    End Sub
    Private Sub LoadTemplatesFolder()
        ltvTemplates1.Clear()

        Dim fileReader As ReadOnlyCollection(Of String)
        fileReader = My.Computer.FileSystem.GetFiles(Daddy.Settings.TemplatesFolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.rtab")

        Dim Counter As Integer = 1

        If fileReader.Count > 0 Then
            For Each foundFile As String In fileReader

                ' Counter starts at 1, so files 1 to 15 are added and the 16th ends the loop; with
                ' 20 templates, only the first 15 returned by GetFiles appear.
                If Counter > 15 Then Exit For

                Dim i As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(foundFile)

                Dim Tile As New LiveTileItem
                Tile.Caption = i.Name
                Tile.Tag = foundFile

                ltvTemplates1.AddItem(Tile)

                AddHandler Tile.ClickTile, AddressOf ClickTemplateTile

                Counter += 1
            Next
        End If
    End Sub

    Private Sub tileSkip_ClickTile(ByVal Tile As RaceTab.LiveTileItem) Handles tileSkip.ClickTile
        ' Assume we want to name to mean the meet
        Dim Name As String = InputBox("What do you want to call the meet?", "Meet Name")

        If Name.Length > 0 Then
            ' New file
            Dim FileName As String = Daddy.Settings.MeetsFolder & "\"
            ' Slashes become dashes so the name cannot add folders, e.g. "Home/Away" gives
            ' "<MeetsFolder>\<year> Home-Away"; ".rtab" is appended at each later use.
            FileName &= Today.Year & " " & Name.Replace("\", "-").Replace("/", "-")
            ' The file gets the name Meet.New writes ("A, B" becomes "<year> A B").
            FileName = Meet.CleanOutIllegalCharactersFromFileName(FileName)

            Dim M As Meet

            If My.Computer.FileSystem.FileExists(FileName & ".rtab") Then
                ' Only Yes continues to overwrite; No or Cancel leaves without creating anything.
                If MessageBox.Show("Meet by that name already exists.  Do you want to overwrite it?", "Overwrite?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If

            M = New Meet(FileName & ".rtab")
            M.MeetName = Name
            M.Venue = Daddy.Settings.GetSetting("Venue", "")
            M.City = Daddy.Settings.GetSetting("City", "")
            M.State = Daddy.Settings.GetSetting("State", "")
            M.Country = Daddy.Settings.GetSetting("Country", "")
            M.StartDate = Today
            M.EndDate = Today

            ' Set the sport based on the current month to mean the primary focus of the meet.
            If Today.Month < 3 Then
                M.Sport = "Indoor"
            ElseIf Today.Month < 8 Then
                M.Sport = "Outdoor"
            ElseIf Today.Month < 12 Then
                M.Sport = "CC"
            Else
                M.Sport = "Indoor"
            End If

            ' The new file is recorded in the recent list before the meet is opened.
            Daddy.Settings.AddRecentDocument(FileName & ".rtab")

            Daddy.OpenMeet(M)
        End If
    End Sub

    Private Sub btnBack_Click(ByVal btn As RaceTab.liveBackButton) Handles btnBack.Click
        ' Returns to the startup choices without creating a meet.
        Daddy.LoadStartupChoices()
    End Sub

    Private Sub lnkBrowse_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkBrowse.LinkClicked
        Call BrowseTemplates()
    End Sub

End Class
End Namespace
