Imports System.Data.SQLite

<Collection("Data")>
Public Class DatabaseTests

    ' Startup.OpenRtabFile takes a meet file by this test and anything else to the 2.0 import.
    <Fact>
    Sub IsDatabaseFileTellsAMeetFileFromText()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Meet"))
        Dim text As String = f.Settings.BaseFolder & "\old.rtab"
        File.WriteAllText(text, "<?xml version=""1.0""?><rtab version=""2""/>")

        Assert.True(Database.IsDatabaseFile(f.MeetFile("Meet")))
        Assert.False(Database.IsDatabaseFile(text))
    End Sub

    ' Opening an older meet file brings it up to Database.txt: missing columns and tables are added, rows kept.
    <Fact>
    Sub SchemaUpdateAddsMissingColumnsAndTables()
        Dim f As New DataFolder
        Dim file As String = f.MeetFile("Old")
        Using cn As New SQLiteConnection("Data Source=" & file.Replace("\", Path.DirectorySeparatorChar))
            cn.Open()
            Call New SQLiteCommand("CREATE TABLE athletes (id INTEGER PRIMARY KEY, fname TEXT); INSERT INTO athletes (fname) VALUES ('Ann')", cn).ExecuteNonQuery()
        End Using

        Dim db As New Database(file)
        Assert.True(db.Tables("athletes").ColumnExists("bib_no"))
        Assert.True(db.TableExists("teams"))
        Assert.Equal("Ann", db.GetOne("SELECT fname FROM athletes"))
    End Sub

    ' A column left over from an older schema is dropped by copying the table; if the copy fails, the old table and its rows stay.
    <Fact>
    Sub SchemaUpdateKeepsTheTableWhenTheCopyFails()
        Dim f As New DataFolder
        Dim file As String = f.MeetFile("Old")
        Using cn As New SQLiteConnection("Data Source=" & file.Replace("\", Path.DirectorySeparatorChar))
            cn.Open()
            Call New SQLiteCommand("CREATE TABLE athletes (id INTEGER, fname TEXT, old_col TEXT); INSERT INTO athletes (id, fname) VALUES (1, 'Ann'), (1, 'Bob')", cn).ExecuteNonQuery()
        End Using

        Dim db As New Database(file)
        Assert.Equal("athletes", db.Tables("athletes").TableName)
        Assert.Equal("2", db.GetOne("SELECT COUNT(*) FROM athletes"))
    End Sub

    ' A Not NULL text column with no default in Database.txt gets the default the schema update picks for it, "".
    <Fact>
    Sub NotNullTextColumnIsAddedWithAnEmptyDefault()
        Dim f As New DataFolder
        Dim db As New Database(f.MeetFile("Meet"))
        db.Execute("INSERT INTO athletes (fname) VALUES ('Ann')")
        FormHelpers.CallPrivate(db, "AddColumn", db.Tables("athletes"), New DatabaseColumn("nickname", "TEXT") With {.AllowNull = False, .DefaultValue = ""})
        Assert.Equal("1", db.GetOne("SELECT COUNT(*) FROM athletes WHERE nickname = ''"))
    End Sub

    ' A zero read back is the number 0, not a missing value: a count of none and a row's zero field, as the meet statistics and the API server show them.
    <Fact>
    Sub ZeroIsReadAsZeroNotAsNull()
        Dim f As New DataFolder
        Dim db As New Database(f.MeetFile("Zero"))
        Assert.Equal("0", db.GetOne("SELECT COUNT(*) FROM athletes", Nothing, Nothing))
        db.Execute("INSERT INTO athletes (fname, age) VALUES ('Ann', 0)")
        Assert.Contains("""age"":0,", db.DataRowToJson(db.GetRow("SELECT * FROM athletes")))
    End Sub

    ' Lists feed combo boxes whose SelectedValue is an Integer id (matched with Equals).
    <Fact>
    Sub GetAllGivesIdsAsInteger()
        Dim f As New DataFolder
        Dim m As New Meet(f.MeetFile("Ids"))
        m.League_New("North")
        Assert.IsType(Of Integer)(m.Leagues.GetAll().Rows(0)("id"))
    End Sub

    ' A column read as a list keeps its rows when some are NULL: a NULL text is "" and a NULL number 0 (casting the
    ' NULL to String threw).
    <Fact>
    Sub ColumnWithNullsIsReadAsAList()
        Dim f As New DataFolder
        Dim db As New Database(f.MeetFile("Nulls"))
        db.Execute("INSERT INTO athletes (fname, lname, age) VALUES ('Ann', 'Lee', 15), ('Bob', NULL, NULL)")
        Assert.Equal({"Lee", ""}, db.GetCol("SELECT lname FROM athletes ORDER BY id"))
        Assert.Equal({15, 0}, db.GetColIntegers("SELECT age FROM athletes ORDER BY id"))
    End Sub

End Class
