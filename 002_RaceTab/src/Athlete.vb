' Athlete holds one race entrant's registration details as public fields and properties, and
' ToJSON turns the whole object into a JSON string. The FirstName and LastName setters reset
' TelnoTorId to 0 when a name is changed by enough, as measured by Util.Levenshtein; MiddleName
' never affects it.
Namespace RaceTab
Public Class Athlete
    Public Function ToJSON() As String
        ' JavaScriptSerializer writes public fields and readable properties, so DisplayName also
        ' appears in the output.
        Dim js As New System.Web.Script.Serialization.JavaScriptSerializer
        Return js.Serialize(Me)
    End Function

    Public Id As Integer = 0
    ''' <summary>
    ''' The integer 0 is converted to the string "0", so a new athlete's bib starts as "0" rather
    ''' than empty.
    ''' </summary>
    Public BibNo As String = 0
    Public Property FirstName As String
        Get
            Return _FirstName
        End Get
        Set(value As String)
            ' An empty previous name skips the check, so the first assignment never clears
            ' TelnoTorId.
            If _FirstName.Length > 0 And _FirstName <> value Then
                ' TelnoTorId is cleared when Util.Levenshtein divided by the old name's length
                ' exceeds 0.3. A result of 1 against "Jon" gives 0.33 and clears it, but against a
                ' nine-letter name gives 0.11 and keeps it.
                If (Util.Levenshtein(_FirstName, value) / _FirstName.Length > 0.3) Then TelnoTorId = 0
            End If
            _FirstName = value
        End Set
    End Property
    Public Property LastName As String
        Get
            Return _LastName
        End Get
        Set(value As String)
            ' This uses the same 30% edit-distance rule as FirstName, measured against the old
            ' last name's length.
            If _LastName.Length > 0 And _LastName <> value Then
                If (Util.Levenshtein(_LastName, value) / _LastName.Length > 0.3) Then TelnoTorId = 0
            End If
            _LastName = value
        End Set
    End Property
    Public Property MiddleName As String
        Get
            Return _MiddleName
        End Get
        Set(value As String)
            ' No distance check is made here, so middle-name edits leave TelnoTorId unchanged.
            _MiddleName = value
        End Set
    End Property
    Public Gender As String = "M"
    Public Year As String = ""
    Public TeamId As Integer = 0
    Public TeamName As String = ""
    Public CoachName As String = ""
    Public GroupId As Integer = 0
    Public WaveId As Integer = 0
    Public Chips As String = ""
    ''' <summary>
    ''' Nothing gives Date.MinValue here, not a null date.
    ''' </summary>
    Public Birthdate As Date = Nothing
    Public Age As Integer = 0
    Public EmailAddress As String = ""
    Public Address As String = ""
    Public Hometown As String = ""
    Public Homestate As String = ""
    Public Country As String = ""
    Public ReadOnly Property DisplayName As String
        Get
            ' An empty first or last name still leaves the joining space in the result.
            Return FirstName & " " & LastName
        End Get
    End Property
    Public ZipCode As String = ""
    Public Phone As String = ""
    Public Fax As String = ""
    Public TShirtSize As String = ""
    Public TShirtColor As String = ""

    Public Paid As Boolean = True
    Public PaidNote As String = ""
    Public EntryNote As String = ""

    Public TelnoTorId As Integer = 0

    Public ImportSource As String = ""
    Public ImportID As String = ""
    Public AssociationNo As String = ""
    Public AssociationName As String = ""
    Public Classifications As String = ""
    Public IsExhibition As Boolean = False
    ''' <summary>
    ''' These start as "", so the setters' .Length checks work before any name has been assigned.
    ''' </summary>
    Private _FirstName As String = ""
    Private _MiddleName As String = ""
    Private _LastName As String = ""

End Class
End Namespace
