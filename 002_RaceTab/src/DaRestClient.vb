Imports System.Web
Imports System.Xml
Imports System.Security.Cryptography

Imports System.Text
Imports System.Web.UI.WebControls
Namespace RaceTab
Public Class DaRestClient
    ''' <summary>
    ''' CallMethod appends a slash and the method name to this address, so a value that ends in a
    ''' slash produces a double slash in the request path.
    ''' </summary>
    Public Url As String = My.Settings.DaRestUrl
    ''' <summary>
    ''' Vendor, ClientKey and SessionID are URL-encoded into the query string of every request.
    ''' ClientKey is filled by GetClientKey and SessionID by Login, so both go out empty until those
    ''' calls succeed.
    ''' </summary>
    Public Vendor As String = ""
    Public ClientKey As String = ""
    Public SecretKey As String = ""

    ''' <summary>
    ''' This phrase is joined to SecretKey to derive ValidationKey. GetClientKey overwrites it with
    ''' the phrase the server returns, so the server's phrase is the one that gets hashed.
    ''' </summary>
    Public ChallengePhrase As String = ""
    Public SessionID As String = ""
    Public Version As String = "1.0"
    ''' <summary>
    ''' When True, ValidationKey returns a fixed string instead of a hash. Only Initalize sets it.
    ''' </summary>
    Public Testing As Boolean = False
    ''' <summary>
    ''' Holds the expiry the server granted in ValidateClientKey. It is reset to Nothing, which for
    ''' a DateTime means its minimum value, whenever validation fails.
    ''' </summary>
    Private ValidationExpires As DateTime = Nothing
    ''' <summary>
    ''' Parsed form of LastResponse, built on demand by LastXmlResponse. Every CallMethod resets it
    ''' to Nothing, so it never outlives the reply it came from. Methods that read it directly call
    ''' IsOK first, and IsOK is what fills it.
    ''' </summary>
    Private XmlDoc As System.Xml.XmlDocument = Nothing
    ''' <summary>
    ''' Raw text of the most recent reply, or empty when the request failed.
    ''' </summary>
    Public LastResponse As String = ""
    ''' <summary>
    ''' Initalize raises these in a fixed order: GettingClientKey, then either GetClientKeyFailed,
    ''' or ReceivedClientKey and ValidatingClientKey followed by ValidatedClientKey or
    ''' ClientKeyValidationFailed.
    ''' </summary>
    Public Event GettingClientKey()
    Public Event ReceivedClientKey()
    Public Event ValidatingClientKey()
    Public Event ValidatedClientKey()
    Public Event ClientKeyValidationFailed()
    Public Event GetClientKeyFailed()
    ''' <summary>
    ''' Runs the two-step handshake. GetClientKey must succeed first because ValidateClientKey sends
    ''' the client key it stored. Returns True only when both requests succeed; logging in is a
    ''' separate call to Login.
    ''' </summary>
    Public Function Initalize(Optional ByVal IsTesting As Boolean = False) As Boolean
        ' Test mode presets the credentials. The challenge phrase set here is replaced by the one
        ' GetClientKey receives, and ValidationKey ignores both while Testing is True.
        If IsTesting Then
            Me.Testing = True
            SecretKey = "YOUR_TEST_SECRET_KEY"
            ChallengePhrase = "YOUR_TEST_CHALLENGE_PHRASE"
            Vendor = "Demo"
        End If
        RaiseEvent GettingClientKey()
        If Me.GetClientKey Then
            RaiseEvent ReceivedClientKey()
            RaiseEvent ValidatingClientKey()
            If Me.ValidateClientKey Then
                RaiseEvent ValidatedClientKey()
                Return True
            Else
                RaiseEvent ClientKeyValidationFailed()
                Return False
            End If
        Else
            RaiseEvent GetClientKeyFailed()
            Return False
        End If
    End Function
    Public ReadOnly Property LastXmlResponse() As System.Xml.XmlDocument
        Get
            ' The parse is cached until the next CallMethod clears XmlDoc, so repeated IsOK,
            ' ErrorCode and parser calls on one reply parse it only once.
            If Me.XmlDoc Is Nothing Then
                Dim s As String = "<?xml version=""1.0"" encoding=""ISO-8859-1""?>"
                ' This exact declaration is stripped because a declaration may appear only at the
                ' very start of a document. The reply is then wrapped in one body element that
                ' declares the xsi and soapenc prefixes, so replies with several top-level
                ' elements or prefixed attributes still parse. An empty reply becomes an empty
                ' body. Malformed text makes LoadXml throw, and the cache stays Nothing.
                Dim r As String = Me.LastResponse.Replace("<?xml version=""1.0"" encoding=""ISO-8859-1""?>", "")
                s &= "<body xmlns:xsi=""http://www.directathletics.com/schemas/xsi"" xmlns:soapenc=""http://www.directathletics.com/schemas/soapenc"">" & r & "</body>"
                Dim doc As New System.Xml.XmlDocument
                doc.LoadXml(s)
                Me.XmlDoc = doc
                Return doc
            Else
                Return Me.XmlDoc
            End If
        End Get
    End Property
    Public ReadOnly Property IsValidated() As Boolean
        Get
            ' Nothing compares equal to DateTime.MinValue, which is the state after a failed or
            ' absent validation.
            If Me.ValidationExpires = Nothing Then
                Return False
            End If
            ' Requires more than one minute of validity left. For example, an expiry of 10:00:30
            ' checked at 09:59:45 gives False, because 09:59:45 plus one minute is 10:00:45.
            If Me.ValidationExpires > Now.AddMinutes(1) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    Public Structure Division
        Public Name As String
        Public DivisionNo As Integer
    End Structure
    ''' <summary>
    ''' This is the proof of the secret sent to validate_client_key: the MD5 hash of SecretKey
    ''' followed by ChallengePhrase, Base64 encoded.
    ''' </summary>
    Public ReadOnly Property ValidationKey() As String
        Get
            If Me.Testing Then
                Return "YOUR_TEST_VALIDATION_KEY"
            Else
                Return Me.GenerateHash(Me.SecretKey & Me.ChallengePhrase)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Reads the err element of the last reply, and its text is converted to Integer on return. A
    ''' missing element (SelectSingleNode gives Nothing, so InnerText throws), non-numeric text or
    ''' an unparseable reply all yield -10.
    ''' </summary>
    Public Function ErrorCode() As Integer
        Try
            Dim e As String = Me.LastXmlResponse.SelectSingleNode("/body/err").InnerText
            Return e
        Catch
            Return -10
        End Try
    End Function
    ''' <summary>
    ''' Reads the error element of the last reply. Any failure yields -10, which the String return
    ''' type turns into the text "-10".
    ''' </summary>
    Public Function ErrorMessage() As String
        Try
            Dim e As String = Me.LastXmlResponse.SelectSingleNode("/body/error").InnerText
            Return e
        Catch
            Return -10
        End Try

    End Function
    ''' <summary>
    ''' A reply counts as successful when it has no err element and its body holds at least one
    ''' child node. An empty LastResponse from a failed request gives an empty body, so the result
    ''' is False. A reply that does not parse makes LastXmlResponse throw, which the outer handler
    ''' turns into False. Calling this also fills XmlDoc, which callers then read directly.
    ''' </summary>
    Public Function IsOK() As Boolean
        Try
            With Me.LastXmlResponse
                Try
                    ' When err exists this line succeeds and the reply is a failure. When err is
                    ' absent, SelectSingleNode returns Nothing and reading InnerText throws, which
                    ' sends control to the body check below.
                    Dim x As String = .SelectSingleNode("/body/err").InnerText
                    Return False
                Catch ex As Exception
                    Try
                        If .SelectSingleNode("/body").ChildNodes.Count > 0 Then
                            Return True
                        Else
                            Return False
                        End If
                    Catch ex2 As Exception
                        Return False
                    End Try
                End Try
            End With
        Catch
            Return False
        End Try

    End Function
    Public Class Param
        Public Name As String
        Public Value As String
        Public Sub New(ByVal Name As String, ByVal Value As String)
            Me.Name = Name
            Me.Value = Value
        End Sub
    End Class
    ''' <summary>
    ''' Sends one POST to Url/FunctionName, with the session fields in the query string and
    ''' XmlPostData as the body, and stores the reply text in LastResponse. It never throws. Any
    ''' failure, including a non-success HTTP status that makes GetResponse raise, leaves
    ''' LastResponse empty so IsOK reports False. Both paths reset XmlDoc so the next parse reflects
    ''' this call.
    ''' </summary>
    Public Sub CallMethod(ByVal FunctionName As String, Optional ByVal XmlPostData As String = "")
        Dim sPostData As String = XmlPostData
        Dim TargetUrl As String = Me.Url & "/" & FunctionName
        ' Each value is URL-encoded, so a vendor of "Track Club" goes out as "Track+Club".
        TargetUrl &= "?vendor=" & Escape(Me.Vendor)
        TargetUrl &= "&version=" & Escape(Me.Version)
        TargetUrl &= "&client_key=" & Escape(Me.ClientKey)
        TargetUrl &= "&session_id=" & Escape(Me.SessionID)

        Dim objResponse As System.Net.HttpWebResponse = Nothing
        Try

            ' Disable standard Expect 100 header
            ' with a POST
            System.Net.ServicePointManager.Expect100Continue = False

            ' Encode the POST data
            Dim encoding As New System.Text.ASCIIEncoding
            ' ASCII encoding turns every character outside 0 to 127 into "?", so an accented name
            ' in the body reaches the server with a question mark in its place.
            Dim bytes() As Byte = encoding.GetBytes(sPostData)

            ' Create the HTTP request
            Dim objRequest As System.Net.HttpWebRequest = DirectCast(System.Net.WebRequest.Create(TargetUrl), System.Net.HttpWebRequest)

            objRequest.Method = "POST"
            objRequest.ContentType = "application/x-www-form-urlencoded"

            ' Write the POST payload to the web service
            objRequest.ContentLength = bytes.Length

            ' ContentLength was set from this same byte array, so the number of bytes written
            ' matches the declared length.
            Dim PostMsg As System.IO.Stream = objRequest.GetRequestStream()
            PostMsg.Write(bytes, 0, bytes.Length)
            PostMsg.Close()
            System.Net.ServicePointManager.Expect100Continue = False
            ' Get the response from the web service
            objResponse = DirectCast(objRequest.GetResponse(), System.Net.HttpWebResponse)
            ' The reader decodes the stream itself (UTF-8 unless a byte order mark says
            ' otherwise). The encoding declared inside the reply text is later dropped by
            ' LastXmlResponse before parsing.
            Dim strReader As New System.IO.StreamReader(objResponse.GetResponseStream)
            Me.LastResponse = strReader.ReadToEnd
            objResponse.Close()
            ' Clears the cached parse so LastXmlResponse rebuilds it from the new text.
            XmlDoc = Nothing
        Catch ex As Exception
            ex.ToString()
            ' An empty reply makes IsOK, ErrorCode and every parser below report failure instead
            ' of reading the previous reply.
            Me.LastResponse = ""
            XmlDoc = Nothing
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' The text is encoded as UTF-16 little-endian, two bytes per character, before hashing, so the
    ''' server must hash the same byte form to match. The 16-byte MD5 digest becomes a 24-character
    ''' Base64 string.
    ''' </summary>
    Private Function GenerateHash(ByVal SourceText As String) As String
        ' Create a new instance of the UnicodeEncoding class to
        ' convert the string into an array of Unicode bytes.
        Dim ByteSourceText As Byte() = New UnicodeEncoding().GetBytes(SourceText)

        ' Create a new instance of the MD5CryptoServiceProvider object.
        Dim Md5 As New MD5CryptoServiceProvider()

        ' Compute the hash value from the source.        
        Dim ByteHash As Byte() = Md5.ComputeHash(ByteSourceText)

        ' And convert it to String format for return    
        GenerateHash = Convert.ToBase64String(ByteHash)
    End Function
    ''' <summary>
    ''' HttpUtility.UrlEncode percent-encodes reserved characters and turns spaces into "+".
    ''' </summary>
    Private Function Escape(ByVal str As String) As String
        Dim utility As New HttpUtility
        Return HttpUtility.UrlEncode(str)
    End Function
    ''' <summary>
    ''' Replaces &lt;, &gt;, &amp;, " and ' with entities so caller values can be spliced into the
    ''' hand-built XML request bodies without breaking their structure. For example, "A&amp;M"
    ''' becomes "A&amp;amp;M".
    ''' </summary>
    Private Function EscapeXml(ByVal str As String) As String
        Return System.Security.SecurityElement.Escape(str)
    End Function
#Region "Session"
    ''' <summary>
    ''' First handshake step, which needs no client key yet. On success it stores client_key and
    ''' challenge_phrase from the reply. A successful reply that lacks either element throws
    ''' NullReferenceException out of this method.
    ''' </summary>
    Public Function GetClientKey() As Boolean
        Me.CallMethod("get_client_key", "")
        If Me.IsOK Then
            Me.ClientKey = Me.XmlDoc.SelectSingleNode("/body/client_key").InnerText
            Me.ChallengePhrase = Me.XmlDoc.SelectSingleNode("/body/challenge_phrase").InnerText
            Return True
        Else
            Return False
        End If

    End Function
#End Region

#Region "Validation and Logon"
    ''' <summary>
    ''' Second handshake step: sends the stored client key together with ValidationKey. Success
    ''' requires validated to equal 1, with its text converted for the comparison. The expires text
    ''' is then converted to DateTime and drives IsValidated.
    ''' </summary>
    Public Function ValidateClientKey() As Boolean
        Me.CallMethod("validate_client_key", "<client_key>" & EscapeXml(Me.ClientKey) & "</client_key><validation>" & EscapeXml(Me.ValidationKey) & "</validation>")
        If Me.IsOK Then
            If Me.XmlDoc.SelectSingleNode("/body/validated").InnerText = 1 Then
                Me.ValidationExpires = Me.XmlDoc.SelectSingleNode("/body/expires").InnerText
                Return True
            Else
                Me.ValidationExpires = Nothing
                Return False
            End If
        Else
            Me.ValidationExpires = Nothing
            Return False
        End If
    End Function
    ''' <summary>
    ''' The credentials are XML-escaped into the body, and the session_id from the reply is sent
    ''' with every later call. On failure SessionID is cleared, so later calls go out without a
    ''' session.
    ''' </summary>
    Public Function Login(ByVal UserName As String, ByVal Password As String) As Boolean
        Me.CallMethod("login", "<username>" & EscapeXml(UserName) & "</username><password>" & EscapeXml(Password) & "</password>")
        If Me.IsOK Then
            Me.SessionID = Me.XmlDoc.SelectSingleNode("/body/session_id").InnerText
            Return True
        Else
            Me.SessionID = ""
            Return False
        End If
    End Function
#End Region
#Region "Meets Listing "

    ''' <summary>
    ''' Leaves the meets reply in LastResponse for MeetsTable to turn into rows. The Boolean only
    ''' reports IsOK.
    ''' </summary>
    Public Function GetMeets() As Boolean
        Me.CallMethod("meets", "")
        If Me.IsOK Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Sends the same meets request as GetMeets and reports IsOK. The reply is read by MeetsTable.
    ''' </summary>
    Public Function GetPublishedMeets() As Boolean
        Me.CallMethod("meets", "")
        If Me.IsOK Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
    ''' <summary>
    ''' Leaves the entries reply for MeetHnd in LastResponse. The Get_ parsers below read whatever
    ''' reply is current, so they must run before the next CallMethod replaces it.
    ''' </summary>
    Public Function GetEntries(ByVal MeetHnd As String) As Boolean
        Me.CallMethod("get_entries", "<meet_hnd>" & EscapeXml(MeetHnd) & "</meet_hnd>")
        If Me.IsOK Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same pattern for an unpublished meet handle. The reply carries teams with rosters for
    ''' Get_TeamsFromRosters.
    ''' </summary>
    Public Function GetRosters(ByVal UnpublishedMeetHnd As String) As Boolean
        Me.CallMethod("get_rosters", "<unpublished_meet_hnd>" & EscapeXml(UnpublishedMeetHnd) & "</unpublished_meet_hnd>")
        If Me.IsOK Then
            Return True
        Else
            Return False
        End If
    End Function

#Region "Data Table Generators"
    ''' <summary>
    ''' Builds one table from the last meets reply: published meets first, then unpublished ones,
    ''' all in String columns. Returns Nothing when the reply is not OK. A published row has
    ''' meet_hnd set and unpublished_meet_hnd empty, and an unpublished row is the reverse, which is
    ''' how a caller tells them apart.
    ''' </summary>
    Public Function MeetsTable() As DataTable
        If Me.IsOK Then
            Dim MeetNodes As System.Xml.XmlNodeList


            Try
                ' SelectNodes returns an empty list, not Nothing, when no item matches, so a reply
                ' with no meets simply adds no rows.
                MeetNodes = Me.XmlDoc.SelectNodes("/body/meets/item")
            Catch
                MeetNodes = Nothing
            End Try

            Dim t As New DataTable
            t.Columns.Add("date_begin")
            t.Columns.Add("date_end")
            t.Columns.Add("registration_begin")
            t.Columns.Add("registration_end")
            t.Columns.Add("name")
            t.Columns.Add("status_message")
            t.Columns.Add("count_entries")
            t.Columns.Add("results_exist")
            t.Columns.Add("venue_name")
            t.Columns.Add("venue_state")
            t.Columns.Add("meet_hnd")
            t.Columns.Add("unpublished_meet_hnd")
            If Not MeetNodes Is Nothing Then
                ' Every child read here except results_exist must exist. If one is missing,
                ' SelectSingleNode returns Nothing and the InnerText read throws out of
                ' MeetsTable.
                For Each MeetNode As System.Xml.XmlNode In MeetNodes

                    Dim r As DataRow = t.NewRow
                    r("date_begin") = MeetNode.SelectSingleNode("date_begin").InnerText
                    r("date_end") = MeetNode.SelectSingleNode("date_end").InnerText
                    r("registration_begin") = MeetNode.SelectSingleNode("registration_begin").InnerText
                    r("registration_end") = MeetNode.SelectSingleNode("registration_end").InnerText
                    r("name") = MeetNode.SelectSingleNode("name").InnerText
                    r("status_message") = MeetNode.SelectSingleNode("status_message").InnerText
                    r("count_entries") = MeetNode.SelectSingleNode("count_entries").InnerText
                    ' results_exist is optional; when it is absent the column stays DBNull.
                    Try
                        r("results_exist") = MeetNode.SelectSingleNode("results_exist").InnerText
                    Catch
                    End Try

                    r("venue_name") = MeetNode.SelectSingleNode("venue/name").InnerText
                    r("venue_state") = MeetNode.SelectSingleNode("venue/state").InnerText
                    r("meet_hnd") = MeetNode.SelectSingleNode("meet_hnd").InnerText
                    r("unpublished_meet_hnd") = ""
                    t.Rows.Add(r)

                Next
            End If
            Try
                MeetNodes = Me.XmlDoc.SelectNodes("/body/unpublished_meets/item")
            Catch
                MeetNodes = Nothing
            End Try
            If Not MeetNodes Is Nothing Then
                For Each MeetNode As System.Xml.XmlNode In MeetNodes

                    Dim r As DataRow = t.NewRow

                    ' Unpublished items carry only dates, name and handle. The other columns get
                    ' placeholder values, with status "Unpublished" and count_entries 0 stored as
                    ' the text "0", since every column is String.
                    r("date_begin") = MeetNode.SelectSingleNode("date_begin").InnerText
                    r("date_end") = MeetNode.SelectSingleNode("date_end").InnerText
                    r("name") = MeetNode.SelectSingleNode("name").InnerText
                    r("unpublished_meet_hnd") = MeetNode.SelectSingleNode("unpublished_meet_hnd").InnerText
                    r("meet_hnd") = ""
                    r("registration_begin") = ""
                    r("registration_end") = ""
                    r("status_message") = "Unpublished"
                    r("count_entries") = 0
                    r("results_exist") = "False"
                    r("venue_name") = ""
                    r("venue_state") = ""
                    t.Rows.Add(r)

                Next
            End If
            Return t
        End If
        Return Nothing

    End Function
#End Region

    ''' <summary>
    ''' An event read from the entries reply. Its code string alone drives the genre and the display
    ''' name.
    ''' </summary>
    Public Class MeetEvent
        Public Name As String
        Public EventCode As String
        Public DivisionNo As Integer
        Public Gender As String
        ''' <summary>
        ''' An event is a relay when its code contains "x" (as in "4x400") or the medley markers smr
        ''' or dmr. Matching is case-sensitive.
        ''' </summary>
        ReadOnly Property IsRelay()
            Get
                If Me.EventCode.Contains("x") Or Me.EventCode.Contains("smr") Or Me.EventCode.Contains("dmr") Then Return True
                Return False
            End Get
        End Property
        ''' <summary>
        ''' Classification depends on test order. Relay is tested first, so "4x100" is never treated
        ''' as a number. Pure numbers split at 600: "400" is Dash and "800" is Run. A trailing "h"
        ''' is tested before "y", so "60yh" is Hurdles. Unmatched codes such as "hj" fall through to
        ''' Field.
        ''' </summary>
        ReadOnly Property EventGenre() As RaceTab.MeetEvent.EventGenre
            Get
                If Me.IsRelay Then Return RaceTab.MeetEvent.EventGenre.Relay
                If IsNumeric(Me.EventCode) Then
                    If Me.EventCode < 600 Then Return RaceTab.MeetEvent.EventGenre.Dash
                    Return RaceTab.MeetEvent.EventGenre.Run
                End If
                If Me.EventCode.EndsWith("h") Then
                    Return RaceTab.MeetEvent.EventGenre.Hurdles
                ElseIf Me.EventCode.Contains("y") Then
                    ' For yard codes, the number before "y" is compared with 660: "440y" is Dash
                    ' and "880y" is Run.
                    If Me.EventCode.Substring(0, EventCode.IndexOf("y")) < 660 Then Return RaceTab.MeetEvent.EventGenre.Dash
                    Return RaceTab.MeetEvent.EventGenre.Run
                ElseIf Me.EventCode.EndsWith("mile") Then
                    Return RaceTab.MeetEvent.EventGenre.Run
                ElseIf Me.EventCode.Contains("rw") Then
                    Return RaceTab.MeetEvent.EventGenre.Racewalk
                ElseIf Me.EventCode.Contains("steeple") Then
                    Return RaceTab.MeetEvent.EventGenre.Steeplechase
                ElseIf Me.EventCode.Contains("pent") Or Me.EventCode.Contains("dec") Or Me.EventCode.Contains("hep") Or Me.EventCode.Contains("tri") Or Me.EventCode.Contains("tetra") Then
                    Return RaceTab.MeetEvent.EventGenre.Multi
                ElseIf Me.EventCode.Contains("marathon") Then
                    Return RaceTab.MeetEvent.EventGenre.Run
                Else
                    Return RaceTab.MeetEvent.EventGenre.Field
                End If
            End Get
        End Property
        ''' <summary>
        ''' Builds a readable name from the genre and the code. For example, "400" gives "400 Meter
        ''' Dash", "440y" gives "440 Yard Dash", "110h" gives "110 Meter Hurdles" and "3000steeple"
        ''' gives "3000 Meter Steeplechase".
        ''' </summary>
        Public ReadOnly Property EventName() As String
            Get
                Dim EG As RaceTab.MeetEvent.EventGenre = Me.EventGenre
                Select Case EG
                    Case RaceTab.MeetEvent.EventGenre.Dash
                        If Me.EventCode.Contains("y") Then
                            Return EventCode.Substring(0, EventCode.IndexOf("y")) & " Yard Dash"
                        Else
                            Return EventCode & " Meter Dash"
                        End If
                    Case RaceTab.MeetEvent.EventGenre.Run
                        If EventCode.Contains("y") Then
                            Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("y")) & " Yard Run"
                        Else
                            If Me.EventCode = "halfmarathon" Then Return "Half Marathon Run"
                            If Me.EventCode = "marathon" Then Return "Marathon Run"
                            Return Me.EventCode & " Meter Run"
                        End If
                    Case RaceTab.MeetEvent.EventGenre.Hurdles
                        If EventCode.Contains("y") Then
                            Return EventCode.Substring(0, EventCode.IndexOf("y")) & " Yard Hurdles"
                        Else
                            Return EventCode.Substring(0, EventCode.IndexOf("h")) & " Meter Hurdles"
                        End If
                    Case RaceTab.MeetEvent.EventGenre.Multi
                        ' Multi-event and field codes are matched exactly here. A code that
                        ' reached the genre by substring but is not listed gets the generic "Multi
                        ' Event" or "Field Event".
                        Select Case Me.EventCode
                            Case "pentathlon"
                                Return "Outdoor Pentathlon"
                            Case "ipentathlon"
                                Return "Indoor Pentathlon"
                            Case "heptathlon"
                                Return "Heptathlon"
                            Case "decathlon"
                                Return "Decathlon"
                            Case "wpentathlon"
                                Return "Weight Pentathlon"
                            Case "triathlon"
                                Return "Triathlon"
                            Case "tetrathlon"
                                Return "Tetrathlon"
                            Case Else
                                Return "Multi Event"
                        End Select
                    Case RaceTab.MeetEvent.EventGenre.Field
                        Select Case Me.EventCode
                            Case "hj"
                                Return "High Jump"
                            Case "pv"
                                Return "Pole Vault"
                            Case "lj"
                                Return "Long Jump"
                            Case "tj"
                                Return "Triple Jump"
                            Case "sp"
                                Return "Shot Put"
                            Case "dt"
                                Return "Discus"
                            Case "ht"
                                Return "Hammer Throw"
                            Case "wt"
                                Return "Weight Throw"
                            Case "jav"
                                Return "Javelin"
                            Case "slj"
                                Return "Standing Long Jump"
                            Case "softball"
                                Return "Softball Throw"
                            Case Else
                                Return "Field Event"
                        End Select
                    Case RaceTab.MeetEvent.EventGenre.Racewalk
                        ' "milerw" names the mile walk. Otherwise the number before "rw" is taken
                        ' as meters, so "5000rw" gives "5000 Meter Race Walk".
                        If Me.EventCode.Contains("milerw") Then Return "One Mile Race Walk"
                        Return EventCode.Substring(0, Me.EventCode.IndexOf("rw")) & " Meter Race Walk"
                    Case RaceTab.MeetEvent.EventGenre.Relay
                        ' The yard medley tests come first because "ysmr" and "ydmr" also contain
                        ' "smr" and "dmr"; "800smr" gives "800 Meter Sprint Medley Relay". Plain
                        ' relays keep everything before the unit, so "4x400" gives "4x400 Meter
                        ' Relay" and "4x440y" gives "4x440 Yard Relay".
                        If Me.EventCode.Contains("ysmr") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("y")) & " Yard Sprint Medley Relay"
                        If Me.EventCode.Contains("smr") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("s")) & " Meter Sprint Medley Relay"
                        If Me.EventCode.Contains("ydmr") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("y")) & " Yard Distance Medley Relay"
                        If Me.EventCode.Contains("dmr") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("d")) & " Meter Distance Medley Relay"
                        If Me.EventCode.Contains("sh") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("s")) & " Meter Shuttle Hurdle Relay"
                        If Me.EventCode.Contains("mile") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("m")) & " Mile Relay"
                        If Me.EventCode.Contains("y") Then Return Me.EventCode.Substring(0, Me.EventCode.IndexOf("y")) & " Yard Relay"
                        Return Me.EventCode & " Meter Relay"
                    Case RaceTab.MeetEvent.EventGenre.Steeplechase
                        Return EventCode.Substring(0, Me.EventCode.IndexOf("s")) & " Meter Steeplechase"
                    Case Else
                        Return EventCode.ToUpper
                End Select
            End Get
        End Property
    End Class
#Region "Pulling Xml into Structures"
    ''' <summary>
    ''' Filled by Get_TeamsFromEntries or Get_TeamsFromRosters. Roster keeps athletes in reply
    ''' order. When built from rosters, City, State and Relays stay Nothing.
    ''' </summary>
    Public Class Team
        Public Name As String
        Public TFRSID As String
        Public City As String
        Public State As String
        Public Gender As String
        Public Roster() As Athlete
        Public Relays() As RelayEntry
    End Class
    Public Class Athlete
        Public FirstName As String
        Public MiddleIntial As String
        Public LastName As String
        Public Year As String
        Public Birthdate As DateTime
        Public TFRRSID As String
        Public Gender As String
        Public Entries() As IndividualEntry
    End Class
    ''' <summary>
    ''' These defaults match the parser's fallbacks except EventDivision. When the division is
    ''' missing or not numeric, the parser sets 0 rather than 1.
    ''' </summary>
    Public Class IndividualEntry
        Public EventCode As String = ""
        Public EventGender As String = ""
        Public EventDivision As Integer = 1
        Public MinAge As Integer = 0
        Public MaxAge As Integer = 99
        Public Seed As Integer = 0
        Public DateOfPerformance As DateTime = Nothing
        Public IsMetric As Boolean = False
        Public Note As String = ""
    End Class
    ''' <summary>
    ''' Legs record relay_order in each leg's Number, but they are stored in reply order, not sorted
    ''' by it.
    ''' </summary>
    Public Class RelayEntry
        Public Letter As String = "A"
        Public Seed As Integer = 0
        Public DateOfPerformance As DateTime = Nothing
        Public Note As String
        Public EventCode As String = ""
        Public EventGender As String = ""
        Public EventDivision As Integer = 1
        Public MinAge As Integer = 0
        Public MaxAge As Integer = 99
        Public Legs() As RelayEntryAthlete
    End Class

    Public Class RelayEntryAthlete
        Public Number As Integer = 1
        Public TFRRSID As String
        Public Gender As String
        Public FirstName As String
        Public LastName As String
    End Class
    ''' <summary>
    ''' Reads the meet's divisions from the last entries reply into an array sized to the item
    ''' count. No items yields an empty array, and a non-OK reply yields Nothing. A missing name
    ''' throws, while a missing or non-numeric division becomes 0.
    ''' </summary>
    Public Function Get_DivisionsFromEntries() As Division()
        If Me.IsOK Then
            Dim items As System.Xml.XmlNodeList
            Try
                items = Me.XmlDoc.SelectNodes("/body/meet/divisions/item")
            Catch
                items = Nothing
            End Try
            If Not items Is Nothing Then
                ' The upper bound is Count - 1, so zero items declares an empty array with upper
                ' bound -1.
                Dim as_Division(items.Count - 1) As Division
                Dim X As Integer = 0
                For Each item As System.Xml.XmlNode In items
                    Dim D As New Division
                    D.Name = item.SelectSingleNode("name").InnerText
                    Try
                        D.DivisionNo = item.SelectSingleNode("division").InnerText
                    Catch ex As Exception
                        D.DivisionNo = 0
                    End Try

                    as_Division(X) = D
                    X += 1
                Next
                Return as_Division
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Follows the same pattern for events, where code and gender are required. A missing name is
    ''' generated from gender and EventName: gender "m" and code "400" give "Men 400 Meter Dash",
    ''' and any gender other than "m" gets "Women ".
    ''' </summary>
    Public Function Get_EventsFromEntries() As MeetEvent()
        If Me.IsOK Then
            Dim items As System.Xml.XmlNodeList
            Try
                items = Me.XmlDoc.SelectNodes("/body/meet/events/item")
            Catch
                items = Nothing
            End Try
            If Not items Is Nothing Then
                Dim as_MeetEvent(items.Count - 1) As MeetEvent
                Dim X As Integer = 0
                For Each item As System.Xml.XmlNode In items
                    Dim ME_ As New MeetEvent
                    ME_.EventCode = item.SelectSingleNode("code").InnerText
                    ME_.Gender = item.SelectSingleNode("gender").InnerText
                    Try
                        ME_.Name = item.SelectSingleNode("name").InnerText
                    Catch
                        If ME_.Gender = "m" Then
                            ME_.Name = "Men "
                        Else
                            ME_.Name = "Women "
                        End If
                        ME_.Name &= ME_.EventName
                    End Try
                    Try
                        ME_.DivisionNo = item.SelectSingleNode("division").InnerText
                    Catch ex As Exception
                        ME_.DivisionNo = 0
                    End Try

                    as_MeetEvent(X) = ME_
                    X += 1
                Next
                Return as_MeetEvent
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Walks every team, then its roster with each athlete's entries, then its relays with their
    ''' legs, sizing each nested array from its node list. Optional elements fall back to defaults
    ''' in their own Try blocks. Required ones throw out of the method when missing: athlete names,
    ''' gender and id, event code and gender, relay squad, and every leg field.
    ''' </summary>
    Public Function Get_TeamsFromEntries() As Team()
        If Me.IsOK Then
            Dim items As System.Xml.XmlNodeList
            Try
                items = Me.XmlDoc.SelectNodes("/body/teams/item")
            Catch
                items = Nothing
            End Try
            If Not items Is Nothing Then
                Dim as_teams(items.Count - 1) As Team
                Dim X As Integer = 0
                For Each item As System.Xml.XmlNode In items
                    Dim t As New Team
                    Try
                        t.TFRSID = item.SelectSingleNode("team_code").InnerText
                    Catch
                        t.TFRSID = ""
                    End Try

                    Try
                        t.City = item.SelectSingleNode("town").InnerText
                    Catch
                        t.City = ""
                    End Try
                    Try
                        t.State = item.SelectSingleNode("state").InnerText
                    Catch
                        t.State = ""
                    End Try
                    Try
                        ' Gender is read first, so a team named "Central" with gender "m" becomes
                        ' "Central M". When gender is missing, the catch uses the trimmed name
                        ' alone, and a missing name then throws from inside the catch.
                        t.Gender = item.SelectSingleNode("gender").InnerText
                        t.Name = (item.SelectSingleNode("name").InnerText & " " & t.Gender.ToUpper).Trim
                    Catch ex As Exception
                        t.Gender = ""
                        t.Name = item.SelectSingleNode("name").InnerText.Trim
                    End Try
                    Dim items_Roster As System.Xml.XmlNodeList = item.SelectNodes("roster/item")
                    ReDim t.Roster(items_Roster.Count - 1)
                    Dim RX As Integer = 0
                    For Each rosteritem As System.Xml.XmlNode In items_Roster
                        t.Roster(RX) = New Athlete
                        t.Roster(RX).FirstName = rosteritem.SelectSingleNode("first_name").InnerText
                        t.Roster(RX).LastName = rosteritem.SelectSingleNode("last_name").InnerText
                        t.Roster(RX).Gender = rosteritem.SelectSingleNode("gender").InnerText
                        Try
                            t.Roster(RX).MiddleIntial = rosteritem.SelectSingleNode("middle_initial").InnerText
                        Catch ex As Exception
                            t.Roster(RX).MiddleIntial = ""
                        End Try
                        Try
                            ' The dob text is converted to DateTime. Missing or unparseable text
                            ' gives Nothing, which is the DateTime minimum.
                            t.Roster(RX).Birthdate = rosteritem.SelectSingleNode("dob").InnerText
                        Catch ex As Exception
                            t.Roster(RX).Birthdate = Nothing
                        End Try
                        t.Roster(RX).TFRRSID = rosteritem.SelectSingleNode("id").InnerText
                        Try
                            t.Roster(RX).Year = rosteritem.SelectSingleNode("year").InnerText
                        Catch ex As Exception
                            t.Roster(RX).Year = ""
                        End Try
                        Dim items_Entry As System.Xml.XmlNodeList = rosteritem.SelectNodes("entries/item")
                        ReDim t.Roster(RX).Entries(items_Entry.Count - 1)
                        Dim rix As Integer = 0
                        For Each entryitem As System.Xml.XmlNode In items_Entry
                            Dim ent As New IndividualEntry
                            ent.EventCode = entryitem.SelectSingleNode("event/code").InnerText
                            ent.EventGender = entryitem.SelectSingleNode("event/gender").InnerText
                            Try
                                ent.EventDivision = entryitem.SelectSingleNode("event/division").InnerText
                            Catch ex As Exception
                                ent.EventDivision = 0
                            End Try
                            Try
                                ent.MinAge = entryitem.SelectSingleNode("event/min_age").InnerText
                            Catch ex As Exception
                                ent.MinAge = 0
                            End Try
                            Try
                                ent.MaxAge = entryitem.SelectSingleNode("event/max_age").InnerText
                            Catch ex As Exception
                                ent.MaxAge = 99
                            End Try
                            Try
                                ent.Seed = entryitem.SelectSingleNode("seed").InnerText
                            Catch ex As Exception
                                ent.Seed = 0
                            End Try
                            Try
                                ent.DateOfPerformance = entryitem.SelectSingleNode("date").InnerText
                            Catch ex As Exception
                                ent.DateOfPerformance = Nothing
                            End Try
                            Try
                                ' The metric text is converted to Boolean. "True", "False" and
                                ' numeric text convert; anything else, or a missing node, gives
                                ' False.
                                ent.IsMetric = entryitem.SelectSingleNode("metric").InnerText
                            Catch ex As Exception
                                ent.IsMetric = False
                            End Try
                            Try
                                ent.Note = entryitem.SelectSingleNode("note").InnerText
                            Catch ex As Exception
                                ent.Note = ""
                            End Try
                            t.Roster(RX).Entries(rix) = ent
                            rix += 1
                        Next
                        RX += 1
                    Next
                    Dim items_Relay As System.Xml.XmlNodeList = item.SelectNodes("relays/item")
                    ReDim t.Relays(items_Relay.Count - 1)
                    ' RX is reused as the relay index now that the roster loop is finished.
                    RX = 0
                    For Each relayitem As System.Xml.XmlNode In items_Relay
                        Dim rl As New RelayEntry
                        rl.Letter = relayitem.SelectSingleNode("squad").InnerText
                        Try
                            rl.Seed = relayitem.SelectSingleNode("seed").InnerText
                        Catch ex As Exception
                            rl.Seed = 0
                        End Try
                        Try
                            rl.DateOfPerformance = relayitem.SelectSingleNode("date").InnerText
                        Catch ex As Exception
                            rl.DateOfPerformance = Nothing
                        End Try
                        Try
                            rl.Note = relayitem.SelectSingleNode("note").InnerText
                        Catch ex As Exception
                            rl.Note = ""
                        End Try
                        rl.EventCode = relayitem.SelectSingleNode("event/code").InnerText
                        Try
                            rl.EventDivision = relayitem.SelectSingleNode("event/division").InnerText
                        Catch ex As Exception
                            rl.EventDivision = 0
                        End Try
                        rl.EventGender = relayitem.SelectSingleNode("event/gender").InnerText

                        Try
                            rl.MinAge = relayitem.SelectSingleNode("event/min_age").InnerText
                        Catch ex As Exception
                            rl.MinAge = 0
                        End Try
                        Try
                            rl.MaxAge = relayitem.SelectSingleNode("event/max_age").InnerText
                        Catch ex As Exception
                            rl.MaxAge = 99
                        End Try


                        Dim items_RelayEntry As System.Xml.XmlNodeList = relayitem.SelectNodes("athletes/item")
                        ReDim rl.Legs(items_RelayEntry.Count - 1)
                        Dim LegX As Integer = 0
                        For Each relayentryitem As System.Xml.XmlNode In items_RelayEntry
                            Dim rea As New RelayEntryAthlete
                            rea.FirstName = relayentryitem.SelectSingleNode("first_name").InnerText
                            rea.LastName = relayentryitem.SelectSingleNode("last_name").InnerText
                            rea.Gender = relayentryitem.SelectSingleNode("gender").InnerText
                            rea.TFRRSID = relayentryitem.SelectSingleNode("id").InnerText
                            ' relay_order text must be numeric. Legs are stored in reply order
                            ' regardless of its value.
                            rea.Number = relayentryitem.SelectSingleNode("relay_order").InnerText
                            rl.Legs(LegX) = rea
                            LegX += 1
                        Next
                        t.Relays(RX) = rl
                        RX += 1
                    Next
                    as_teams(X) = t
                    X += 1
                Next
                Return as_teams
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' A lighter parse of the rosters reply: team code, name and gender, plus each athlete's names,
    ''' gender, id, middle initial and year. City, State, Relays and every Entries array are left
    ''' Nothing, so callers must check them before iterating.
    ''' </summary>
    Public Function Get_TeamsFromRosters() As Team()
        If Me.IsOK Then
            Dim items As System.Xml.XmlNodeList
            Try
                items = Me.XmlDoc.SelectNodes("/body/teams/item")
            Catch
                items = Nothing
            End Try
            If Not items Is Nothing Then
                Dim as_teams(items.Count - 1) As Team
                Dim X As Integer = 0
                For Each item As System.Xml.XmlNode In items
                    Dim t As New Team
                    Try
                        t.TFRSID = item.SelectSingleNode("team_code").InnerText
                    Catch
                        t.TFRSID = ""
                    End Try
                    Try
                        t.Gender = item.SelectSingleNode("gender").InnerText
                        t.Name = (item.SelectSingleNode("name").InnerText & " " & t.Gender.ToUpper).Trim
                    Catch ex As Exception
                        t.Gender = ""
                        t.Name = item.SelectSingleNode("name").InnerText.Trim
                    End Try
                    Dim items_Roster As System.Xml.XmlNodeList = item.SelectNodes("roster/item")
                    ReDim t.Roster(items_Roster.Count - 1)
                    Dim RX As Integer = 0
                    For Each rosteritem As System.Xml.XmlNode In items_Roster
                        t.Roster(RX) = New Athlete
                        t.Roster(RX).FirstName = rosteritem.SelectSingleNode("first_name").InnerText
                        t.Roster(RX).LastName = rosteritem.SelectSingleNode("last_name").InnerText
                        t.Roster(RX).Gender = rosteritem.SelectSingleNode("gender").InnerText
                        t.Roster(RX).TFRRSID = rosteritem.SelectSingleNode("id").InnerText
                        Try
                            t.Roster(RX).MiddleIntial = rosteritem.SelectSingleNode("middle_initial").InnerText
                        Catch ex As Exception
                            t.Roster(RX).MiddleIntial = ""
                        End Try
                        Try
                            t.Roster(RX).Year = rosteritem.SelectSingleNode("year").InnerText
                        Catch ex As Exception
                            t.Roster(RX).Year = ""
                        End Try

                        RX += 1
                    Next

                    as_teams(X) = t
                    X += 1
                Next
                Return as_teams
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
#End Region

End Class
End Namespace
