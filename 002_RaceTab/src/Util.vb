Imports System
Imports System.Data
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Namespace RaceTab
Public Class Util

    Public Shared Function IsPortOpen(Host As String, PortNumber As Integer) As Boolean
        If Host = "0.0.0.0" Then
            Host = "127.0.0.1"
        End If
        Dim ClientSocket As System.Net.Sockets.TcpClient = Nothing
        Try
            ' The constructor connects synchronously. Only SocketException is caught, so a port
            ' outside 0-65535 throws to the caller.
            ClientSocket = New System.Net.Sockets.TcpClient(Host, PortNumber)
            Return True
        Catch ex As System.Net.Sockets.SocketException
            'e: any socket errors
            Return False
        Finally
            If ClientSocket IsNot Nothing Then
                ClientSocket.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Test for an internet connection
    ''' </summary>
    ''' <returns>True or false</returns>
    Public Shared Function IsInternetConnection() As Boolean
        If My.Computer.Network.IsAvailable Then
            Try
                Dim url As String = My.Settings.TelnoTorWebUrl
                ' Ticks make the file name distinct for each call.
                Dim tempFile As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\racetab." + CStr(Now.Ticks) + ".txt"
                If My.Computer.FileSystem.FileExists(tempFile) Then
                    My.Computer.FileSystem.DeleteFile(tempFile)
                End If
                ' Any download failure (no DNS, HTTP error, timeout) throws into the catch, and
                ' the result is False.
                My.Computer.Network.DownloadFile(url, tempFile)
                'if the result of the file is >0 bytes, we have a connection
                If My.Computer.FileSystem.ReadAllText(tempFile).Length > 0 Then
                    My.Computer.FileSystem.DeleteFile(tempFile)
                    Return True
                End If
            Catch ex As Exception
                'nothing to do here
                ex.ToString()
            End Try
        End If
        Return False
    End Function


    ''' <summary>
    ''' Find the parent form of a control, pushed up the chain 
    ''' </summary>
    ''' <param name="element">A control</param>
    ''' <returns>The parent form</returns>
    Public Shared Function getParentForm(element As Control) As Form
        If element Is Nothing Then
            Return Nothing
        End If
        ' The search starts at the parent, so a Form passed in is not returned itself. Nothing is
        ' returned when the chain ends without a Form.
        Dim parent = TryCast(element.Parent, Form)
        If parent IsNot Nothing Then
            Return parent
        Else
            Return getParentForm(element.Parent)
        End If
    End Function

    ''' <summary>
    ''' Find all controls of a given type recusrively
    ''' </summary>
    ''' <param name="list">The first list</param>
    ''' <param name="parent">The parent control</param>
    ''' <param name="ctrlType">The type of the controls to find</param>
    ''' <param name="MaxDepth">The max depth</param>
    ''' <returns>List of controls of that type</returns>
    Public Shared Function findControlsByType(ByRef list As List(Of Control), ByRef parent As Control, ctrlType As Type, Optional MaxDepth As Integer = 5, Optional ThisDepth As Integer = 1) As List(Of Control)
        If parent Is Nothing Then
            Return list
        End If
        If ThisDepth > MaxDepth Then
            Return list
        End If
        For Each ctrl As Control In parent.Controls
            ' This is an exact type match, so subclasses of ctrlType are not collected. The list
            ' is filled in place and also returned.
            If ctrl.GetType Is ctrlType Then
                list.Add(ctrl)
            End If
            ' Levels 1 through MaxDepth are scanned. With the default of 5, controls nested deeper
            ' than that are never visited.
            If ThisDepth < MaxDepth Then
                findControlsByType(list, ctrl, ctrlType, MaxDepth, ThisDepth + 1)
            End If
        Next

        Return list
    End Function

#Region "Lists"

    ''' <summary>
    ''' Convert a list of strings to a list of integers
    ''' </summary>
    ''' <param name="list">The list of strings</param>
    ''' <returns>The list of integers</returns>
    Public Shared Function ListOfStringToListOfInteger(list As List(Of String)) As List(Of Integer)
        Dim result As New List(Of Integer)
        For Each item As String In list
            ' CInt rounds half to even ("2.5" becomes 2) and throws on non-numeric text.
            result.Add(CInt(item))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Convert a list of integers to a list of strings
    ''' </summary>
    ''' <param name="list">The list of integers</param>
    ''' <returns>The list of strings</returns>
    Public Shared Function ListOfIntegerToListOfString(list As List(Of Integer)) As List(Of String)
        Dim result As New List(Of String)
        For Each item As Integer In list
            result.Add(item.ToString)
        Next
        Return result
    End Function

    ''' <summary>
    ''' Split a string of numbers into a list of strings
    ''' </summary>
    ''' <param name="str">The string to split</param>
    ''' <param name="delimeter">The delimiter</param>
    ''' <returns>The list of strings</returns>
    Public Shared Function SplitString(str As String, Optional delimeter As String = ",") As List(Of String)
        Dim result As New List(Of String)
        If str.Length > 0 Then
            ' CChar keeps only the first character of the delimiter, so ", " splits on the comma
            ' alone. An empty string gives an empty list.
            For Each item As String In str.Split(CChar(delimeter))
                ' The round trip through CInt normalises each item, e.g. " 07" becomes "7". Any
                ' non-numeric piece throws, including the empty piece from "1,,2".
                result.Add(CStr(CInt(item)))
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Split a string of numbers into a list of integers
    ''' </summary>
    ''' <param name="str">The string to split</param>
    ''' <param name="delimeter">The delimiter</param>
    ''' <returns>The list of integers</returns>
    Public Shared Function SplitStringToIntegers(str As String, Optional delimeter As String = ",") As List(Of Integer)
        Dim result As New List(Of Integer)
        If str.Length > 0 Then
            For Each item As String In str.Split(CChar(delimeter))
                result.Add(CInt(item))
            Next
        End If
        Return result
    End Function

#End Region

    ''' <summary>
    ''' Calculate an age from a birthdate
    ''' </summary>
    ''' <param name="birthDate">The birthdate</param>
    ''' <param name="ageCalculationDate">The date on which to calculate the age, now if not given</param>
    ''' <returns>The age in years</returns>
    Public Shared Function GetAgeFromBirthdate(birthDate As DateTime, Optional ageCalculationDate As DateTime = #12:00:00 AM#) As Integer
        ' The default #12:00:00 AM# equals DateTime.MinValue, so passing MinValue explicitly also
        ' means "now".
        If ageCalculationDate = DateTime.MinValue Then
            ageCalculationDate = Now
        End If
        Dim age As Integer = ageCalculationDate.Year - birthDate.Year
        ' Subtracts one year when the birthday has not yet come in the calculation year, e.g. born
        ' in June and measured in May 30 years later gives 29. A Feb 29 birthday is counted from
        ' Mar 1 in non-leap years.
        If birthDate > ageCalculationDate.AddYears(-age) Then
            age -= 1
        End If
        Return age
    End Function

#Region "Type Conversions"

    ''' <summary>
    ''' Convert a couple different formats to a datetime object
    ''' </summary>
    ''' <param name="inputStr">The string to convert</param>
    ''' <param name="DefaultDate">The default date if this fails</param>
    ''' <returns>The date or the default date</returns>
    Public Shared Function StringToDateTime(inputStr As String, Optional DefaultDate As DateTime = #12:00:00 AM#) As DateTime
        Dim Str As String = IfNull(inputStr, "")
        If Str.Length = 0 Then
            Return DefaultDate
        End If
        '3-24-2014 9:45 AM
        'e.g. "3/22/2014 8:45 AM" or "3/22/2014 8:45 PM" or "3/22/2014 8:45"
        'e.g. "12:00" or "2:45"
        'for just time
        Str = Str.ToUpper.Replace(":PM", " PM").Replace(":AM", " AM").Replace(" P.M.", " PM").Replace(" A.M.", " AM").Replace("/", "-").Replace("\", "-")
        ' A date with a time, e.g. "3-22-2014 8:45 AM" or "3-2-2014 14:45", is recognised by its "-"
        ' together with a ":" or a length of at least 17 characters, and is parsed with the current culture.
        If (Str.Length > 16 Or Str.Contains(":")) And Str.Contains("-") Then
            Try
                Return DateTime.Parse(Str)
            Catch ex As Exception
                Return DefaultDate
            End Try
        ElseIf Str.Length > 3 And Str.Length < 8 Then
            Try
                Return DateTime.Parse(CStr(DefaultDate.Year) + "-" + CStr(DefaultDate.Month) + "-" + CStr(DefaultDate.Day) + " " + Str)
            Catch ex As Exception
                Return DefaultDate
            End Try
        ElseIf Str.Length >= 8 And Str.Length <= 10 Then
            Str = MDYToDMY(Str)
            Try
                Return DateTime.Parse(Str)
            Catch ex As Exception
                Return DefaultDate
            End Try
        Else
            Return DefaultDate
        End If
    End Function

    ''' <summary>
    ''' Convert a date MM-DD-YYYY to DD-MM-YYYY
    ''' </summary>
    ''' <param name="input">The string to convert</param>
    ''' <returns>The converted string</returns>
    Public Shared Function MDYToDMY(input As String) As String
        Dim strDate As String = input
        Dim dateMDY As New Text.RegularExpressions.Regex("^(1?[0-9])\-([1-3]?[0-9])\-([0-9]{2,4})$")
        Dim dateDMY As New Text.RegularExpressions.Regex("^([1-3]?[0-9])\-(1?[0-9])\-([0-9]{2,4})$")
        Dim options As Text.RegularExpressions.RegexOptions
        options = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
        Try
            ' Month-first is tried first, so "5-6-2014" becomes "2014-5-6". Only a first part that
            ' cannot be a month, e.g. "22-3-2014", takes the day-first pattern and gives
            ' "2014-3-22". Input matching neither pattern is returned unchanged.
            If dateMDY.IsMatch(input) Then
                strDate = dateMDY.Replace(input, "$3-$1-$2", options)
            ElseIf dateDMY.IsMatch(input) Then
                strDate = dateDMY.Replace(input, "$3-$2-$1", options)
            End If
        Catch ex As Exception

        End Try
        Return strDate
    End Function

    ''' <summary>
    ''' Function will check if value is null or not and return value or 0.
    ''' </summary>
    ''' <param name="Value">Object to test for null</param>
    ''' <returns>If null then 0 otherwise the original value</returns>
    Public Shared Function IfNullInteger(Value As Object, Optional DefaultVal As Integer = 0) As Integer
        If IsNumeric(Value) = False Then
            Return DefaultVal
        ElseIf ((Double.IsInfinity(Value)) Or (Double.IsNaN(Value))) Then
            Return DefaultVal
        End If
        ' This rounds half to even (2.5 gives 2, 3.5 gives 4). Values outside the Integer range
        ' throw OverflowException.
        Return CInt(Value)
    End Function

    ''' <summary>
    ''' Function will check if value is null or not and return value or blank string.
    ''' </summary>
    ''' <param name="Value">Object to test for null</param>
    ''' <returns>If null then blank string otherwise the original value</returns>
    Public Overloads Shared Function IfNull(Value As Object, Optional DefaultVal As Object = "") As Object
        Try
            If (Value Is DBNull.Value) Then
                Return DefaultVal
            Else
                ' VB's = treats "", 0 and False as equal to Nothing, so those values also return
                ' DefaultVal, and any value whose comparison throws lands in the catch and returns
                ' DefaultVal as well.
                If (Value = Nothing) Then
                    Return DefaultVal
                Else
                    Return Value
                End If
            End If
        Catch ex As Exception
            Return DefaultVal
        End Try
    End Function

    ''' <summary>
    ''' Function will convert the value to an int. 
    ''' </summary>
    ''' <param name="value">The value to convert to an integer.</param>
    ''' <param name="defaultval">Optional parameter to be returned if the result is null.</param>
    ''' <returns>Int value or defaultval if null.</returns>
    Public Shared Function ParseInt(value As Object, Optional defaultval As Integer = 0) As Object
        Dim val As Integer = defaultval
        Try
            val = CInt(value)
        Catch ex As Exception
            val = defaultval
        End Try
        Return val
    End Function

    ''' <summary>
    ''' Function will convert the value to a bool. 
    ''' </summary>
    ''' <param name="value">The value to convert to boolean.</param>
    ''' <param name="defaultval">Optional parameter to be returned if the result is null.</param>
    ''' <returns>Boolean value or defaultval if null.</returns>
    Public Shared Function ParseBool(value As Object, Optional defaultval As Boolean = False) As Object
        Dim val As Boolean = defaultval
        Try
            ' CBool accepts "True"/"False" in any case and numbers, where nonzero is True. Nothing
            ' gives False.
            val = CBool(value)
        Catch ex As Exception
            val = defaultval
        End Try
        Return val
    End Function

    ''' <summary>
    ''' Convert a block of text into lines, based on carriage returns
    ''' </summary>
    ''' <param name="Text">The Text to explode</param>
    ''' <returns>Array of lines</returns>
    Public Shared Function ExplodeTextToLines(Text As String) As String()
        If Text.Contains(vbCrLf) Then
            Return Text.Split(New String() {vbCrLf}, StringSplitOptions.None)
        ElseIf Text.Contains(vbCr) Then
            Return Text.Split(vbCr)
        ElseIf Text.Contains(vbLf) Then
            Return Text.Split(vbLf)
        Else
            ' Text with no line break comes back as a one-element array holding the whole text.
            Return Text.Split(vbCr)
        End If
    End Function

#End Region

#Region "Time and Speed"


    ''' <summary>
    ''' Convert seconds into time format: e.g. 3:20.30
    ''' </summary>
    Public Shared Function ConvertSecondsToMinutes(dblSeconds) As String
        Dim lngMinutes As Integer
        Dim strSeconds As String
        Dim lngHours As Integer

        'determine how many minutes occur in the seconds given.
        'convert the fractional minutes into seconds
        'determine the remaining number of seconds

        ' find number of whole minutes in dblSeconds
        lngMinutes = Math.Floor(dblSeconds / 60)
        ' A leading zero is added only when a minutes field will precede the seconds.
        If dblSeconds >= 60 And dblSeconds - (lngMinutes * 60) < 10 Then
            strSeconds = "0" & Math.Round(dblSeconds - (lngMinutes * 60), 2).ToString
        Else
            strSeconds = Math.Round(dblSeconds - (lngMinutes * 60), 2).ToString
        End If

        If strSeconds.Length <= 2 Then
            strSeconds = strSeconds & ".00"
        ElseIf (strSeconds.Length = 4 And dblSeconds >= 10) Or (strSeconds.Length = 3 And dblSeconds < 10) Then
            strSeconds = strSeconds & "0"
        End If

        'because now, the number of seconds will be between 0 and 59.99    
        If dblSeconds < 60 Then
            ConvertSecondsToMinutes = strSeconds
        ElseIf lngMinutes < 60 Then
            ConvertSecondsToMinutes = lngMinutes.ToString & ":" & strSeconds
        Else
            ' E.g. 3725.3 s is 62 minutes, which becomes 1 hour and 2 minutes, with "05.30"
            ' seconds, giving "1:02:05.30".
            lngHours = CInt(Math.Floor(lngMinutes / 60))
            lngMinutes = CInt(Math.Floor(CDec(lngMinutes - lngHours * 60)))
            If lngMinutes < 10 Then
                ConvertSecondsToMinutes = lngHours.ToString & ":0" & lngMinutes & ":" & strSeconds
            Else
                ConvertSecondsToMinutes = lngHours.ToString & ":" & lngMinutes & ":" & strSeconds
            End If
        End If

    End Function

    ''' <summary>
    ''' Convert a whole number of inches into feet: e.g. 4-5.00 or 13-4.25
    ''' </summary>
    ''' <param name="dblTotalInches">Inches to be converted</param>
    ''' <returns>The formatted string</returns>
    Public Shared Function ConvertInchesToFeet(dblTotalInches) As String
        Dim strTemp As String
        Dim dblInches As Double
        Dim lngFeet As Integer

        'given a double value representing total # of inches in dblTotalInches,
        'pad single digit inches with a leading 0.  If two digits, do nothing.
        'pad the resulting 2/3/4 char string with trailing zeros to give the correct format

        lngFeet = Math.Floor(dblTotalInches / 12)
        ' E.g. 160.25 gives 13 feet and 4.25 inches, shown as "13-04.25", and 53 gives "4-05.00".
        ' Inches under 10 always get a leading zero.
        dblInches = Math.Round(dblTotalInches - (lngFeet * 12), 2)

        If dblInches < 10 Then
            strTemp = "0" + dblInches.ToString
        Else
            strTemp = dblInches.ToString
        End If

        If strTemp.Length <= 2 Then
            strTemp = strTemp & ".00"
        ElseIf strTemp.Length = 4 Then
            strTemp = strTemp & "0"
        End If

        'return formatted string   
        ConvertInchesToFeet = lngFeet.ToString & "-" & strTemp

    End Function

#End Region

#Region "Names"

    ''' <summary>
    ''' Parse a full name
    ''' </summary>
    ''' <param name="Full">The full name to parse, either "FIRSTNAME LASTNAME" or "LASTNAME, FIRSTNAME"</param>
    ''' <returns>An array containing [0]=last name [1]=first name</returns>
    Public Function GetFirstLastFromFull(Full As String) As String()
        Dim FirstName As String = "", LastName As String = ""
        ' Text before the comma goes to element 0 and text after it, including any leading space,
        ' goes to element 1.
        If Full.Contains(",") = True Then
            'reversed first name and last name order
            FirstName = Full.Substring(0, Full.IndexOf(","))
            LastName = Full.Substring(Full.IndexOf(",") + 1)
        ElseIf Full.Contains(" ") = True Then
            'space is found so we will assume that this is a first and last name (a single name)
            LastName = Full.Substring(0, Full.LastIndexOf(" "))
            FirstName = Full.Substring(Full.LastIndexOf(" ") + 1)
        Else
            FirstName = Full
        End If
        Return {FirstName, LastName}
    End Function

#End Region

#Region "Text Comparison"

    Public Shared Function CountCharacter(ByVal value As String, ByVal ch As Char) As Integer
        Dim cnt As Integer = 0
        For Each c As Char In value
            If c = ch Then cnt += 1
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' Implementation of Levenshtein algorithm to calculate similarity between two strings
    ''' </summary>
    ''' <param name="s">First word</param>
    ''' <param name="t">Second word</param>
    ''' <returns>Distance between words</returns>
    Public Shared Function Levenshtein(ByVal s As String, ByVal t As String) As Integer

        Dim n As Integer = s.Length
        Dim m As Integer = t.Length
        Dim i As Integer
        Dim j As Integer

        '' Step 1

        If (n = 0) Then
            Return m
        End If

        If (m = 0) Then
            Return n
        End If

        ' VB array bounds are inclusive, so the table is (n+1) by (m+1). E.g. "kitten" and
        ' "sitting" give 3.
        Dim d(n, m) As Integer

        '' Step 2

        For i = 0 To n
            d(i, 0) = i
        Next

        For j = 0 To m
            d(0, j) = j
        Next

        '' Step 3

        For i = 1 To n

            '' Step 4

            Dim si As String = s.Substring(i - 1, 1)

            For j = 1 To m

                '' Step 5

                Dim tj As String = t.Substring(j - 1, 1)

                '' Step 6

                Dim cost As Integer
                If (si = tj) Then
                    cost = 0
                Else
                    cost = 1
                End If

                '' Step 7

                d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + cost)

            Next

        Next

        '' Step 8

        Return d(n, m)

    End Function


    Private Shared ReadOnly RandomGenerator As New System.Random()

    Public Shared Function GetRandom(Min As Integer, Max As Integer) As Integer
        ' Max is exclusive. Min = Max returns Min, and Min > Max throws.
        SyncLock RandomGenerator
            Return RandomGenerator.Next(Min, Max)
        End SyncLock
    End Function

#End Region

#Region "MD5"

    ''' <summary>
    ''' Create an MD5 hash the same way PHP does it, making it compatible across technologies
    ''' </summary>
    ''' <param name="Input">The string to hash</param>
    ''' <returns>The hashed value</returns>
    Public Shared Function MD5PHP(Input As String) As String
        Dim byteHash() As Byte
        Dim byteBuff() As Byte
        Dim objMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        ' UTF-8 bytes and lowercase hex, 32 characters, which matches PHP md5() for the same text.
        byteBuff = System.Text.Encoding.UTF8.GetBytes(Input)
        byteHash = objMD5.ComputeHash(byteBuff)
        Dim ret As New Text.StringBuilder
        Dim i As Integer
        For i = 0 To byteHash.Length - 1
            ret.AppendFormat("{0:x2}", byteHash(i))
        Next
        Return ret.ToString
    End Function

    ''' <summary>
    ''' Create an MD5 hash
    ''' </summary>
    ''' <param name="SourceText">The string to hash</param>
    ''' <returns>The hashed value</returns>
    Public Shared Function MD5(ByVal SourceText As String) As String
        ' Use input string to calculate MD5 hash
        Dim ByteSourceText() As Byte = (New System.Text.UnicodeEncoding).GetBytes(SourceText)
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider()
        Return System.Convert.ToBase64String(md5Provider.ComputeHash(ByteSourceText))
    End Function

#End Region

#Region "Other"

    ''' <summary>
    ''' Get the local IP address
    ''' </summary>
    Public Shared Function GetIPAddress() As String
        Dim strHostName As String
        Dim strIPAddress As String
        strHostName = System.Net.Dns.GetHostName()
        ' This takes the first entry only, which may be an IPv6 address. An empty address list
        ' throws.
        strIPAddress = System.Net.Dns.GetHostEntry(strHostName).AddressList.GetValue(0).ToString()
        Return strIPAddress
    End Function


#End Region

    Public Class Folders

        Private Shared Function IsLocalFile(ByVal strPath As String) As Boolean
            Try
                ' A missing file returns False here and in IsNetworkFile alike, so the two are not
                ' complements.
                If My.Computer.FileSystem.FileExists(strPath) Then
                    ' Get a DirectoryInfo object
                    Dim MyDir As System.IO.DirectoryInfo = My.Computer.FileSystem.GetFileInfo(strPath).Directory

                    'get DriveInfo object from Root directory of DirectoryInfo
                    Dim MyDrive As System.IO.DriveInfo = My.Computer.FileSystem.GetDriveInfo(MyDir.Root.FullName)

                    If Not MyDrive.DriveType = IO.DriveType.Network Then
                        '' Not a Network Drive
                        Return True
                    End If
                End If
            Catch
                ''  Error occured
                Return False
            End Try
            Return False
        End Function

        Private Shared Function IsNetworkFile(ByVal strPath As String) As Boolean
            Try
                If My.Computer.FileSystem.FileExists(strPath) Then
                    ' Get a DirectoryInfo object
                    Dim MyDir As System.IO.DirectoryInfo = My.Computer.FileSystem.GetFileInfo(strPath).Directory

                    'get DriveInfo object from Root directory of DirectoryInfo
                    Dim MyDrive As System.IO.DriveInfo = My.Computer.FileSystem.GetDriveInfo(MyDir.Root.FullName)

                    If MyDrive.DriveType = IO.DriveType.Network Then
                        '' Drive is a Network Drive
                        Return True
                    End If
                End If
            Catch
                ''  Error occured
                Return False
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Check if a folder is writable
        ''' </summary>
        ''' <param name="strPath">The path to check</param>
        ''' <returns>True or false</returns>
        Public Shared Function IsPathWritable(ByVal strPath As String) As Boolean
            IsPathWritable = True
            If Not IO.Directory.Exists(strPath) Then
                IsPathWritable = False
            Else
                Try
                    ' DeleteOnClose removes the probe on Close. Any failure, such as access denied
                    ' or read-only media, counts as not writable.
                    Dim fs As IO.FileStream = New IO.FileStream(strPath + "\" + IO.Path.GetRandomFileName(), IO.FileMode.CreateNew, IO.FileAccess.Write, IO.FileShare.None, 8, IO.FileOptions.DeleteOnClose)
                    fs.Close()
                Catch ex As Exception
                    IsPathWritable = False
                End Try
            End If
            Return IsPathWritable
        End Function

        Public Shared Function RootFolder() As String
            Try
                ' SpecialDirectories throws when a folder is unavailable. Desktop is the fallback,
                ' and Nothing is returned if both fail.
                Return My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Catch
            End Try

            Try
                Return My.Computer.FileSystem.SpecialDirectories.Desktop
            Catch
            End Try

            Return Nothing
        End Function

    End Class

End Class
End Namespace
