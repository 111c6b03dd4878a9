' Stand-in for the Starksoft FTP client library (namespace Starksoft.Net.Ftp), which no package
' registry serves. It opens no connection: the "server" is a local folder named by the setting
' FtpStandInFolder (appSettings of the program's config; a folder in the temp folder when unset),
' with one subfolder for each host. Uploaded files are written there. Called members only.
Imports System.IO

Namespace Starksoft.Net.Ftp
    Public Enum TransferType
        Binary
        Ascii
    End Enum

    Public Enum TransferMode
        Active
        Passive
    End Enum

    Public Enum FileAction
        None
        Create
    End Enum

    Public Class FtpClient
        Public Property FileTransferType As TransferType = TransferType.Binary
        Public Property DataTransferMode As TransferMode = TransferMode.Passive

        Private ReadOnly _host As String
        Private ReadOnly _port As Integer
        Private _root As String = Nothing
        Private _current As String = ""

        Public Sub New(ByVal host As String, ByVal port As Integer)
            _host = host
            _port = port
        End Sub

        ''' <summary>The folder that stands in for the server's root.</summary>
        Public Shared ReadOnly Property ServerFolder As String
            Get
                Dim folder As String = Configuration.ConfigurationManager.AppSettings("FtpStandInFolder")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "ftp-standin")
                Return folder
            End Get
        End Property

        Public Sub Open(ByVal user As String, ByVal password As String)
            If String.IsNullOrEmpty(_host) Then Throw New IOException("No host given.")
            If String.IsNullOrEmpty(user) Then Throw New IOException("530 Not logged in.")
            _root = Path.Combine(ServerFolder, _host)
            Directory.CreateDirectory(_root)
            _current = ""
        End Sub

        Private Function Resolve(ByVal name As String) As String
            If _root Is Nothing Then Throw New IOException("Not connected.")
            name = name.Replace("\"c, "/"c)
            Dim relative As String = If(name.StartsWith("/"), name.TrimStart("/"c), If(_current.Length > 0, _current & "/" & name, name))
            Dim parts As New List(Of String)
            For Each part As String In relative.Split("/"c)
                If part = ".." Then
                    If parts.Count > 0 Then parts.RemoveAt(parts.Count - 1)
                ElseIf part.Length > 0 AndAlso part <> "." Then
                    parts.Add(part)
                End If
            Next
            Return String.Join("/", parts)
        End Function

        Private Function LocalPath(ByVal relative As String) As String
            Return If(relative.Length = 0, _root, Path.Combine(_root, relative.Replace("/"c, Path.DirectorySeparatorChar)))
        End Function

        Public Function Exists(ByVal path As String) As Boolean
            Dim p As String = LocalPath(Resolve(path))
            Return Directory.Exists(p) OrElse File.Exists(p)
        End Function

        Public Sub MakeDirectory(ByVal path As String)
            Directory.CreateDirectory(LocalPath(Resolve(path)))
        End Sub

        Public Sub ChangeDirectory(ByVal path As String)
            Dim relative As String = Resolve(path)
            If Not Directory.Exists(LocalPath(relative)) Then Throw New IOException("550 " & path & ": No such directory.")
            _current = relative
        End Sub

        ''' <summary>Uploads the local file under its own name into the current directory, replacing a file there.</summary>
        Public Sub PutFile(ByVal localPath As String, ByVal action As FileAction)
            Dim name As String = localPath.Substring(Math.Max(localPath.LastIndexOf("/"c), localPath.LastIndexOf("\"c)) + 1)
            Dim target As String = Me.LocalPath(Resolve(name))
            File.WriteAllBytes(target, File.ReadAllBytes(localPath))
        End Sub

        Public Sub Close()
            _root = Nothing
            _current = ""
        End Sub
    End Class
End Namespace
