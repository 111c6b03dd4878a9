Namespace UI
    ''' <summary>A blank meet, an RTQL meet import and the collegiate service's sign-in, from the start screens.</summary>
    <Collection("UI")>
    Public Class MeetFilesTests
        Private ReadOnly F As UiFixture

        Public Sub New(ByVal fixture As UiFixture)
            F = fixture
        End Sub

        ' "Skip this Step" and "Create Blank Meet Instead" write "<year> <name>.rtab" in the meets folder,
        ' and what is then typed into the meet stays in it.
        <Theory>
        <InlineData(GetType(RaceTab.frmNewMeetType))>
        <InlineData(GetType(RaceTab.frmTemplates))>
        Public Sub BlankMeet_IsWrittenInTheMeetsFolder(ByVal screen As Type)
            Dim startup = F.NewStartup()
            Dim frm As Object = Activator.CreateInstance(screen)
            frm.Daddy = startup
            Dim name As String = "Blank " & Guid.NewGuid.ToString("N").Substring(0, 6)
            FormHelpers.AnswerNextDialog(name)
            FormHelpers.CallPrivate(frm, "tileSkip_ClickTile", New Object() {Nothing})
            Dim main = Application.OpenForms.OfType(Of RaceTab.frmMain)().Last()
            Assert.Equal(F.Settings.MeetsFolder & "\" & Today.Year & " " & name & ".rtab", main.Meet.FileName)
            Assert.True(File.Exists(main.Meet.FileName))
            ' What is typed into the meet is in its file once the meet is closed.
            main.Meet.Team_Save(New RaceTab.Team With {.Name = "Central High"})
            main.Meet.Database.Disconnect()
            Assert.Equal(1, New RaceTab.Meet(main.Meet.FileName).Team_GetAll(0).Rows.Count)
            UiFixture.DisposeMainWindows()
            startup.Dispose()
        End Sub

        ' Backup over an earlier backup file replaces it, as the save dialog's overwrite question promised (the copy
        ' refused a file that was there).
        <Fact>
        Public Sub Backup_OverAnEarlierBackupReplacesIt()
            Dim main = FormHelpers.ShownMain(New Athletes.MeetFile(F.Settings).Open())
            Dim file = Path.Combine(Path.GetTempPath(), "backup-" & Guid.NewGuid.ToString("N") & ".rtab")
            main.CreateBackupFile(file).Database.Disconnect()
            main.Meet.Team_Save(New RaceTab.Team With {.Name = "Central High"})
            Dim copy = main.CreateBackupFile(file)
            UiFixture.DisposeMainWindows()

            Assert.Equal(1, copy.Team_GetAll(0).Rows.Count)
        End Sub

        ' An RTQL file of a whole meet imports back ("RTQL File") as that meet, in "<year> <name>.rtab".
        <Fact>
        Public Sub RtqlFile_ImportsBackWithItsNameAndFileName()
            Dim name As String = "Rtql " & Guid.NewGuid.ToString("N").Substring(0, 6)
            Dim m As New RaceTab.Meet(F.Settings.MeetsFolder & "\" & name & " source.rtab")
            m.MeetName = name
            m.StartDate = New Date(2024, 5, 4)
            m.MeetDirectorName = "Dana Director"
            Dim rtql As String = Path.Combine(Path.GetTempPath(), name & ".rtql")
            File.WriteAllText(rtql, New RaceTab.RtqlExport(m).Render())

            Dim startup = F.NewStartup()
            Dim frm As New RaceTab.frmStartupChoices With {.Daddy = startup}
            FormHelpers.AnswerNextDialog(rtql)
            FormHelpers.CallPrivate(frm, "tileRTQL_ClickTile", New Object() {Nothing})
            Dim main = Application.OpenForms.OfType(Of RaceTab.frmMain)().Last()
            Assert.Equal(name, main.Meet.MeetName)
            Assert.Equal("Dana Director", main.Meet.MeetDirectorName)
            Assert.Equal(F.Settings.MeetsFolder & "\2024 " & name & ".rtab", main.Meet.FileName)
            UiFixture.DisposeMainWindows()
            startup.Dispose()
        End Sub

        ' On the collegiate service's sign-in, a refused (blank) password and then the right one signs in.
        <Fact>
        Public Sub CollegiateSignIn_RightPasswordAfterAWrongOneSignsIn()
            Dim frm As New RaceTab.frmDaLogin
            Dim signedIn As Boolean = False
            AddHandler frm.LoginSucceeded, Sub(c) signedIn = True
            FormHelpers.ShowAndSettle(frm)
            CType(FormHelpers.Find(frm, "txtUser"), Control).Text = "coach1"
            CType(FormHelpers.Find(frm, "txtPassword"), Control).Text = ""
            FormHelpers.AnswerNextDialog("")
            FormHelpers.CallPrivate(frm, "btnNext_ClickTile", New Object() {Nothing})
            Assert.False(signedIn)
            CType(FormHelpers.Find(frm, "txtPassword"), Control).Text = "secret"
            Using FormHelpers.AnswerNextDialog("")
                FormHelpers.CallPrivate(frm, "btnNext_ClickTile", New Object() {Nothing})
            End Using
            Assert.True(signedIn)
            frm.Dispose()
        End Sub
    End Class
End Namespace
