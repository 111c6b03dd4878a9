Namespace RaceTab
''' <summary>
''' Traditionally, a meet Session is the time of day that different events and heats are run.
''' These are more organizational units of time that help to group together different events in a meet
''' </summary>
''' <remarks>
''' In the Event table, teach record will have a Session ID. if Null, it will be used for meets that don't use sessions
''' </remarks>
Public Class Session
    Public Id As Integer = 0
    Public Name As String = ""
    Public SortOrder As Integer = 0
    ''' <summary>
    ''' The start time is taken when the object is created.
    ''' </summary>
    Public StartTime As DateTime = Now
End Class


''' <summary>
''' A SplitPoint represents a defined point in a race where a user wants to capture time information, such as the finish tape, 1 mile mark, or the 200M split.
''' It contains information needed to mark the athlete's position in the race at that time.
''' </summary>
Public Class SplitPoint
    Public Id As Integer = 0
    Public Name As String = ""
    Public ShortName As String = ""
    Public Distance As Integer = 0
    Public EventID As Integer = 0
    Public Round As Integer = 1
    Public Heat As Integer = 1
    Public Behavior As SplitBehavior = SplitBehavior.Finish
    Public SourceId As Integer = 0
    Public Status As StatusType = StatusType.Pending
    Public Sort As Integer = 0
    Public MinInterval As Integer = 0
    Public MaxInterval As Integer = 0

    ''' <summary>
    ''' These values must stay in step with the ids in SplitBehaviorTable.
    ''' </summary>
    Public Enum SplitBehavior
        Debug = 0
        Start = 1
        Split = 2
        Finish = 3
        Reaction = 4
    End Enum

    Public Enum StatusType
        Pending = 0
        Active = 1
        Completed = 2
    End Enum

    ''' <summary>
    ''' Builds a new table on every read, with ids stored as Int64.
    ''' </summary>
    Public Shared ReadOnly Property SplitBehaviorTable As DataTable
        Get
            Dim dt As New DataTable
            dt.Columns.Add("id", Type.GetType("System.Int64"))
            dt.Columns.Add("name", Type.GetType("System.String"))

            Dim newRow As DataRow = Nothing

            newRow = dt.NewRow
            newRow("id") = 0 'SplitBehavior.Debug
            newRow("name") = "Debug"
            dt.Rows.Add(newRow)

            newRow = dt.NewRow
            newRow("id") = 1 'SplitBehavior.Start
            newRow("name") = "Start"
            dt.Rows.Add(newRow)

            newRow = dt.NewRow
            newRow("id") = 2 'SplitBehavior.Split
            newRow("name") = "Split"
            dt.Rows.Add(newRow)

            newRow = dt.NewRow
            newRow("id") = 3 'SplitBehavior.Finish
            newRow("name") = "Finish"
            dt.Rows.Add(newRow)

            newRow = dt.NewRow
            newRow("id") = 4 'SplitBehavior.Reaction
            newRow("name") = "Reaction"
            dt.Rows.Add(newRow)

            Return dt
        End Get
    End Property

    ''' <summary>
    ''' True for Finish, Split and Reaction. False for Start and Debug.
    ''' </summary>
    Public ReadOnly Property isFirstRead As Boolean
        Get
            Return Behavior = SplitBehavior.Finish Or Behavior = SplitBehavior.Split Or Behavior = SplitBehavior.Reaction
        End Get
    End Property

    Public ReadOnly Property isEventSpecific As Boolean
        Get
            ' An EventID of -1 means the current event. An EventID of 0 is neither event-specific
            ' nor the current event.
            Return EventID > 0
        End Get
    End Property

    Public ReadOnly Property isCurrentEvent As Boolean
        Get
            Return EventID = -1
        End Get
    End Property

End Class

''' <summary>
''' Represents a read from a split point. Ideally this would be a chip read. Must contain at a minimum the chip #
''' </summary>
Public Class SplitPointRead
    Public Id As Integer = 0
    ''' <summary>
    ''' Nothing for a DateTime is DateTime.MinValue.
    ''' </summary>
    Public Timestamp As DateTime = Nothing
    Public SplitTime As Integer = 0
    Public ChipNo As String = ""
    Public EntryID As Integer = 0
    Public PointID As Integer = 0
    Public SourceID As Integer = 0
    Public LapSplit As Integer = 0
    Public IntervalSplit As Integer = 0
    Public Place As Integer = 0
    Public PlaceMomentum As Integer = 0
    Public Delta As Integer = 0

End Class

''' <summary>
''' A SplitSource contains an adpated ChipRead information on where to recieve data from.
''' </summary>
Public Class SplitSource
    Inherits Object

    Public Id As Integer = 0
    Public Name As String = ""
    Public Type As String = ""
    Public Vendor As String = Vendors.Lynx
    Public IPAddress As String = ""
    Public Port As Integer = 0
    Public FilePath As String = ""
    Public FileFormat As String = ""
    Public Status As SourceStatus = SourceStatus.Passive
    Public ActiveSplitPointId As Integer = 0
    Public ComputerAlias As String = ""
    Public IsReadOnly As Boolean = False
    Public SessionIds As List(Of Integer) = New List(Of Integer)

    Public Enum SourceStatus
        Passive = 0
        Active = 1
    End Enum

    ''' <summary>
    ''' Vendor is a plain string, and the compatibility checks below compare it with these exact
    ''' names.
    ''' </summary>
    Public Class Vendors
        Public Shared ReadOnly Property Ipico As String
            Get
                Return "Ipico"
            End Get
        End Property
        Public Shared ReadOnly Property Trident As String
            Get
                Return "Trident"
            End Get
        End Property
        Public Shared ReadOnly Property ChronoTrack As String
            Get
                Return "ChronoTrack"
            End Get
        End Property
        Public Shared ReadOnly Property MyLaps As String
            Get
                Return "MyLaps"
            End Get
        End Property
        Public Shared ReadOnly Property Lynx As String
            Get
                Return "Lynx"
            End Get
        End Property
        Public Shared ReadOnly Property FlashTiming As String
            Get
                Return "FlashTiming"
            End Get
        End Property
        Public Shared ReadOnly Property EagleEye As String
            Get
                Return "EagleEye"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Lynx, EagleEye and FlashTiming sources are handled as Lynx-compatible.
    ''' </summary>
    Public ReadOnly Property isLynxCompatibleFat As Boolean
        Get
            Return Vendor = Vendors.Lynx Or Vendor = Vendors.EagleEye Or Vendor = Vendors.FlashTiming
        End Get
    End Property

    Public ReadOnly Property isIpicoCompatible As Boolean
        Get
            Return Vendor = Vendors.Ipico Or Vendor = Vendors.Trident
        End Get
    End Property

End Class
End Namespace
