' Builds and sends an email of a meet report, pre-filling the subject from the meet and report
' names and the body from the caller's text. GetRecipients collects addresses from coaches,
' athletes and the distribution list, depending on which checkboxes are ticked. Both
' UpdateRecipientCount and Send call it, so the label shows the count of what would be sent. Send
' first looks up a To address by state over a web call, then sends every collected address as a
' BCC.
Namespace RaceTab
Public Class frmEmail
    ''' <summary>
    ''' The caller must set Meet and Daddy before the form loads, because Load reads both.
    ''' </summary>
    Public Meet As Meet
    Public Body As String
    Public ReportName As String = ""
    Public Daddy As frmMain

    Private Settings As New RaceTabSettings

    Private Sub frmEmail_Load(sender As Object, e As EventArgs) Handles Me.Load

        txtSubject.Text = Meet.MeetName
        ' For meet "Spring Invite" and report "Results" the subject becomes "Spring Invite,
        ' Results"; an empty ReportName leaves just the meet name.
        If ReportName.Length > 0 Then
            txtSubject.Text &= ", " & ReportName
        End If

        txtBody.Text = Body

        Daddy.TrackAnalytics("Feature", "Email Report", 0)

    End Sub

    Private Sub frmEmail_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        UpdateRecipientCount()

    End Sub

    Private Sub UpdateRecipientCount()

        ' Starts at 1 to count the To address that Send always sets, so with no boxes ticked the
        ' label reads "One recipient", and three gathered addresses read "4 recipients".
        Dim numRecipients As Integer = 1
        Dim recipients As Dictionary(Of String, String) = GetRecipients()
        numRecipients += recipients.Keys.Count

        If numRecipients > 1 Then
            lblRecipientCount.Text = numRecipients & " recipients"
        Else
            lblRecipientCount.Text = "One recipient"
        End If

    End Sub

    ''' <summary>
    ''' Keys are email addresses and values are display names; a repeated address makes Add throw,
    ''' and the empty Catch skips it, so the first source wins in the order coaches, athletes,
    ''' distribution list.
    ''' </summary>
    Private Function GetRecipients() As Dictionary(Of String, String)

        Dim recipients As New Dictionary(Of String, String)

        If chkParticipants.Checked() Then

            Dim coaches As DataTable = Meet.Team_GetEmails
            For Each coachRow As DataRow In coaches.Rows
                Try
                    recipients.Add(coachRow("email"), Util.IfNull(coachRow("contact_name"), coachRow("name")))
                Catch ex As Exception
                End Try
            Next

            Dim athletes As DataTable = Meet.Athlete_GetEmails
            For Each athleteRow As DataRow In athletes.Rows
                Try
                    recipients.Add(athleteRow("email"), athleteRow("display_name"))
                Catch ex As Exception
                End Try
            Next

        End If

        If chkDistributionList.Checked Then

            ' Only list entries flagged send_results=1 with a non-empty address are read.
            Dim distro As DataTable = Meet.DistributionList.GetAll("send_results=1 AND email_address <> ''")
            For Each row As DataRow In distro.Rows
                Try
                    recipients.Add(row("email_address"), row("name"))
                Catch ex As Exception
                End Try
            Next

        End If

        Return recipients

    End Function

    Private Sub Send()

        ' These defaults stay when Meet.State is empty, the response is not OK, or the lookup
        ' throws, since the Catch swallows every error.
        Dim fromAddress As String = "admin@racetab.example"
        Dim fromName As String = "TelnoTor Administrator"
        If Meet.State.Length > 0 Then
            Try
                Dim client As New TelnoTorJsonClient
                Dim username As String = Settings.GetSetting("TelnoTor User Name", "")
                Dim password As String = Settings.GetSetting("TelnoTor User Token", "")
                client.SetCredentials(username, password)
                client.Params.Add("state", Meet.State)
                client.GetJson("racetab/email/webmaster")
                If client.LastResponseOK Then
                    ' The reply message is read as "address|name"; fewer than two parts keeps the
                    ' defaults.
                    Dim data As String() = client.LastResponse.Message.Split("|"c)
                    If data.Length > 1 Then
                        fromAddress = data(0)
                        fromName = data(1)
                    End If
                End If
            Catch

            End Try
        End If

        Dim Mailer As New SendEmail
        ' The looked-up address goes in To while the sender comes from settings; recipients are
        ' added as BCC, so they don't see each other's addresses.
        Mailer.ToName = fromName
        Mailer.ToEmail = fromAddress
        Mailer.FromEmail = Settings.GetSetting("Email Address", "racetab@racetab.example")
        Mailer.FromName = Settings.GetSetting("Display Name", "RaceTab")

        Dim recipients As Dictionary(Of String, String) = GetRecipients()
        For Each recipient As String In recipients.Keys
            Mailer.AddBCC(recipient, recipients(recipient))
        Next

        Mailer.Subject = txtSubject.Text.Trim
        Mailer.Text = txtBody.Text
        ' The HTML part wraps the encoded body in pre to keep its plain-text layout and adds a
        ' footer that the Text part lacks.
        Mailer.Html = "<pre>" & System.Net.WebUtility.HtmlEncode(txtBody.Text) & vbCrLf & vbCrLf & "-----" & vbCrLf & "Sent via RaceTab</pre>"

        Try
            Mailer.SendWithSendGrid()
            MessageBox.Show("Email sent!")
            ' The form closes only after a successful send; on an error it stays open with its
            ' contents, so the user can retry.
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Error sending email: " & ex.ToString)

        End Try


    End Sub

    Private Sub btnSend_ClickTile(Tile As LiveTileItem) Handles btnSend.ClickTile

        Send()

    End Sub

    Private Sub LiveBackButton1_Click(btn As liveBackButton) Handles LiveBackButton1.Click

        Me.Close()

    End Sub

    Private Sub chkTelnoTor_CheckChanged(Checkbox As LiveTileCheckbox, isChecked As Boolean) Handles chkDistributionList.CheckChanged, chkParticipants.CheckChanged, chkTelnoTor.CheckChanged

        UpdateRecipientCount()

    End Sub

    Private Sub lnkDistributionList_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDistributionList.LinkClicked

        Dim form As New frmDistributionList
        form.Meet = Meet
        form.Daddy = Daddy
        ' Editing the list raises ListUpdated, which refreshes the count shown here.
        AddHandler form.ListUpdated, AddressOf UpdateRecipientCount
        Daddy.LoadDialog(form)

    End Sub
End Class
End Namespace
