' Exports the current meet's results to TFRRS in one of three ways: a tab-delimited file, a JSON
' file, or a direct submission through TfrrsJsonClient. On load the form makes sure TFRRS
' credentials are stored, showing a login dialog if they are not. It then makes sure a
' cross-country meet is linked to a TFRRS meet, showing a meet picker if it is not. The caller
' must set Meet and Daddy before the form loads, because both are used right away in the Load
' handler.
Imports System.Text
Namespace RaceTab
Public Class frmExportTfrrs

    ''' <summary>
    ''' Every export path reads this meet, and meetSelected writes its association fields.
    ''' </summary>
    Public Meet As Meet
    Public Daddy As frmMain
    Private Settings As New RaceTabSettings

    Private Sub frmExportTfrrs_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' When the meet has exactly one league row, the league panel is hidden.
        If Meet.League_GetAll.Rows.Count = 1 Then
            pnlLeagues.Visible = False
        End If
        
        Daddy.TrackAnalytics("Feature", "Export: TFRRS", 0)
        txtUserName.Text = Settings.GetSetting("TFRRS User Name", "")
        ' If either the stored user name or the stored password is empty, the login dialog is
        ' shown first. Its success handler goes on to the meet check, and its failure handler
        ' closes this form.
        If txtUserName.Text.Length = 0 Or Not Settings.GetSetting("TFRSS Password", "").Length > 0 Then
            Dim frm As New frmDaLogin
            AddHandler frm.LoginSucceeded, AddressOf loginSuccess
            AddHandler frm.LoginFailed, AddressOf loginFailure
            Daddy.LoadDialog(frm)
        Else
            checkIfMeetSelected()
        End If
    End Sub
    Private Sub loginSuccess(ByVal Client As TfrrsJsonClient)
        txtUserName.Text = Settings.GetSetting("TFRRS User Name", "")
        checkIfMeetSelected()

    End Sub
    Private Sub loginFailure(ByVal Client As TfrrsJsonClient)
        Close()
    End Sub
    ''' <summary>
    ''' Stores the chosen TFRRS meet id and marks the association as TFRRS, so the guard in
    ''' ExportToApi passes later.
    ''' </summary>
    Private Sub meetSelected(daMeet As TfrrsJsonClient.DaMeet, Client As TfrrsJsonClient)
        Me.Meet.AssociationNo = daMeet.Id
        Me.Meet.AssociationName = "TFRRS"
    End Sub
    Private Sub checkIfMeetSelected()
        ' Only cross-country meets get this check. A meet counts as linked when AssociationNo is
        ' numeric, AssociationName is "TFRRS" and the number is above zero. For example, "123"
        ' skips the picker, while "" or "0" opens it.
        If Meet.IsCrossCountry Then
            Dim Who As String = Meet.AssociationNo
            If IsNumeric(Meet.AssociationNo) And Meet.AssociationName = "TFRRS" AndAlso Who > 0 Then
            Else
                ' No Meet Selected
                Dim frm As New frmDaSelectMeet
                frm.Daddy = Daddy.Grandpa
                frm.btnNext.Caption = "Next"
                AddHandler frm.meetSelected, AddressOf meetSelected
                ' Cancelling the picker reuses loginFailure, which closes this form.
                AddHandler frm.meetNotSelected, AddressOf loginFailure
                Daddy.LoadDialog(frm)
            End If


        End If
    End Sub
    Sub ExportToCsv()
        Dim dialog As New SaveFileDialog()
        dialog.Filter = "CSV Files (*.csv)|*.csv"
        dialog.DefaultExt = "csv"
        dialog.AddExtension = True
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim File As String = dialog.FileName
            Dim formatter As New DaResultsFormatter(Meet)
            ' Although the filter says .csv, the formatter's tab-delimited text is written, and
            ' any existing file is overwritten.
            My.Computer.FileSystem.WriteAllText(File, formatter.ToTabDelimited, False, Encoding.Default)
        End If
    End Sub
    Sub ExportToJson()
        Dim dialog As New SaveFileDialog()
        dialog.Filter = "JSON Files (*.json)|*.json"
        dialog.DefaultExt = "json"
        dialog.AddExtension = True
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim File As String = dialog.FileName
            Dim jClient As New TfrrsJsonClient
            jClient.Initalize(False)
            Dim meetJson As String = jClient.getResultsJson(Meet, chkLeague.Checked)
            ' An empty JSON string counts as failure, and the form stays open.
            If meetJson.Length > 0 Then
                My.Computer.FileSystem.WriteAllText(File, meetJson, False, Encoding.Default)
                Me.Close()
            Else
                MessageBox.Show("Could not generate results JSON.")
            End If
        End If
    End Sub
    Sub ExportToApi()
        ' Make sure this meet has a TFRRS ID applied.
        If Meet.AssociationName = "TFRRS" And Meet.AssociationNo.Length > 0 Then
            Dim jClient As New TfrrsJsonClient
            jClient.Initalize(False)
            ' The steps run in order: get the client key, validate it, then log in. If any step
            ' fails, LastError is shown and the remaining steps are skipped.
            Dim keyOk As Boolean = jClient.GetClientKey()
            If Not keyOk Then
                MessageBox.Show(jClient.LastError, "TFRRS Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                Dim keyValid As Boolean = jClient.ValidateClientKey
                If Not keyValid Then
                    MessageBox.Show(jClient.LastError, "Client Key Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    Dim ssBoy As Boolean = jClient.Login(Settings.GetSetting("TFRRS User Name", ""), Settings.GetSetting("TFRSS Password", ""))
                    If ssBoy Then
                        Try
                            Dim SubmittedId As Integer = jClient.SubmitXcResults(Meet, chkLeague.Checked)
                            ' The integer is used as a condition, so any nonzero id counts as
                            ' success and zero shows LastError.
                            If SubmittedId Then
                                Dim Response As DialogResult = MessageBox.Show("Posted to TFRRS. Do you want to view them online?", "Results Submitted", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                                If Response = Windows.Forms.DialogResult.Yes Then
                                    ' Opens the submitted meet's results page in the default
                                    ' browser.
                                    System.Diagnostics.Process.Start("http://www.tfrrs.org/results/xc/" & SubmittedId & ".html")
                                End If
                                Me.Close()
                            Else
                                MessageBox.Show(jClient.LastError, "Error Submitting Results", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Catch ex As Exception
                            ' An exception during submission is shown with its full text, and the
                            ' form stays open.
                            MessageBox.Show(ex.ToString(), "Error Submitting Results", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
            End If
            ' Else: There is no association id or it is not a TFRRS meet.
        Else
            MessageBox.Show("This meet does not have a TFRRS ID. So we can not submit it via the TFRRS API.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' CSV takes precedence over JSON, and the API is used only when neither is checked. The CSV
    ''' path closes the form even if the save dialog was cancelled. The JSON path closes it only
    ''' after a successful write.
    ''' </summary>
    Private Sub btnSave_ClickTile(Tile As LiveTileItem) Handles btnSave.ClickTile
        If chkCsv.Checked Then
            ExportToCsv()
            Me.Close()
            Exit Sub
        End If
        If chkJson.Checked Then
            ExportToJson()
            Exit Sub
        End If

        ExportToApi()

    End Sub

    Private Sub BackButton_ClickTile(Tile As LiveTileItem) Handles BackButton.ClickTile
        Me.Close()
    End Sub


    Private Sub chkApi_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkApi.CheckChanged

    End Sub

    Private Sub lnkLogout_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLogout.LinkClicked
        ' Only the success handler is attached here, so a failed login leaves this form open.
        Dim frm As New frmDaLogin
        AddHandler frm.LoginSucceeded, AddressOf loginSuccess
        Daddy.LoadDialog(frm)
    End Sub
End Class
End Namespace
