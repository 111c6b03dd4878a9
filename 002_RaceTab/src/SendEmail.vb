Imports System.Text

Namespace RaceTab
Public Class SendEmail
    ''' <summary>
    ''' SendOldWay and SendNewWay connect with these settings. SendWithSendGrid instead reads its
    ''' host and port from application settings and sets its own credentials.
    ''' </summary>
    Public Host As String = "smtp.fusemail.net"
    Public User As String = "YOUR_SMTP_USER"
    Public Pass As String = "YOUR_SMTP_PASSWORD"
    Public Port As Integer = 2500

    Public Subject As String
    Public Text As String
    Public Html As String

    Public FromEmail, FromName As String
    Public ToEmail, ToName As String

    ''' <summary>
    ''' Entries are keyed by email address, so adding the same address twice makes Hashtable.Add
    ''' throw.
    ''' </summary>
    Private Bcc As New Hashtable()

    Public Sub AddBCC(ByVal Email As String, ByVal Name As String)
        Bcc.Add(Email, New System.Net.Mail.MailAddress(Email, Name))
    End Sub

    ''' <summary>
    ''' Uses the System.Web.Mail API, configured through CDO field names. Only the addresses are
    ''' used, not FromName or ToName, and the BCC list becomes one ';'-joined string.
    ''' </summary>
    Private Sub SendOldWay()
        ' Build the message
        Dim Message As New System.Web.Mail.MailMessage()
        Message.Subject = Subject
        Message.Body = Text
        Message.From = FromEmail
        Message.To = ToEmail
        For Each m As System.Net.Mail.MailAddress In Bcc.Values
            Message.Bcc &= m.Address & ";"
        Next

        ' Define the credentials
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserver", Host)
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", Port)
        ' In CDO, sendusing 2 sends through the named SMTP server over the network, and
        ' smtpauthenticate 1 selects basic authentication with the user and password that follow.
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusing", 2)
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", 1)
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", User)
        Message.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", Pass)

        ' Send it
        System.Web.Mail.SmtpMail.SmtpServer = Host
        System.Web.Mail.SmtpMail.Send(Message)
    End Sub

    ''' <summary>
    ''' Sends plain text through System.Net.Mail over SSL to the class's host and port, with an
    ''' explicit user name and password. Subject and body are encoded as UTF-16 through
    ''' Encoding.Unicode.
    ''' </summary>
    Private Sub SendNewWay()
        Dim msg As New System.Net.Mail.MailMessage
        msg.Subject = Subject
        msg.Body = Text
        msg.From = New System.Net.Mail.MailAddress(FromEmail, FromName)

        msg.IsBodyHtml = False
        msg.SubjectEncoding = System.Text.Encoding.Unicode
        msg.BodyEncoding = System.Text.Encoding.Unicode

        msg.To.Add(New System.Net.Mail.MailAddress(ToEmail, ToName))
        For Each m As System.Net.Mail.MailAddress In Bcc.Values
            msg.Bcc.Add(m)
        Next

        Dim smtp As New System.Net.Mail.SmtpClient(Host)
        smtp.Port = Port
        Dim login As New System.Net.NetworkCredential
        login.UserName = User
        login.Password = Pass
        smtp.Credentials = login
        smtp.UseDefaultCredentials = False
        smtp.EnableSsl = True
        smtp.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
        smtp.Send(msg)
    End Sub

    ''' <summary>
    ''' This is the only public send method, and it sets no Body. Text and Html go in as alternate
    ''' views, plain first, so clients that follow multipart/alternative ordering show the HTML when
    ''' they can.
    ''' </summary>
    Public Sub SendWithSendGrid()
            Dim msg As New System.Net.Mail.MailMessage
            msg.Subject = Subject
            msg.From = New System.Net.Mail.MailAddress(FromEmail, FromName)
            msg.To.Add(New System.Net.Mail.MailAddress(ToEmail, ToName))
            For Each m As System.Net.Mail.MailAddress In Bcc.Values
                msg.Bcc.Add(m)
            Next

            ' The port comes from settings here, while the class's Port field is not used.
            Dim smtp As New System.Net.Mail.SmtpClient(My.Settings.SmtpHost, My.Settings.SmtpPort)
            Dim credentials As New System.Net.NetworkCredential()
            credentials.UserName = "support@mailer.example"
            credentials.Password = "YOUR_SENDGRID_PASSWORD"
            smtp.Credentials = credentials


            msg.AlternateViews.Add(
                Net.Mail.AlternateView.CreateAlternateViewFromString(Text, Nothing, System.Net.Mime.MediaTypeNames.Text.Plain))

            msg.AlternateViews.Add(
                Net.Mail.AlternateView.CreateAlternateViewFromString(Html, Nothing, System.Net.Mime.MediaTypeNames.Text.Html))

            smtp.Send(msg)
    End Sub
End Class
End Namespace
