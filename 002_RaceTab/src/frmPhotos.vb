' A form that shows a meet's stored photos one at a time, lets the user save or delete the shown
' photo, and sends them to TelnoTor. All photo metadata is held in the Photos table, and the
' CurrentIndex setter is the one place that loads a row's image and labels, so loading, paging and
' deleting all go through it. Sending checks the saved TelnoTor credentials or opens a login form,
' creates an album, then walks the rows, resizing each photo and reporting progress through Daddy.
' Meet, CurrentEvent and Daddy must be set before the form loads.
Imports System.IO
Imports GaDotNet.Common
Imports Starksoft.Net.Ftp

Namespace RaceTab
Public Class frmPhotos
    Public Meet As Meet
    Public CurrentEvent As MeetEvent
    Public CurrentRound, CurrentHeat As Integer
    Public Daddy As frmMain
    Dim Settings As New RaceTabSettings
    Dim Photos As DataTable
    Dim _CurrentIndex As Integer = 0
    ''' <summary>
    ''' The setter clamps values past the end to the last row, e.g. with 5 rows setting 7 stores 4
    ''' and shows page 5, since PageNum is one-based. Negative values are not clamped. When Photos
    ''' is Nothing or empty it does nothing and the old index stays.
    ''' </summary>
    Public Property CurrentIndex() As Integer
        Get
            Return _CurrentIndex
        End Get
        Set(ByVal value As Integer)
            If Not Photos Is Nothing AndAlso Photos.Rows.Count > 0 Then
                If value >= Photos.Rows.Count Then
                    value = Photos.Rows.Count - 1
                End If
                _CurrentIndex = value

                Dim id As Integer = Photos.Rows(value)("id")

                ImageBrowser1.Clear()
                ImageBrowser1.Image = Meet.Photo_GetData(id)
                ImageBrowser1.ResetImage()
                ' A positive event_id marks a photo linked to an event, and only then are the
                ' event number, name, round and heat columns used.
                If Photos.Rows(value)("event_id") > 0 Then
                    lblEvent.Text = "Event #" & Photos.Rows(value)("event_number") & " - " & Photos.Rows(value)("event_name") & ", Round " & Photos.Rows(value)("round") & ", Heat " & Photos.Rows(value)("heat")
                Else
                    lblEvent.Text = "Not linked to an event"
                End If
                lblFileName.Text = Photos.Rows(value)("name")

                ImageBrowser1.PageNum = value + 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' Reads the id of the shown row, so Photos must hold at least one row.
    ''' </summary>
    Public ReadOnly Property CurrentId() As Integer
        Get
            Return Photos.Rows(CurrentIndex)("id")
        End Get
    End Property
    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub frmPhotos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The send button is shown only for meets that have a TelnoTor id.
        If Me.Meet.TelnoTorID > 0 Then btnSend2TelnoTor.Visible = True Else btnSend2TelnoTor.Visible = False
        ' After loading, the form opens on the photo linked to the current event, round and heat,
        ' or on the first photo when there is none.
        LoadPhotos()

        If Photos.Rows.Count > 0 Then
            Dim id As Integer = Me.Meet.Photo_GetIDByEvent(CurrentEvent.Id, CurrentRound, CurrentHeat)
            If id > 0 Then
                Dim index As Integer = GetIndexById(id)
                ' An index of 0 converts to False here, but the Else branch also picks 0, so the
                ' result is the same. A failed lookup also gives 0.
                If index Then
                    CurrentIndex = index
                Else
                    CurrentIndex = 0
                End If
            Else
                CurrentIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Delete calls this with the default FirstTime, so the old index is kept for the caller to
    ''' re-clamp. Passing False resets it to the first photo. With no rows it only warns and hides
    ''' the browser and panels.
    ''' </summary>
    Private Sub LoadPhotos(Optional ByVal FirstTime As Boolean = True)
        Photos = Me.Meet.Photo_GetAllMeta
        If Photos.Rows.Count > 0 Then
            If FirstTime = False Then CurrentIndex = 0
            pnlPageNav.Visible = True
            pnlRight.Visible = True
            ImageBrowser1.Visible = True
            ' The browser's page count tracks the row count so paging matches the table after each
            ' reload.
            ImageBrowser1.TotalPages = Photos.Rows.Count
            ImageBrowser1.PageNum = CurrentIndex + 1
        Else
            MessageBox.Show("No photos in this meet.")
            pnlPageNav.Visible = False
            pnlRight.Visible = False
            ImageBrowser1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Linear scan that returns the zero-based row position. When the id is absent or Photos is
    ''' Nothing it returns Nothing, which callers see as 0, the same as the first row.
    ''' </summary>
    Private Function GetIndexById(ByVal id As Integer)
        If Not Photos Is Nothing Then
            Dim n As Integer = 0
            For Each row As DataRow In Photos.Rows
                If row("id") = id Then Return n
                n = n + 1
            Next
        End If
        Return Nothing
    End Function
    Private Sub btnTwitter_Click(sender As Object, e As EventArgs) Handles btnTwitter.Click
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' Wraps to the first photo after the last, e.g. with 3 rows index 2 goes to 0.
        If CurrentIndex + 1 >= Photos.Rows.Count Then
            CurrentIndex = 0
        Else
            CurrentIndex = CurrentIndex + 1
        End If
    End Sub
    Private Sub btnPrev_Click(sender As Object, e As EventArgs) Handles btnPrev.Click
        If Not Photos Is Nothing AndAlso Photos.Rows.Count > 0 Then
            ' Wraps the other way, from the first photo to the last.
            If CurrentIndex = 0 Then
                CurrentIndex = Photos.Rows.Count - 1
            Else
                CurrentIndex = CurrentIndex - 1
            End If
        End If
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim answer As DialogResult = MessageBox.Show("Are you sure you want to delete this photo from the database?", "Delete Photo", MessageBoxButtons.YesNoCancel)
        ' Only Yes deletes. No and Cancel both leave the photo in place.
        If answer = DialogResult.Yes Then
            Meet.Photo_Delete(CurrentId)
            LoadPhotos()
            ' The setter clamps, so re-setting the index after a delete shows the photo that moved
            ' into its place, or the new last photo. With no photos left it does nothing.
            CurrentIndex = CurrentIndex
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim sfd As New SaveFileDialog
        sfd.Filter = "JPG Photo (*.jpg)|*.jpg"
        sfd.DefaultExt = "jpg"
        sfd.AddExtension = True
        Dim result As DialogResult = sfd.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Saves whatever image the browser is showing, always as JPEG, whatever the chosen
            ' file name.
            ImageBrowser1.Image.Save(sfd.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
    End Sub
    Private Sub btnSend2TelnoTor_Click(sender As Object, e As EventArgs) Handles btnSend2TelnoTor.Click
        If Util.IsInternetConnection() Then
            Dim u As String = Settings.GetSetting("TelnoTor User Name", "")
            Dim t As String = Settings.GetSetting("TelnoTor User Token", "")

            ' If either stored value is empty, the token check is skipped and the login form below
            ' is shown instead.
            If u.Length > 0 And t.Length > 0 Then
                Dim client As New TelnoTorJsonClient
                client.SetCredentials(u, t)

                ' Check the token to see if it's good, cuz sometimes this post bombs saying invalid credentials
                ' when in reality it's the token that has expired.
                client.GetJson("auth/refresh")

                ' A failed refresh gets one retry after a three-second wait if the user agrees. A
                ' second failure, or declining, ends the send.
                If Not client.LastResponseOK Then
                    Dim result As MsgBoxResult = MessageBox.Show("Login was blocked by Windows or couldn't connect to server.  Try again?", "Login Attempt", MessageBoxButtons.YesNo)
                    If result = vbYes Then
                        System.Threading.Thread.Sleep(3000)
                        client.GetJson("auth/refresh")
                        If Not client.LastResponseOK Then
                            MessageBox.Show("Error logging in.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        Exit Sub
                    End If
                End If

                If client.LastResponseOK Then
                    CreateAlbum()
                    Exit Sub
                Else
                    MessageBox.Show("In correct user/email and password. Login rejected. Server says: " & client.LastError)
                End If
            End If

            ' CreateAlbum runs from the login form's LoginSuccessful event and rereads the user
            ' name and token from settings rather than taking them from the form.
            Dim frm As New frmTelnoTorLogin
            AddHandler frm.LoginSuccessful, AddressOf CreateAlbum
            frm.ShowDialog()

        Else
            MessageBox.Show("No internet connection available.  You must be connected to the internet to do this.", "Not Connected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Posts the album fields, then treats the response Message as the new album id, which it
    ''' converts to Integer and passes to UploadPhotos. On failure it only shows the server's error.
    ''' </summary>
    Private Sub CreateAlbum()

        Dim user As String = Settings.GetSetting("TelnoTor User Name", "")
        Dim token As String = Settings.GetSetting("TelnoTor User Token", "")

        Dim client As New TelnoTorJsonClient
        client.SetCredentials(user, token)

        client.Params.Add("title", Meet.MeetName & " Photos by " & user)
        client.Params.Add("description", "")
        client.Params.Add("site", "")
        client.Params.Add("created_by", user)
        ' Both dates are the moment of sending, not when the photos were taken.
        client.Params.Add("date_created", Now)
        client.Params.Add("date_taken", Now)
        client.Params.Add("subscription", 0)
        client.Params.Add("approved", 1)
        client.Params.Add("privacy", PrivacySetting.Public)
        client.Params.Add("meet_id", Meet.TelnoTorID)
        client.Params.Add("state", Meet.State)

        client.PostJson("photos/albums")

        If client.LastResponseOK Then
            Dim AlbumID As Integer = client.LastResponse.Message
            UploadPhotos(AlbumID)
        Else
            MsgBox("Error creating album: " + client.LastError)
        End If
    End Sub
    Private Sub UploadPhotos(ByVal AlbumID As Integer)
        Dim user As String = Settings.GetSetting("TelnoTor User Name", "")
        Dim token As String = Settings.GetSetting("TelnoTor User Token", "")

        ' The progress total is the full row count, and n stays one-based. Rows flagged
        ' is_uploaded = 1 are skipped but still counted, so the bar reaches the same total.
        StartUpload(Photos.Rows.Count)

        Dim n As Integer = 1
        For Each row As DataRow In Photos.Rows
            If row("is_uploaded") = 1 Then
                Daddy.ProgressUpdated(n, "Skipping photo " & n & " of " & Photos.Rows.Count & " because it was already uploaded.")
                n = n + 1
                Continue For
            End If

            Daddy.ProgressUpdated(n, "Getting photo " & n & " of " & Photos.Rows.Count & " from database...")

            Dim id As Integer = row("id")
            ' Each photo is read from the database only now, one at a time, and disposed once its
            ' resized copy is on disk.
            Dim img As Image = Meet.Photo_GetData(id)

            UploadProgress(n, "Resizing photo " & n & " of " & Photos.Rows.Count & "...")
            Dim path As String = ResizePhoto(img)
            img.Dispose()

            ' Each photo gets its own client, so its params start empty and a subalbum from one
            ' row is not carried into the next.
            Dim client As New TelnoTorJsonClient
            client.SetCredentials(user, token)

            If row("event_id") > 0 Then
                Dim sub_album As String = row("event_name")
                ' Track meets add round and heat to the subalbum name, e.g. event "100m" round 1
                ' heat 2 gives "100m R1 H2".
                If Meet.IsTrack Then
                    sub_album = sub_album & " R" & row("round")
                    sub_album = sub_album & " H" & row("heat")
                End If
                client.Params.Add("subalbum", sub_album)
            End If

            UploadProgress(n, "Uploading photo " & n & " of " & Photos.Rows.Count & "...")
            n = n + 1
        Next
        StopUpload()
    End Sub
    ''' <summary>
    ''' Scales so the longer side is at most 800 pixels and keeps the aspect ratio. For 1600x1200
    ''' the width branch gives r = 0.5, so 800x600. For 600x1000 the height branch gives 480x800. A
    ''' square 1000x1000 takes the height branch, giving 800x800. Images within 800 are saved
    ''' unscaled.
    ''' </summary>
    Private Function ResizePhoto(ByVal img As Image) As String
        Dim r As Double = 1
        ' Every call writes the same temp file, racetab.<TelnoTorID>.jpg, so each resized photo
        ' replaces the one before it.
        Dim Path As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\racetab." & Meet.TelnoTorID & ".jpg"

        If img.Height > 800 And img.Height >= img.Width Then
            r = 800 / img.Height
        ElseIf img.Width > 800 And img.Width > img.Height Then
            r = 800 / img.Width
        End If

        If r <> 1 Then
            Dim out As New Bitmap(img, img.Width * r, img.Height * r)
            out.Save(Path, Imaging.ImageFormat.Jpeg)
            out.Dispose()
        Else
            img.Save(Path, Imaging.ImageFormat.Jpeg)
        End If

        Return Path
    End Function
    ''' <summary>
    ''' These three pass progress start, steps and completion through to the parent form, so Daddy
    ''' must be set before sending.
    ''' </summary>
    Private Sub StartUpload(ByVal n As Integer)
        Daddy.ProgressStarted(n, "Preparing to upload...")
    End Sub
    Private Sub UploadProgress(ByVal n As Integer, ByVal Msg As String)
        Daddy.ProgressUpdated(n, Msg)
    End Sub
    Private Sub StopUpload()
        Daddy.ProgressDone()
    End Sub
End Class
End Namespace
