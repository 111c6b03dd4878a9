' Exports every athlete of the current meet to a delimited text file, with the columns picked by
' checkboxes. On load, a comma-wrapped list of field keys is read from settings and the matching
' boxes are ticked. On save, the user picks a file name, the whole file is built in memory row by
' row, and it is written in one call. While the first row is built, each exported column's key is
' recorded, and after a successful write those keys become the stored default list. Fields must be
' read before RecallPreferences runs, which the Load handler ensures.
Imports System.Text

Namespace RaceTab
Public Class frmExportAthletes

    Public Settings As New RaceTabSettings
    Public Table As DataTable
    Public Meet As Meet
    Public Daddy As frmMain
    ''' <summary>
    ''' Keys of the columns written while building row 0. It is rebuilt empty at the start of each
    ''' Save, so only the current selection is stored; each key is added once because the adds
    ''' happen only on the first row.
    ''' </summary>
    Private RememberFields As Hashtable
    ''' <summary>
    ''' Comma-wrapped key list such as ",bib_no,full_name,". Wrapping each key in commas lets
    ''' Contains match whole keys only, so ",note," is not found inside ",paid_note,".
    ''' </summary>
    Private Fields As String = ""

    Private Sub frmAthleteExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no stored setting, bib, full name, team and gender start ticked.
        Fields = Settings.GetSetting("Export Athletes Fields", ",bib_no,full_name,team_name,gender,")
        RecallPreferences()
        Daddy.TrackAnalytics("Feature", "Export: Athletes", 0)
    End Sub

    Private Sub Save()
        RememberFields = New Hashtable

        ' Tab is used when no other delimiter button is checked; the Other choice takes the text
        ' box as typed, even several characters.
        Dim Delimiter As String = vbTab
        If rdoComma.Checked Then
            Delimiter = ","
        ElseIf rdoPipe.Checked Then
            Delimiter = "|"
        ElseIf rdoSemicolon.Checked Then
            Delimiter = ";"
        ElseIf rdoOther.Checked Then
            Delimiter = txtOther.Text
        End If

        ' Present a SaveFileDialog to the user to set the export file name
        Dim SaveFileDialog1 As New SaveFileDialog()
        SaveFileDialog1.Filter = "Text Documents (*.txt)|*.txt|CSV Files (*.csv)|*.csv|All Files (*.*)|*.*"
        SaveFileDialog1.InitialDirectory = Settings.ExportsFolder
        SaveFileDialog1.RestoreDirectory = True
        Dim FName As String = Meet.MeetName & " Athletes List.csv"
        ' Slashes in the meet name would read as folders, so "Spring 5/6" gives "Spring 5-6
        ' Athletes List.csv".
        FName = FName.Replace("/", "-").Replace("\", " ")
        SaveFileDialog1.FileName = FName

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim Contents As String = ""
            Table = Meet.Athlete_GetAll("", 0, 0, False, 0, 0, 0, 0, 0, 0)

            Daddy.ProgressStarted(Table.Rows.Count, "Exporting athletes...")

            ' Each line appends the selected fields in the fixed order below, each followed by the
            ' delimiter, so every line ends with a trailing delimiter and there is no header row.
            For i As Integer = 0 To Table.Rows.Count - 1
                Daddy.ProgressUpdated(i + 1, "Exporting " & (i + 1) & " of " & Table.Rows.Count)

                If chkBib.Checked Then
                    Contents &= GetField(i, "bib_no") & Delimiter
                End If

                If chkFullName.Checked Then
                    Contents &= GetField(i, "full_name") & Delimiter
                End If

                If chkTeam.Checked Then
                    Contents &= GetField(i, "team_name") & Delimiter
                End If

                If chkGender.Checked Then
                    Contents &= GetField(i, "gender") & Delimiter
                End If

                If chkAddress.Checked Then
                    Contents &= GetField(i, "address") & Delimiter
                End If

                If chkCity.Checked Then
                    Contents &= GetField(i, "city") & Delimiter
                End If

                If chkState.Checked Then
                    Contents &= GetField(i, "state") & Delimiter
                End If

                If chkZip.Checked Then
                    Contents &= GetField(i, "zip") & Delimiter
                End If

                If chkPhone.Checked Then
                    Contents &= GetField(i, "phone") & Delimiter
                End If


                If chkFax.Checked Then
                    Contents &= GetField(i, "fax") & Delimiter
                End If

                If chkEmail.Checked Then
                    Contents &= GetField(i, "email") & Delimiter
                End If

                If chkFname.Checked Then
                    Contents &= GetField(i, "fname") & Delimiter
                End If

                If chkLName.Checked Then
                    Contents &= GetField(i, "lname") & Delimiter
                End If

                If chkMName.Checked Then
                    Contents &= GetField(i, "mname") & Delimiter
                End If

                If chkCoach.Checked Then
                    Contents &= GetField(i, "coach_name") & Delimiter
                End If

                If chkAssocName.Checked Then
                    Contents &= GetField(i, "association_name") & Delimiter
                End If

                If chkAssocNo.Checked Then
                    Contents &= GetField(i, "association_no") & Delimiter
                End If

                If chkAge.Checked Then
                    Contents &= GetField(i, "age") & Delimiter
                End If

                If chkBDate.Checked Then
                    Contents &= GetField(i, "birthdate") & Delimiter
                End If

                If chkGrade.Checked Then
                    Contents &= GetField(i, "grade") & Delimiter
                End If

                If chkNote.Checked Then
                    Contents &= GetField(i, "note") & Delimiter
                End If

                If chkPaid.Checked Then
                    ' Paid is written here rather than through GetField, so it applies its own
                    ' quotes, and is remembered here too.
                    If i = 0 Then RememberFields.Add("is_paid", "is_paid")
                    If chkQuotes.Checked Then Contents &= """"
                    Try
                        ' Only a value equal to 1 gives Y; any other value gives N, and so does a
                        ' missing column or a value that makes the comparison throw.
                        Contents &= IIf(Table.Rows(i).Item("is_paid") = 1, "Y", "N")
                    Catch ex As Exception
                        Contents &= "N"
                    End Try
                    If chkQuotes.Checked Then Contents &= """"
                    Contents &= Delimiter
                End If

                If chkPaidNote.Checked Then
                    Contents &= GetField(i, "paid_note") & Delimiter
                End If

                If chkTshirtColor.Checked Then
                    Contents &= GetField(i, "tshirt_color") & Delimiter
                End If

                If chkTshirtSize.Checked Then
                    Contents &= GetField(i, "tshirt_size") & Delimiter
                End If

                ' Every row, even one with no columns ticked, ends with CRLF.
                Contents &= vbCrLf

            Next
            Daddy.ProgressDone()

            Try
                ' Overwrites any existing file using the system default encoding. Preferences are
                ' stored only if this write succeeds.
                My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, Contents, False, Encoding.Default)
                SavePreferences()
            Catch ex As Exception
                ' On failure the built contents are discarded and the stored field list is left
                ' unchanged.
                MessageBox.Show("The file could not be saved: " & ex.Message, "Export Athletes", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Function GetField(ByVal RowIndex As Integer, ByVal ColName As String) As String
        Dim Result As String = ""

        Try
            ' A missing column or row gives an empty field instead of stopping the export.
            Result = Table.Rows(RowIndex).Item(ColName).ToString
        Catch ex As Exception
            Result = ""
        End Try

        ' Quoting doubles embedded quotes, so He said "hi" becomes "He said ""hi""", which keeps
        ' delimiters inside values from splitting columns.
        If chkQuotes.Checked Then Result = """" & Result.Replace("""", """""") & """"

        ' Recording happens only on row 0. With zero athletes nothing is recorded, and
        ' SavePreferences then keeps the old list.
        If RowIndex = 0 Then RememberFields.Add(ColName, ColName)

        Return Result
    End Function

    Private Sub RecallPreferences()

        ' Only the column boxes are restored; the quote option and the delimiter choice keep their
        ' designer defaults.
        chkAddress.Checked = Fields.Contains(",address,")
        chkAge.Checked = Fields.Contains(",age,")
        chkAssocName.Checked = Fields.Contains(",association_name,")
        chkAssocNo.Checked = Fields.Contains(",association_no,")
        chkBDate.Checked = Fields.Contains(",birthdate,")
        chkBib.Checked = Fields.Contains(",bib_no,")
        chkCity.Checked = Fields.Contains(",city,")
        chkCoach.Checked = Fields.Contains(",coach_name,")
        chkEmail.Checked = Fields.Contains(",email,")
        chkFax.Checked = Fields.Contains(",fax,")
        chkFname.Checked = Fields.Contains(",fname,")
        chkFullName.Checked = Fields.Contains(",full_name,")
        chkGender.Checked = Fields.Contains(",gender,")
        chkGrade.Checked = Fields.Contains(",grade,")
        chkLName.Checked = Fields.Contains(",lname,")
        chkMName.Checked = Fields.Contains(",mname,")
        chkNote.Checked = Fields.Contains(",note,")
        chkPaid.Checked = Fields.Contains(",is_paid,")
        chkPaidNote.Checked = Fields.Contains(",paid_note,")
        chkPhone.Checked = Fields.Contains(",phone,")
        chkState.Checked = Fields.Contains(",state,")
        chkTeam.Checked = Fields.Contains(",team_name,")
        chkTshirtSize.Checked = Fields.Contains(",tshirt_size,")
        chkTshirtColor.Checked = Fields.Contains(",tshirt_color,")
        chkZip.Checked = Fields.Contains(",zip,")

    End Sub

    Private Sub SavePreferences()
        Try
            ' Nothing is stored when no column was recorded, so an empty export does not wipe the
            ' saved choice.
            If RememberFields.Keys.Count > 0 Then
                Dim S As String = ","
                ' Hashtable key order is not defined, but RecallPreferences only tests for each
                ' key with Contains, so order does not matter.
                For Each K As String In RememberFields.Keys
                    S &= K & ","
                Next
                ' The list ends with two commas, e.g. ",bib_no,gender,,", which still matches
                ' every ",key," test.
                S &= ","
                Settings.EditSetting("Export Athletes Fields", S)
            End If
        Catch
            ' oh well
        End Try
    End Sub

    Private Sub rdoOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOther.CheckedChanged
        If rdoOther.Checked Then
            ' The custom delimiter box is usable only while Other is chosen, which keeps stray
            ' text from being mistaken for the active delimiter.
            txtOther.Enabled = True
        Else
            txtOther.Enabled = False
        End If
    End Sub

    Private Sub BackButton_ClickTile(ByVal Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub


    Private Sub btnSave_ClickTile(ByVal Tile As LiveTileItem) Handles btnSave.ClickTile
        ' The form closes after Save even if the dialog was cancelled or the write failed.
        Save()
        Me.Close()
    End Sub
End Class
End Namespace
