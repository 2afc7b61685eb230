''' <summary>
''' Checks the profile database helpers and the athan text files against the database that Fresh
''' prepares before every test, since xUnit builds a new instance of this class for each test.
''' ExecuteQuery is expected to return True when it succeeds. DoQuery is expected to give True or a
''' column's value when rows match, and Nothing, False or DBNull otherwise, as each test pins down.
''' Build_Txts and Reset_SDF are judged by reading back what they wrote, through File and DoQuery.
''' </summary>
Public Class DatabaseTests
    Public Sub New()
        Fresh()
    End Sub

    <Fact>
    Sub A_saved_setting_is_read_back_from_the_profile_database()
        Assert.True(ExecuteQuery("Update General_Settings SET Value='3' Where Name='Athan_Design'"))
        Assert.Equal("3", DoQuery("General_Settings", " Where Name=N'Athan_Design'", "Value", False))
    End Sub

    <Fact>
    Sub DoQuery_tells_rows_from_no_rows()
        Assert.True(DoQuery("Quotes", " Where seen is NULL"))
        Assert.Null(DoQuery("Quotes", " Where ID = -1"))
        ' With no column named, no matching rows give Nothing; with a column named, they give
        ' False instead.
        Assert.Equal(False, DoQuery("settings", " Where Name='Nothing_Here'", "Value"))
        Assert.Equal("Cairo", DoQuery("settings", " Where Name='City_Name'", "Value"))
        ' A query that fails is no rows, and leaves the database closed.
        Assert.Null(DoQuery("No_Such_Table"))
        Assert.Equal(ConnectionState.Closed, con.State)
    End Sub

    <Fact>
    Sub A_quote_in_a_literal_stays_text()
        ' ToSqlite flips in and out of a literal at each quote, so a doubled quote leaves it
        ' inside. The N before the first quote is dropped, but the N in N''Djamena lies inside the
        ' literal and stays, and SQLite then reads each doubled quote as one.
        Assert.True(ExecuteQuery("Update settings SET Value=N'Ma''an N''Djamena' Where Name='City_Name'"))
        Assert.Equal("Ma'an N'Djamena", DoQuery("settings", " Where Name='City_Name'", "Value"))
    End Sub

    <Fact>
    Sub Build_Txts_writes_the_four_files_the_athan_screen_reads()
        _NextPrayer.Text = "العصر"
        Build_Txts()
        Dim txt = Function(name As String) File.ReadAllText(User_Profile_Path & "TXT\" & name)
        ' The MP3 path and the athan volume joined by a comma, with 0.7 being the volume the fresh
        ' database holds.
        Assert.Equal(User_Profile_Path & "MP3\Athan_Makkah.mp3,0.7", txt("Athan_MP3.txt"))
        ' The Makkah athan is not a Fajr one: only the four phrases without Is_Fajr, one a line.
        Dim phrases = txt("Athan_intervals.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Each line is an image path and a number after a comma, and the first two are checked in
        ' order.
        Assert.Equal({User_Profile_Path & "Athan_Phrases\Allahu_Akbar.png,0", User_Profile_Path & "Athan_Phrases\Shahada.png,12"}, phrases.Take(2))
        Assert.Equal(4, phrases.Length)
        Assert.Contains("العصر", txt("Madinah.txt"))
        Assert.EndsWith("Cairo", txt("Madinah.txt"))
        Assert.EndsWith(".jpg", txt("Backgrnd.txt"))
    End Sub

    <Fact>
    Sub A_Fajr_athan_lists_every_phrase()
        ExecuteQuery("Update General_Settings SET Value=N'أذان الفجر' Where Name='Athan_Name'")
        Build_Txts()
        ' Empty lines are not counted, so a trailing line break does not change the count of five.
        Assert.Equal(5, File.ReadAllLines(User_Profile_Path & "TXT\Athan_intervals.txt").Count(Function(l) l <> ""))
    End Sub

    <Fact>
    Sub Fix_brings_the_first_settings_back()
        ExecuteQuery("Update General_Settings SET Value='1' Where Name='First_Install'")
        ExecuteQuery("Update General_Settings SET Value='3' Where Name='Athan_Design'")
        Reset_SDF()
        Assert.Equal("1", DoQuery("General_Settings", " Where Name='Athan_Design'", "Value"))
        Assert.Equal("0", DoQuery("General_Settings", " Where Name='First_Install'", "Value"))
        ' Reset_SDF puts Athan_Design back to 1 and First_Install to 0, and leaves Current_Ver
        ' empty, which DoQuery returns as DBNull rather than Nothing.
        Assert.IsType(Of DBNull)(DoQuery("General_Settings", " Where Name='Current_Ver'", "Value"))
    End Sub
End Class
