' Base class for text reports about a meet, such as results, lists and score sheets, rendered as
' columned text, AP style, CSV or JSON. Derived reports override Print to build their text from
' the padding, line-break and tab helpers, which pad and truncate to LineLength unless given a
' width. Heading builds the columned page header from the Meet and from stored display-name
' settings. Long-running reports signal progress to listeners through the protected-style On*
' raisers.
Option Explicit On

Namespace RaceTab
Public MustInherit Class TextDocument

    ''' <summary>
    ''' Default width in characters that Pad and its Center, Right and Left wrappers use when given
    ''' a width of zero.
    ''' </summary>
    Public LineLength As Integer = 65
    Public Meet As Meet
    Private Settings As New RaceTabSettings
    Public Enum TextDocument_Format
        None = 0
        Columned = 1
        ApStyle = 2
        Csv = 3
        Json = 4
    End Enum
    Public Enum TextDocument_Alignment
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum TypeOfReport
        Generic = 0
        Results = 1
        PerformanceList = 2
        TeamList = 3
        AthleteList = 4
        EventList = 5
        ScoreSheet = 6
        ChipList = 8
    End Enum
    ''' <summary>
    ''' Report kind passed in by either constructor.
    ''' </summary>
    Public Type As TypeOfReport = TypeOfReport.Generic
    Public CsvDelimter As String = vbTab
    Public ReportName As String = ""
    Public PrintRegistration As Boolean = True
    Public PrintPageHeader As Boolean = True
    Public PrintFooter As Boolean = True

    Public PrintFormat As TextDocument_Format = TextDocument_Format.Columned
    ''' <summary>
    ''' Only the Columned format gets a heading, and every other format returns an empty string.
    ''' Meet must be set first, so a document built with New(type) alone fails here.
    ''' </summary>
    Public ReadOnly Property Heading() As String
Get
    Dim _Heading As String = ""
    If PrintFormat = TextDocument_Format.Columned Then
        If PrintRegistration Then
            Dim s As String = "RaceTab by TelnoTor/ElreLia"
            _Heading &= s & " "
            ' Right-aligns "Display Name, Organization" into the space left after the label and
            ' one separating space, so the line totals LineLength. With 65 and a 27-character
            ' label, that is 37 characters.
            _Heading &= Right(Settings.GetSetting("Display Name", "") & ", " & Settings.GetSetting("Organization", ""), LineLength - s.Length - 1)
            _Heading &= LineBreak(2)
        End If
        _Heading &= Center(Meet.MeetName & " - " & Meet.StartDate) & LineBreak(1)
        _Heading &= Center(Meet.Venue & ", " & Meet.City & ", " & Meet.State)
        _Heading &= LineBreak(2)
    End If
    Return _Heading
End Get
End Property

''' <summary>
''' True only for Columned and ApStyle, and false for CSV, JSON and None.
''' </summary>
Public ReadOnly Property isHumanReadable() As Boolean
    Get
        Dim b As Boolean
        Select Case PrintFormat
            Case TextDocument_Format.Columned, TextDocument_Format.ApStyle
                b = True
            Case Else
                b = False
        End Select
        Return b
    End Get
End Property

    Public MarginTop As Double = 0
    Public MarginLeft As Double = 0
    Public IsLandscape As Boolean = False

    Public Sub New(type As TypeOfReport)
        Me.Type = type
    End Sub

    Public Sub New(Meet As Meet, type As TypeOfReport)
        Me.Meet = Meet
        Me.Type = type
    End Sub

    ''' <summary>
    ''' Text longer than Length is truncated, and Nothing becomes an empty string. Only the first
    ''' character of PadChar is used.
    ''' </summary>
    Public Function Pad(Word As String, Optional Length As Integer = 0, Optional Align As TextDocument_Alignment = TextDocument_Alignment.Left, Optional PadChar As String = " ") As String
        If Word Is Nothing Then Word = ""
        If Length = 0 Then Length = LineLength
        If Word.Length > Length Then Word = Word.Substring(0, Length)
        Dim xWord As String
        Select Case Align
            Case TextDocument_Alignment.Center
                ' Any odd leftover space goes on the right. For "abc" at width 10, floor(7/2)=3
                ' gives "   abc" (6 characters), which is then right-padded to "   abc    ".
                xWord = Word.PadLeft(CType(Math.Floor((Length - Word.Length) / 2) + Word.Length, Integer), CType(PadChar, Char)).PadRight(Length, CType(PadChar, Char))
            Case TextDocument_Alignment.Right
                xWord = Word.PadLeft(Length, CType(PadChar, Char))
            Case Else
                xWord = Word.PadRight(Length, CType(PadChar, Char))
        End Select
        Return xWord
    End Function
    Public Function Center(Word As String, Optional Length As Integer = 0, Optional PadChar As String = " ") As String
        Return Pad(Word, Length, TextDocument_Alignment.Center, PadChar)
    End Function
    Public Function Right(Word As String, Optional Length As Integer = 0, Optional PadChar As String = " ") As String
        Return Pad(Word, Length, TextDocument_Alignment.Right, PadChar)
    End Function
    Public Function Left(Word As String, Optional Length As Integer = 0, Optional PadChar As String = " ") As String
        Return Pad(Word, Length, TextDocument_Alignment.Left, PadChar)
    End Function

    Public Function LineBreak(Optional n As Integer = 1)
        Dim xBreak As String = ""
        For x As Integer = 0 To n - 1
            xBreak &= vbNewLine
        Next
        Return xBreak
    End Function

    Public Function Tab(Optional n As Integer = 1)
        Dim xTab As String = ""
        For x As Integer = 0 To n - 1
            xTab &= vbTab
        Next
        Return xTab
    End Function

    Public Function Repeat(Character As Char, Optional n As Integer = 1)
        Return "".PadRight(n, Character)
    End Function

    Public Function MaxLength(str As String, Length As Integer)
        ' Cuts str to at most Length characters and returns it unchanged when it is already
        ' shorter or empty.
        If str.Length > 0 AndAlso str.Length > Length Then
            Return str.Substring(0, Length)
        Else
            Return str
        End If
    End Function

    Public Overridable Sub LoadSettings(Content As String)
    End Sub

    ''' <summary>
    ''' Derived reports override this to return the finished document text. The base version returns
    ''' only a placeholder.
    ''' </summary>
    Public Overridable Function Print() As String
        Return "must override"
    End Function
    Public Event ProgressStarted(n As Integer, text As String)
    Public Event ProgressUpdated(n As Integer, text As String)
    Public Event ProgressCompleted(text As String)

    ''' <summary>
    ''' Visual Basic events can only be raised by their declaring class, so derived reports call
    ''' these helpers to notify listeners of progress.
    ''' </summary>
    Sub OnProgressStarted(n As Integer, text As String)
        RaiseEvent ProgressStarted(n, text)
    End Sub

    Sub OnProgressUpdated(n As Integer, text As String)
        RaiseEvent ProgressUpdated(n, text)
    End Sub

    Sub OnProgressCompleted(text As String)
        RaiseEvent ProgressCompleted(text)
    End Sub

End Class
End Namespace
