' Defines the enumerations the Meet class uses for scoring style, audience and entry sort order.
' It also seeds the Classifications table with para-athletics class codes, and wraps the "meta"
' table as a name/value store. Meta.GetValue reads a value by name, and when the name is absent it
' inserts the default so later reads find a stored row. SetValue overwrites a value with one
' REPLACE INTO statement. Get_All returns every meta row, or only those whose names begin with a
' given prefix.
Imports System.Data.SqlClient
Imports System.Web.HttpUtility
Imports System.Web
Imports System.Web.Script.Serialization
Imports System.Math
Imports Starksoft.Net.Ftp
Imports RaceTab.modAlchemy
Imports RaceTab.modCustomizations

Namespace RaceTab
Partial Public Class Meet
    ''' <summary>
    ''' No member has an explicit value, so they number from zero: None = 0, StandardCC = 1 and so
    ''' on up to NortheastSnowshoe = 9, which matches the numbers in the inline comments. Removing
    ''' or reordering any member, including the NotCurrentlyUsed placeholders, would shift every
    ''' later value.
    ''' </summary>
    Public Enum EnumScoringStyle
        None
        StandardCC '= 1
        ModifiedCC ' = 2
        InverseCC '= 3
        NotCurrentlyUsed1 ' = 4
        TeamTotalCC '= 5
        TeamAverageCC '=6
        StandardTrack '= 7
        NotCurrentlyUsed2 ' =8
        NortheastSnowshoe '= 9
    End Enum


    ''' <summary>
    ''' Numbering starts at 1 here, so a value of 0 matches no member.
    ''' </summary>
    Public Enum AudienceType
        Scholastic = 1
        Club = 2
        Elite = 3
        Open = 4
    End Enum

    ''' <summary>
    ''' Implicit values run from PlaceTime = 0 to ID = 4, so appending new orders at the end keeps
    ''' existing values stable.
    ''' </summary>
    Enum Entry_SortOrder
        PlaceTime
        Time
        Name
        Lane
        ID
    End Enum

#Region "Properties"

    ''' <summary>
    ''' Each call passes the same column list plus one values string with every value in double
    ''' quotes. Doubled quotes in a VB literal yield a single quote character, so the first row
    ''' reads "T11", "T", "Visual Impairment - Class 11". The type column always repeats the first
    ''' letter of the name.
    ''' </summary>
    Public Sub Utility_CreateParalympicClassifications()
        Classifications.Insert("name, type, description", """T11"", ""T"", ""Visual Impairment - Class 11""")
        Classifications.Insert("name, type, description", """T12"", ""T"", ""Visual Impairment - Class 12""")
        Classifications.Insert("name, type, description", """T13"", ""T"", ""Visual Impairment - Class 13""")

        Classifications.Insert("name, type, description", """T20"", ""T"", ""Intellectual Disability""")

        Classifications.Insert("name, type, description", """T31"", ""T"", ""CP2 (Lower)""")
        Classifications.Insert("name, type, description", """T32"", ""T"", ""CP2 (Upper)""")
        Classifications.Insert("name, type, description", """T33"", ""T"", ""CP3""")
        Classifications.Insert("name, type, description", """T34"", ""T"", ""CP4""")
        Classifications.Insert("name, type, description", """T35"", ""T"", ""CP5""")
        Classifications.Insert("name, type, description", """T36"", ""T"", ""CP6""")
        Classifications.Insert("name, type, description", """T37"", ""T"", ""CP7""")
        Classifications.Insert("name, type, description", """T38"", ""T"", ""CP8""")


        Classifications.Insert("name, type, description", """T42"", ""T"", ""Single above knee amputation""")
        Classifications.Insert("name, type, description", """T43"", ""T"", ""Double below knee amputation""")
        Classifications.Insert("name, type, description", """T44"", ""T"", ""Single below knee amputation or impairment.""")

        Classifications.Insert("name, type, description", """T45"", ""T"", ""Double above elblow or below elbow amputations.""")
        Classifications.Insert("name, type, description", """T46"", ""T"", ""Single above elbow/single below elbow amputation or impairment.""")

        Classifications.Insert("name, type, description", """T51"", ""T"", ""Wheelchair, mild weakness in shoulders, no finger, trunk, or leg function.""")
        Classifications.Insert("name, type, description", """T52"", ""T"", ""Wheelchair, good shoulder, elblow wrist, limited finger. No leg or trunk function.""")
        Classifications.Insert("name, type, description", """T53"", ""T"", ""Wheelchair, normal arms and hands.  No or limited trunk function.  No leg function.""")
        Classifications.Insert("name, type, description", """T54"", ""T"", ""Wheelchair, normal arms and hands, impaired trunk function.  Some leg function.""")


        ' The F rows mirror the T rows by number, but their descriptions differ from 53 upward,
        ' and the series extends to 58.
        Classifications.Insert("name, type, description", """F11"", ""F"", ""Visual Impairment - Class 11""")
        Classifications.Insert("name, type, description", """F12"", ""F"", ""Visual Impairment - Class 12""")
        Classifications.Insert("name, type, description", """F13"", ""F"", ""Visual Impairment - Class 13""")

        Classifications.Insert("name, type, description", """F20"", ""F"", ""Intellectual Disability""")

        'Class F31 not eligible for Track events - throws javelin, but not shotput - fine motor spasticity.
        Classifications.Insert("name, type, description", """F32"", ""F"", ""CP2 (Upper)""")
        ' The F series starts its cerebral palsy classes at F32, as the comment above explains,
        ' while the T series starts at T31.
        Classifications.Insert("name, type, description", """F33"", ""F"", ""CP3""")
        Classifications.Insert("name, type, description", """F34"", ""F"", ""CP4""")
        Classifications.Insert("name, type, description", """F35"", ""F"", ""CP5""")
        Classifications.Insert("name, type, description", """F36"", ""F"", ""CP6""")
        Classifications.Insert("name, type, description", """F37"", ""F"", ""CP7""")
        Classifications.Insert("name, type, description", """F38"", ""F"", ""CP8""")

        Classifications.Insert("name, type, description", """F42"", ""F"", ""Single above knee amputation""")
        Classifications.Insert("name, type, description", """F43"", ""F"", ""Double below knee amputation""")
        Classifications.Insert("name, type, description", """F44"", ""F"", ""Single below knee amputation or impairment.""")

        Classifications.Insert("name, type, description", """F45"", ""F"", ""Double above elblow or below elbow amputations.""")
        Classifications.Insert("name, type, description", """F46"", ""F"", ""Single above elbow/single below elbow amputation or impairment.""")

        Classifications.Insert("name, type, description", """F51"", ""F"", ""Wheelchair, mild weakness in shoulders, no finger, trunk, or leg function.""")
        Classifications.Insert("name, type, description", """F52"", ""F"", ""Wheelchair, good shoulder, elblow wrist, limited finger. No leg or trunk function.""")
        Classifications.Insert("name, type, description", """F53"", ""F"", ""Wheelchair, mild limitation of hand function. No leg or trunk function.""")
        Classifications.Insert("name, type, description", """F54"", ""F"", ""Wheelchair, normal arms and no leg or trunk function.""")

        Classifications.Insert("name, type, description", """F55"", ""F"", ""Wheelchair, normal arms, with ability to rotate the spine - no leg function.""")
        Classifications.Insert("name, type, description", """F56"", ""F"", ""Wheelchair, normal arms, with ability to rotate spine, and can move backwards and forwards - no leg function.""")
        Classifications.Insert("name, type, description", """F57"", ""F"", ""Wheelchair, normal arms, hands, near normal trunk. Increased leg function to F56.""")
        Classifications.Insert("name, type, description", """F58"", ""F"", ""Wheelchair, normal arms, hands, and trunk. More leg function than F57.""")

    End Sub
#End Region


    ''' <summary>
    ''' Binds the base DatabaseTable to the "meta" table. Queries go through the db object inherited
    ''' from that base.
    ''' </summary>
    Class Meta
        Inherits DatabaseTable

        Public Sub New(ByRef db As Database)
            MyBase.New(db, "meta")
        End Sub

        ''' <summary>
        ''' Single quotes in Prop are doubled before it is placed inside the quoted SQL literal. A
        ''' missing row is created with DefaultValue, so the first GetValue("x", "5") stores and
        ''' returns "5". After SetValue("x", "7"), later calls return "7" whatever default is
        ''' passed.
        ''' </summary>
        Public Function GetValue(ByVal Prop As String, Optional ByVal DefaultValue As String = "") As String
            Dim row As DataRow = db.GetRow("SELECT id, value FROM meta WHERE name='" & Prop.Replace("'", "''") & "'")
            If row Is Nothing Then
                db.Execute("INSERT INTO meta (name, value) VALUES (" & db.Escape(Prop, True) & ", " & db.Escape(DefaultValue, True) & ")")
                Return DefaultValue
            Else
                ' A stored NULL also yields DefaultValue, but unlike a missing row it is not
                ' written back. IIf evaluates both branches before choosing, and CStr then
                ' converts the chosen value.
                Return CStr(IIf(row.Item("value") Is DBNull.Value, DefaultValue, row.Item("value")))
            End If

        End Function

        Public Sub SetValue(ByVal Prop As String, ByVal Value As String)
            ' REPLACE INTO lets one statement serve both new and existing names, leaving it to the
            ' table's keys to decide which row is replaced.
            db.Execute("REPLACE INTO meta (name, value) VALUES (" & db.Escape(Prop, True) & ", " & db.Escape(Value, True) & ")")
        End Sub

        ''' <summary>
        ''' The result of db.GetAll is returned as Object, so callers must cast it to whatever type
        ''' GetAll produces.
        ''' </summary>
        Public Function Get_All(Optional ByVal prefix As String = "") As Object
            Dim sql As String = "SELECT * FROM meta"
            ' An empty prefix skips the WHERE clause and returns every row.
            If prefix.Length > 0 Then
                ' Appending % turns the prefix into a starts-with match, so "race" matches
                ' "race_name" and "racetab". Any % or _ already inside the prefix also acts as a
                ' LIKE wildcard.
                sql &= " WHERE name Like " & db.Escape(prefix & "%", Nothing, False)
            End If
            Return db.GetAll(sql)
        End Function


    End Class

End Class
End Namespace
