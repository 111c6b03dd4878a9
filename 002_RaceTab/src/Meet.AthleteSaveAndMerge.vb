' Writes a meet's athlete records to SQLite tables and keeps the rows linked to each athlete in
' step. Athlete_Save builds an UPDATE or an INSERT from an Athlete object, then rebuilds its chip
' rows and classification links. For an athlete that already existed, it also copies the bib
' number onto the athlete's split reads. Athlete_Merge moves entries, chips, photos and relay legs
' from one athlete id to another, fills the target's blank fields from the source, saves the
' target through Athlete_Save and deletes the source row. The other methods add or remove one
' classification link or set wave_id for many athletes at once. Every statement is built as a
' string and run through Database.Execute, with Database.Escape quoting the text values.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports Alchemy.Classes
Imports System.Web.UI.WebControls

Namespace RaceTab
Partial Public Class Meet

#Region " Athlete "

    ''' <summary>
    ''' A positive Id means update that row; zero or less means insert a new row and write the new
    ''' key back into Athlete.Id through LastInsertID. The same object is returned, so callers get
    ''' the Id of a new athlete. The chip, classification and split-read steps after the branch all
    ''' need Athlete.Id to be set by then.
    ''' </summary>
    Public Function Athlete_Save(ByVal Athlete As Athlete) As Athlete
        Dim isNew As Boolean = False
        If Athlete.Id > 0 Then

            ' On this path each string property must be non-null, because Trim and ToUpper are
            ' called on it directly, with no Util.IfNull fallback as on the insert path.
            Dim updateSQL As String = "UPDATE athletes SET"
            updateSQL &= " bib_no=" & Database.Escape(Athlete.BibNo, Nothing, False)
            updateSQL &= ", team_id=" & Athlete.TeamId
            updateSQL &= ", gender=" & Database.Escape(Athlete.Gender.ToUpper, Nothing, False)
            updateSQL &= ", lname=" & Database.Escape(Athlete.LastName.Trim, Nothing, False)
            updateSQL &= ", fname=" & Database.Escape(Athlete.FirstName.Trim, Nothing, False)
            updateSQL &= ", mname=" & Database.Escape(Athlete.MiddleName.Trim, Nothing, False)
            updateSQL &= ", grade=" & Database.Escape(Athlete.Year.Trim, Nothing, False)
            updateSQL &= ", tshirt_size=" & Database.Escape(Athlete.TShirtSize.Trim, Nothing, False)
            updateSQL &= ", tshirt_color=" & Database.Escape(Athlete.TShirtColor.Trim, Nothing, False)
            updateSQL &= ", birthdate=" & Database.Escape(CStr(Athlete.Birthdate), Nothing, False)
            ' Booleans are stored as the integers 1 and 0.
            updateSQL &= ", is_exhibition=" & IIf(Athlete.IsExhibition, 1, 0)
            updateSQL &= ", is_paid=" & IIf(Athlete.Paid, 1, 0)
            updateSQL &= ", paid_note=" & Database.Escape(Athlete.PaidNote.Trim, Nothing, False)
            ' do not update "classes"
            updateSQL &= ", note=" & Database.Escape(Athlete.EntryNote.Trim, Nothing, False)
            updateSQL &= ", telnotor_id=" & Athlete.TelnoTorId
            updateSQL &= ", age=" & Athlete.Age
            updateSQL &= ", city=" & Database.Escape(Athlete.Hometown.Trim, Nothing, False)
            updateSQL &= ", state=" & Database.Escape(Athlete.Homestate.ToUpper.Trim, Nothing, False)
            updateSQL &= ", address=" & Database.Escape(Athlete.Address.Trim, Nothing, False)
            updateSQL &= ", zip=" & Database.Escape(Athlete.ZipCode.Trim, Nothing, False)
            updateSQL &= ", country=" & Database.Escape(Athlete.Country.Trim, Nothing, False)
            updateSQL &= ", phone=" & Database.Escape(Athlete.Phone.Trim, Nothing, False)
            updateSQL &= ", fax=" & Database.Escape(Athlete.Fax.Trim, Nothing, False)
            updateSQL &= ", email=" & Database.Escape(Athlete.EmailAddress.Trim, Nothing, False)
            updateSQL &= ", coach_name=" & Database.Escape(Athlete.CoachName.Trim, Nothing, False)
            updateSQL &= ", group_id=" & Athlete.GroupId
            updateSQL &= ", wave_id=" & Athlete.WaveId
            updateSQL &= ", association_name=" & Database.Escape(Athlete.AssociationName.Trim, Nothing, False)
            updateSQL &= ", association_no=" & Database.Escape(Athlete.AssociationNo.Trim, Nothing, False)
            updateSQL &= ", import_source=" & Database.Escape(Athlete.ImportSource.Trim, Nothing, False)
            updateSQL &= ", import_id=" & Database.Escape(Athlete.ImportID.Trim, Nothing, False)
            ' Both the update and the insert mark the row with is_dirty=1.
            updateSQL &= ", is_dirty=1"
            updateSQL &= " WHERE id=" & Athlete.Id

            Database.Execute(updateSQL, Nothing)
        Else
            isNew = True
            ' The column list and the value list below are matched by position. For example,
            ' telnotor_id is the 15th column and TelnoTorId is the 15th value, so a new column
            ' must be added at the same place in both lists.
            Dim insertSQL As String = "INSERT INTO athletes ("
            insertSQL &= "team_id, gender, lname, fname, mname, birthdate, age, city, state, address, zip, phone, fax, email, telnotor_id, bib_no,"
            insertSQL &= " group_id, wave_id, is_paid, paid_note, tshirt_color, tshirt_size, grade, association_no, association_name,"
            insertSQL &= " country, is_exhibition, coach_name, note,"
            insertSQL &= " import_source, import_id, is_dirty"
            insertSQL &= ") VALUES ("
            insertSQL &= "" & Athlete.TeamId
            ' Each text value goes through Util.IfNull with "" as the fallback before Trim or
            ' ToUpper is called on it.
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Gender, "").ToUpper), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.LastName, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.FirstName, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.MiddleName, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Athlete.Birthdate), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Athlete.Age), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Hometown, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Homestate, "").ToUpper.Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Address, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.ZipCode, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Phone, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Fax, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.EmailAddress, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Athlete.TelnoTorId), Nothing, False)
            insertSQL &= ", " & Database.Escape(Athlete.BibNo, Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Athlete.GroupId), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Athlete.WaveId), Nothing, False)
            insertSQL &= ", " & IIf(Athlete.Paid, 1, 0)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.PaidNote, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.TShirtColor, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.TShirtSize, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(Athlete.Year, Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.AssociationNo, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.AssociationName, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.Country, "").Trim), Nothing, False)
            insertSQL &= ", " & IIf(Athlete.IsExhibition, 1, 0)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.CoachName, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.EntryNote, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.ImportSource, "").Trim), Nothing, False)
            insertSQL &= ", " & Database.Escape(CStr(Util.IfNull(Athlete.ImportID, "").Trim), Nothing, False)
            insertSQL &= ", 1"
            insertSQL &= ")"

            Database.Execute(insertSQL, Nothing)

            ' LastInsertID is read straight after the athlete insert and before any chip or
            ' classification insert. A later insert on the same connection would replace the value
            ' it reports.
            Athlete.Id = LastInsertID
        End If

        ' strip out old chip reads, we'll put them back in shortly
        If Not isNew Then
            ' Chips are detached (athlete_id NULL, bib_no 0) rather than deleted, so the chip rows
            ' stay in the table and the loop below attaches again those still listed. A chip
            ' dropped from the list stays unassigned. A new athlete is skipped because no chip can
            ' point to an id that was just created.
            Database.Execute("UPDATE chips SET athlete_id=NULL, bib_no=0 WHERE athlete_id=" & Athlete.Id, Nothing)
        End If

        ' Add chips
        If Athlete.Chips.Length > 0 Then
            ' Chips is a comma-separated string and its Length is read directly, so it must not be
            ' Nothing. Classifications, by contrast, is checked for Nothing further down.
            Dim chipNos As String() = Athlete.Chips.Split(","c)
            For Each chipNo As String In chipNos
                ' Empty pieces are skipped. For example, "101, E102," stores chips 101 and E102 (an
                ' RFID may hold letters). A chip tied here is out, so not returned: meet files made
                ' before chips.is_returned had its default of 0 would give it NULL.
                If chipNo.Trim.Length > 0 Then
                    ' The stored bib_no is the athlete's current bib. INSERT OR REPLACE makes
                    ' SQLite drop any existing row that conflicts with a uniqueness constraint on
                    ' chips and insert this one in its place.
                    Database.Execute("INSERT OR REPLACE INTO chips (athlete_id, bib_no, chip_rfid, is_returned) VALUES (" & Athlete.Id & ", " & Database.Escape(Athlete.BibNo, Nothing, False) & ", " & Database.Escape(chipNo.Trim, True) & ", 0)", Nothing)
                End If
            Next
        End If

        ' update group membership (only if necessary, to speed things up)
        If Not isNew Then
            ' All classification links of an existing athlete are removed and then built again
            ' from Classifications, so the list on the object becomes the full set of links.
            Database.Execute("DELETE FROM athlete_to_classification WHERE athlete_id=" & Athlete.Id, Nothing)
        End If
        If Athlete.Classifications IsNot Nothing AndAlso Athlete.Classifications.Length > 0 Then
            ' Unlike the chip loop, this loop does not skip empty pieces, so the list must hold
            ' only ids. For example, "3,5" adds two links.
            Dim classificationIDs As String() = Athlete.Classifications.Split(","c)
            For Each classificationID As String In classificationIDs
                Database.Execute("INSERT INTO athlete_to_classification (athlete_id, classification_id) VALUES (" & Athlete.Id & ", " & _
                                 Database.Escape(classificationID.Trim, Nothing, False) & ")", Nothing)
            Next
        End If

        ' Fix entries (if there are any). Associate them to the athlete bib #
        If Not isNew Then
            ' Split reads keep their own copy of bib_no. After a bib change, every split read of
            ' every entry of this athlete is given the new number. A new athlete has no entries
            ' yet, so it is skipped.
            Database.Execute("UPDATE split_reads SET bib_no=" & Database.Escape(Athlete.BibNo, Nothing, False) & " WHERE entry_id IN (SELECT id FROM entries WHERE athlete_id=" & Athlete.Id & ")", Nothing)
        End If

        Return Athlete
    End Function

    ''' <summary>
    ''' Any failure of the insert is swallowed, for example a constraint violation on a pair that
    ''' already exists, so the caller gets no signal.
    ''' </summary>
    Public Sub Athlete_AddToClassification(ByVal AthleteId As Integer, ByVal ClassificationID As Integer)
        Try
            Database.Execute("INSERT INTO athlete_to_classification (athlete_id, classification_id) VALUES (" & AthleteId & ", " & _
                             ClassificationID & ")", Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Removing a link that does not exist deletes nothing, and any error is swallowed as in
    ''' Athlete_AddToClassification.
    ''' </summary>
    Public Sub Athlete_RemoveFromClassification(ByVal AthleteId As Integer, ByVal ClassificationID As Integer)
        Try
            Database.Execute("DELETE FROM athlete_to_classification WHERE athlete_id=" & AthleteId _
                             & " AND classification_id=" & ClassificationID, Nothing)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The references are moved before either athlete is loaded, so Athlete_Get reads both after
    ''' the move. The filled target is then saved through Athlete_Save. Its Id is positive, so that
    ''' call takes the update path, rebuilds the target's chips and classifications from the loaded
    ''' object and gives its split reads the target's bib. Only after that is the source row
    ''' deleted.
    ''' </summary>
    Public Sub Athlete_Merge(ByVal FromID As Integer, ByVal ToID As Integer)
        ' update all entries and relays to point to the new athlete
        Database.Execute("UPDATE entries SET athlete_id=" & ToID & " WHERE athlete_id=" & FromID, Nothing)
        Database.Execute("UPDATE chips SET athlete_id=" & ToID & " WHERE athlete_id=" & FromID, Nothing)
        Database.Execute("UPDATE photos SET athlete_id=" & ToID & " WHERE athlete_id=" & FromID, Nothing)
        Database.Execute("UPDATE relay_legs SET athlete_id=" & ToID & " WHERE athlete_id=" & FromID, Nothing)

        ' load both athletes
        Dim fromAthlete As Athlete = Athlete_Get(FromID)
        ' Rows linked to the source through athlete_to_classification are not moved by the
        ' statements above.
        Dim toAthlete As Athlete = Athlete_Get(ToID)

        ' Fill the target athlete with as much data as possible from the source athlete
        If toAthlete.Address.Length = 0 And fromAthlete.Address.Length > 0 Then
            toAthlete.Address = fromAthlete.Address
        End If
        If toAthlete.Age = 0 And fromAthlete.Age > 0 Then
            toAthlete.Age = fromAthlete.Age
        End If
        If toAthlete.AssociationName.Length = 0 And fromAthlete.AssociationName.Length > 0 Then
            toAthlete.AssociationName = fromAthlete.AssociationName
        End If
        If toAthlete.AssociationNo.Length = 0 And fromAthlete.AssociationNo.Length > 0 Then
            toAthlete.AssociationNo = fromAthlete.AssociationNo
        End If
        If toAthlete.BibNo = 0 And fromAthlete.BibNo > 0 Then
            toAthlete.BibNo = fromAthlete.BibNo
        End If
        ' A VB date literal holding only a time has the date part 1/1/0001. It therefore equals
        ' the default Date value, which marks a birthdate that was never set.
        If toAthlete.Birthdate = #12:00:00 AM# And fromAthlete.Birthdate <> #12:00:00 AM# Then
            toAthlete.Birthdate = fromAthlete.Birthdate
        End If
        If toAthlete.EmailAddress.Length = 0 And fromAthlete.EmailAddress.Length > 0 Then
            toAthlete.EmailAddress = fromAthlete.EmailAddress
        End If
        If toAthlete.Fax.Length = 0 And fromAthlete.Fax.Length > 0 Then
            toAthlete.Fax = fromAthlete.Fax
        End If
        If toAthlete.GroupId = 0 And fromAthlete.GroupId > 0 Then
            toAthlete.GroupId = fromAthlete.GroupId
        End If
        If toAthlete.Homestate.Length = 0 And fromAthlete.Homestate.Length > 0 Then
            toAthlete.Homestate = fromAthlete.Homestate
        End If
        If toAthlete.Hometown.Length = 0 And fromAthlete.Hometown.Length > 0 Then
            toAthlete.Hometown = fromAthlete.Hometown
        End If
        If toAthlete.Country.Length = 0 And fromAthlete.Country.Length > 0 Then
            toAthlete.Country = fromAthlete.Country
        End If
        If toAthlete.CoachName.Length = 0 And fromAthlete.CoachName.Length > 0 Then
            toAthlete.CoachName = fromAthlete.CoachName
        End If
        If toAthlete.MiddleName.Length = 0 And fromAthlete.MiddleName.Length > 0 Then
            toAthlete.MiddleName = fromAthlete.MiddleName
        End If
        If toAthlete.TelnoTorId = 0 And fromAthlete.TelnoTorId > 0 Then
            toAthlete.TelnoTorId = fromAthlete.TelnoTorId
        End If
        If toAthlete.Phone.Length = 0 And fromAthlete.Phone.Length > 0 Then
            toAthlete.Phone = fromAthlete.Phone
        End If
        If toAthlete.TShirtColor.Length = 0 And fromAthlete.TShirtColor.Length > 0 Then
            toAthlete.TShirtColor = fromAthlete.TShirtColor
        End If
        If toAthlete.TShirtSize.Length = 0 And fromAthlete.TShirtSize.Length > 0 Then
            toAthlete.TShirtSize = fromAthlete.TShirtSize
        End If
        ' This is the last field filled from the source. The save and delete that follow rely on
        ' every copy above being done.
        If toAthlete.WaveId = 0 And fromAthlete.WaveId > 0 Then
            toAthlete.WaveId = fromAthlete.WaveId
        End If

        ' save the athlete
        Athlete_Save(toAthlete)

        ' delete the old athlete
        Database.Execute("DELETE FROM athletes WHERE id=" & FromID, Nothing)
    End Sub

    Public Sub Athlete_SetWaveByGroup(ByVal WaveID As Integer, ByVal GroupID As Integer)
        ' Every athlete whose group_id matches gets the wave. A group with no athletes changes
        ' nothing.
        Database.Execute("UPDATE athletes SET wave_id=" & WaveID & " WHERE group_id = " & GroupID, Nothing)
    End Sub

    Public Sub Athlete_SetWaveByAthleteID(ByVal WaveID As Integer, ByVal AthleteIDs As Hashtable)
        ' The list is built from the hashtable's values and its keys are ignored. For example,
        ' values 4 and 9 give "4,9" and the clause WHERE id IN (4,9). An empty hashtable gives an
        ' empty IN list, which matches no rows in SQLite.
        Dim piped As String = ""
        ' Each value is converted to Integer by the typed loop variable, so a value that cannot be
        ' converted throws before any update runs.
        For Each AthleteID As Integer In AthleteIDs.Values
            If piped.Length > 0 Then piped &= ","
            piped &= AthleteID
        Next
        Database.Execute("UPDATE athletes SET wave_id=" & WaveID & " WHERE id IN  (" & piped & ")", Nothing)
    End Sub

#End Region

End Class
End Namespace
