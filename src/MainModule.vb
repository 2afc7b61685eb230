' Keeps a per-user copy of a SQL Server CE database and media files under Documents, reads
' settings through that database, and works out the prayer times on either side of the current
' moment. SDF seeds the profile folder from the startup folder and creates the shared connection
' `con`, so it must run before any query; DoQuery and ExecuteQuery both use that connection.
' DoQuery leaves its result table in the shared `DS` field, which Build_Txts reads straight after
' each call. Next_Prayer combines stored settings with PrayTime results to fill the module-level
' times and label texts, and Shw_Embd_Form hosts one child form at a time inside Main_Form's
' panel.
Imports System.Net
Imports System.IO
Imports System.Data.SqlServerCe
Module MainModule
    ''' <summary>
    ''' Win32 working-set API; passing -1 for both sizes, as FlushMemory does, asks Windows to trim
    ''' the process working set.
    ''' </summary>
    Public Declare Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, _
                                             ByVal minimumWorkingSetSize As Integer, _
                                             ByVal maximumWorkingSetSize As Integer) As Integer

    ''' <summary>
    ''' Ends with a backslash, so most callers append names directly; Reset_SDF strips this last
    ''' character before deleting the folder.
    ''' </summary>
    Public User_Profile_Path = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Salaty.1st\"

    ''' <summary>
    ''' Holds the last command built by ExecuteQuery.
    ''' </summary>
    Public MyCommand As SqlCeCommand
    ''' <summary>
    ''' myDA and DS are replaced on every DoQuery call, so DS only ever holds the latest query's
    ''' table and must be read before the next query.
    ''' </summary>
    Public myDA As SqlCeDataAdapter
    Public DS As DataSet
    ''' <summary>
    ''' Created by SDF. DoQuery opens and closes it for each query, while ExecuteQuery opens it and
    ''' leaves it open.
    ''' </summary>
    Public con As SqlCeConnection
    Public Start_Timer_Notifier As Boolean = True
    Public Form_Embd As Form = Nothing

    ''' <summary>
    ''' Declared without types, so these are late-bound Objects; Next_Prayer sets Nxt_i and Prv_i to
    ''' indices into timeNames, and Shw_Embd_Form keeps the hosted form in Prv_Embd_Form.
    ''' </summary>
    Public Prv_Embd_Form, Nxt_i, Prv_i
    ''' <summary>
    ''' Build_Txts copies _NextPrayer.Text into the announcement text, so it shows whatever last set
    ''' this label.
    ''' </summary>
    Public _PrvPrayer As Label = New Label
    Public _NextPrayer As Label = New Label
    ''' <summary>
    ''' Set by Next_Prayer to the pair of prayer times that surround the current moment.
    ''' </summary>
    Public Prv_Salat_Time As Date = Nothing, Nxt_Salat_Time As Date = Nothing
    ''' <summary>
    ''' Indexed by position in PrayTime's result array, with Next_Prayer using i and i-1, so the
    ''' order must match getDatePrayerTimes.
    ''' </summary>
    Public timeNames() As String = {"الفجر", "الشروق", "الظهر", "العصر", "المغرب", "المغرب", "العشاء"}

    ''' <summary>
    ''' A missing row makes DoQuery return False, which CDbl turns into 0.
    ''' </summary>
    Public Function Get_Method() As Double

        Dim ress = DoQuery("settings", " Where Name='Method'", "Value")

        Get_Method = CDbl(ress)

    End Function

    ''' <summary>
    ''' Same lookup as Get_Method, for the AsrMethod row.
    ''' </summary>
    Public Function Get_AsrMethod() As Double

        Dim ress = DoQuery("settings", " Where Name='AsrMethod'", "Value")

        Get_AsrMethod = CDbl(ress)

    End Function

    ''' <summary>
    ''' Fetches a URL synchronously and returns the whole body as a string; errors are not caught
    ''' here and reach the caller.
    ''' </summary>
    Public Function readWEBJSON(ByVal File_Name As String)

        Dim request As WebRequest = WebRequest.Create(File_Name)

        Using response As WebResponse = request.GetResponse()

            Using reader As StreamReader = New StreamReader(response.GetResponseStream())

                readWEBJSON = reader.ReadToEnd()
            End Using
        End Using

    End Function

    ''' <summary>
    ''' Reads a file named by its base name from the profile's JSON folder, or from File_Name as a
    ''' full path when Complete_Url is set. For example, readJSON() reads User_Profile_Path &amp;
    ''' "\JSON\Quotes.json". Any failure returns Nothing.
    ''' </summary>
    Public Function readJSON(Optional ByVal File_Name As String = "Quotes", Optional ByVal Complete_Url As Boolean = False)

        Try

            Dim Folder_Url As String = User_Profile_Path & "\JSON\" & File_Name & ".json"

            If Complete_Url Then

                Folder_Url = File_Name

            End If

            ' Returning inside Using still disposes the reader.
            Using reader As StreamReader = New StreamReader(Folder_Url)

                Return reader.ReadToEnd()

            End Using

        Catch ex As Exception

        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Copies the database, the swf file and the asset folders from the startup folder when they
    ''' are missing, or always when ForceUpdate is set, and then rebuilds `con`. The first exception
    ''' shows a message and skips all later steps.
    ''' </summary>
    Public Sub SDF(Optional ByVal ForceUpdate As Boolean = False)
        Try
            ' Late-bound Windows Script Host COM object, used here only to check for and create
            ' folders.
            Dim FSO = CreateObject("Scripting.FileSystemObject")
            If Not FSO.FolderExists(User_Profile_Path) Then
                FSO.CreateFolder(User_Profile_Path)
            End If
            ' With ForceUpdate this overwrites the user's database, which discards any settings
            ' saved in it.
            If Not IO.File.Exists(User_Profile_Path & "salaty.sdf") Or ForceUpdate Then
                IO.File.Copy(Application.StartupPath & "\salaty.sdf", User_Profile_Path & "salaty.sdf", True)
            End If
            ' The connection is only constructed here; it is opened later by DoQuery or
            ' ExecuteQuery.
            con = New SqlCeConnection("Data Source='" & User_Profile_Path & "salaty.sdf'")
            If Not IO.File.Exists(User_Profile_Path & "Prayer_Now.swf") Or ForceUpdate Then
                IO.File.Copy(Application.StartupPath & "\Prayer_Now.swf", User_Profile_Path & "Prayer_Now.swf", True)
            End If
            If Not IO.Directory.Exists(User_Profile_Path & "\Athan_Phrases") Or ForceUpdate Then
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\Athan_Phrases", User_Profile_Path & "\Athan_Phrases", True)
            End If
            If Not IO.Directory.Exists(User_Profile_Path & "\Bckgnds") Or ForceUpdate Then
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\Bckgnds", User_Profile_Path & "\Bckgnds", True)
            End If
            If Not IO.Directory.Exists(User_Profile_Path & "\TXT") Or ForceUpdate Then
                My.Computer.FileSystem.CopyDirectory(Application.StartupPath & "\TXT", User_Profile_Path & "\TXT", True)
            End If
            ' MP3 files are copied one at a time so that a destination file locked by another
            ' handle can be skipped instead of failing the whole copy.
            If Not IO.Directory.Exists(User_Profile_Path & "\MP3") Or ForceUpdate Then
                Dim di As New IO.DirectoryInfo(Application.StartupPath & "\MP3")
                If Not FSO.FolderExists(User_Profile_Path & "\MP3") Then
                    FSO.CreateFolder(User_Profile_Path & "\MP3")
                End If
                Dim diar1 As IO.FileInfo() = di.GetFiles()
                Dim dra As IO.FileInfo
                For Each dra In diar1
                    ' Only files that already exist at the destination are checked for a lock; new
                    ' files are copied straight away.
                    If IO.File.Exists(User_Profile_Path & "MP3\" & dra.Name) Then
                        If FileInUse(User_Profile_Path & "MP3\" & dra.Name) Then
                            Continue For
                        End If
                    End If
                    IO.File.Copy(Application.StartupPath & "\MP3\" & dra.Name, User_Profile_Path & "MP3\" & dra.Name, True)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Tries an exclusive read-write open, and any failure (a lock or a permission error) counts as
    ''' in use. A missing file returns False.
    ''' </summary>
    Public Function FileInUse(ByVal sFile As String) As Boolean
        FileInUse = False
        If System.IO.File.Exists(sFile) = True Then
            Try
                Using fs As New IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                    FileInUse = False
                End Using
            Catch
                FileInUse = True
            End Try
        End If
    End Function
    ''' <summary>
    ''' Deletes the whole profile folder, reseeds it with SDF(True), then resets the install flags
    ''' so the stored state matches a fresh install.
    ''' </summary>
    Public Sub Reset_SDF()
        Try
            Dim FSO = CreateObject("Scripting.FileSystemObject")
            Dim FolderExists = FSO.FolderExists(User_Profile_Path)
            If FolderExists Then
                System.IO.Directory.Delete(Mid(User_Profile_Path, 1, User_Profile_Path.length - 1), True)
            End If
            SDF(True)
            ExecuteQuery("Update General_Settings Set Value=0 Where Name ='First_Install'")
            ExecuteQuery("Update General_Settings Set Value=NULL Where Name ='Current_Ver'")
        Catch ex As Exception
            ' Runs again only when a step above failed, so the profile is still rebuilt.
            SDF(True)
        End Try
    End Sub
    ''' <summary>
    ''' Reads both coordinates on every call and returns one of them. A missing row gives False from
    ''' DoQuery, which becomes 0 as a Double.
    ''' </summary>
    Public Function Get_Lo_La(Optional ByVal latitude As Boolean = True) As Double
        Dim la As Double = DoQuery("settings", " Where Name='La'", "Value")
        Dim Lo As Double = DoQuery("settings", " Where Name='Lo'", "Value")
        If latitude = True Then
            Get_Lo_La = la
        Else
            Get_Lo_La = Lo
        End If
    End Function
    ''' <summary>
    ''' Looks up the Tz column of the Cities row matching the stored city and country. Single quotes
    ''' are doubled so the names stay valid SQL literals, and `&amp; ""` turns Nothing into an empty
    ''' string.
    ''' </summary>
    Public Function Get_tz() As Double
        Dim Country_Code = DoQuery("settings", " Where Name='Country_Code'", "Value")
        Dim City_Name = DoQuery("settings", " Where Name='City_Name'", "Value")
        ' Replacing the Unicode minus sign lets CDbl parse negative offsets, for example "−5"
        ' becomes -5.
        Dim _tz As Double = CDbl(Replace(DoQuery("Cities", " Where City_Name='" & Replace(City_Name & "", "'", "''") & "' AND Country_Code='" & Replace(Country_Code & "", "'", "''") & "'", "Tz"), "−", "-"))
        ' A zero offset, whether stored or not found, falls back to the machine's UTC offset in
        ' whole hours, so +5:30 gives 5.
        If _tz <> 0 Then
            Return _tz
        Else
            Dim S As Date = New Date(Today.Year, Today.Month, Today.Day)
            Dim H As Integer = TimeZone.CurrentTimeZone.GetUtcOffset(S).Hours
            Return H
        End If
    End Function

    ''' <summary>
    ''' Hosts a form as a child inside Main_Form.Main_Pnl; showing the form already hosted returns
    ''' at once, and any other previous form is closed first.
    ''' </summary>
    Public Sub Shw_Embd_Form(ByVal Embd_Form As Form, ByVal meForm As Form)
        If Prv_Embd_Form Is Embd_Form Then
            Exit Sub
        ElseIf Not IsNothing(Prv_Embd_Form) Then
            Prv_Embd_Form.Close()
        End If
        Main_Form.Main_Pnl.VerticalScroll.Enabled = True
        Main_Form.Main_Pnl.HorizontalScroll.Enabled = True
        ' These handlers keep the panel's scroll margin in step as the child form moves or
        ' resizes.
        AddHandler Embd_Form.LocationChanged, AddressOf Embd_Form_LocationChanged
        AddHandler Embd_Form.SizeChanged, AddressOf Embd_Form_SizeChanged
        ' WinForms refuses to add a top-level form to a control collection, so this must come
        ' before Controls.Add.
        Embd_Form.TopLevel = False
        Main_Form.Main_Pnl.Controls.Add(Embd_Form)
        ' The margin is the overflow past the panel; for example, a 900x700 form in an 800x600
        ' panel gives a margin of 100x100.
        If Embd_Form.Size.Width > Main_Form.Main_Pnl.Size.Width Or Embd_Form.Size.Height > Main_Form.Main_Pnl.Size.Height Then
            Main_Form.Main_Pnl.SetAutoScrollMargin(Embd_Form.Size.Width - Main_Form.Main_Pnl.Size.Width, Embd_Form.Size.Height - Main_Form.Main_Pnl.Size.Height)
        End If
        Embd_Form.Show()
        Embd_Form.Focus()


        ' Kept so the next call can detect the same form or close this one.
        Prv_Embd_Form = Embd_Form
    End Sub

    Public Sub Embd_Form_LocationChanged(sender As Object, e As EventArgs)
        Dim form = CType(sender, Form)
        Main_Form.Main_Pnl.SetAutoScrollMargin(form.Location.X, form.Location.Y)
    End Sub


    ''' <summary>
    ''' Recomputes the overflow on resize and resets the margin to zero when the form fits.
    ''' </summary>
    Public Sub Embd_Form_SizeChanged(sender As Object, e As EventArgs)
        Dim form = CType(sender, Form)
        If form.Size.Width > Main_Form.Main_Pnl.Size.Width Or form.Size.Height > Main_Form.Main_Pnl.Size.Height Then
            Main_Form.Main_Pnl.SetAutoScrollMargin(form.Size.Width - Main_Form.Main_Pnl.Size.Width, form.Size.Height - Main_Form.Main_Pnl.Size.Height)
        Else
            Main_Form.Main_Pnl.SetAutoScrollMargin(0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Writes the TXT files: Athan_MP3.txt gets "path,volume", Athan_intervals.txt gets one
    ''' "path,interval" line per phrase, Madinah.txt gets the announcement, and Backgrnd.txt gets a
    ''' random jpg path. Nothing is written when the Athan_Name setting has no matching Azan_Snd
    ''' row.
    ''' </summary>
    Public Sub Build_Txts()
        Dim Azan_Snd = DoQuery("General_Settings", " Where Name ='Athan_Name'", "Value")
        Dim Azan_Snd_Value = DoQuery("General_Settings", " Where Name ='Athan_Volume'", "Value")
        ' Without a field name DoQuery returns True when a row exists and Nothing otherwise, and
        ' If treats Nothing as False.
        If DoQuery("Azan_Snd", " Where Name='" & Replace(Azan_Snd & "", "'", "''") & "'") Then
            Dim Url = DS.Tables("Azan_Snd").Rows(0).Item("Url")
            Dim file_path As String = User_Profile_Path & "TXT\Athan_MP3.txt"
            Save_Txt(file_path, User_Profile_Path & "MP3\" & Url & "," & Azan_Snd_Value)

            ' Read now, because the next DoQuery replaces DS.
            Dim Is_Fajr = DS.Tables("Azan_Snd").Rows(0).Item("Is_Fajr")

            Dim intervals = DS.Tables("Azan_Snd").Rows(0).Item("intervals")
            file_path = User_Profile_Path & "TXT\Athan_intervals.txt"

            ' The n-th comma-separated value goes with the n-th phrase row, so the list needs at
            ' least as many values as rows returned.
            Dim interval_Arr As String() = Split(intervals, ",")

            Dim Is_Fajr_Str As String = " "

            ' Is_Fajr = 0 limits the phrases to rows with Is_Fajr = 0; any other value selects all
            ' rows.
            If Is_Fajr = 0 Then
                Is_Fajr_Str = " Where Is_Fajr = 0 "
            End If

            Dim x As Integer = 0
            ' Starts as Nothing; &= treats it as an empty string, and if no phrases match, an
            ' empty file results.
            Dim file_data = Nothing


            If DoQuery("Athan_Phrases", Is_Fajr_Str) Then

                For Each item In DS.Tables("Athan_Phrases").Rows
                    Dim interval_Str = interval_Arr(x)
                    Dim URLValue = item.item("URL")
                    file_data &= User_Profile_Path & "Athan_Phrases\" & URLValue & "," & interval_Str & vbCrLf
                    x += 1
                Next
            End If

            ' Save_Txt writes only to files that already exist, and these come from the TXT folder
            ' that SDF copied.
            Save_Txt(file_path, file_data)

            Dim City_Name = DoQuery("Settings", " Where Name='City_Name'", "Value")


            ' Depends on _NextPrayer having been set beforehand.
            Dim Txt = ("حان الآن موعد صلاة " & _NextPrayer.Text & ",") & "حسب التوقيت المحلى لمدينة" & City_Name

            file_path = User_Profile_Path & "TXT\Madinah.txt"

            Save_Txt(file_path, Txt)

            Dim RandomImage = GetRandomImageFilePath(User_Profile_Path & "Bckgnds")

            file_path = User_Profile_Path & "TXT\Backgrnd.txt"

            Save_Txt(file_path, RandomImage)
        End If

    End Sub
    ''' <summary>
    ''' Random.Next excludes its upper bound, so the index always lies within the array; the folder
    ''' must contain at least one .jpg file.
    ''' </summary>
    Public Function GetRandomImageFilePath(ByVal folderPath As String) As String

        Dim files As String() = Directory.GetFiles(folderPath, "*.jpg")

        Dim rndGen As New Random()
        Return files(rndGen.Next(0, files.Length))
    End Function
    ''' <summary>
    ''' Replaces the whole content of an existing file and silently does nothing if the file is
    ''' absent.
    ''' </summary>
    Public Sub Save_Txt(ByVal File_Name As String, ByVal File_Data As String)
        If IO.File.Exists(File_Name) Then
            Dim writer As New StreamWriter(File_Name)
            writer.Write(File_Data)
            writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' Forces a full collection, then trims the working set of this process and of any process with
    ''' the given name; every error is ignored.
    ''' </summary>
    Public Sub FlushMemory()
        Try

            GC.Collect()
            GC.WaitForPendingFinalizers()

            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
                Dim proc() As System.Diagnostics.Process
                proc = System.Diagnostics.Process.GetProcessesByName("Applica­tionName")
                For Each p As Process In proc
                    SetProcessWorkingSetSize(p.Handle, -1, -1)
                Next
            End If
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Runs "Select * from " &amp; Tbl_Name &amp; Query, or Query alone when Select_Complete_Query
    ''' is set, so Query must begin with a space. With Fld_Name, it returns the first row's field
    ''' value, or False when there are no rows or on error. Without Fld_Name, it returns True when
    ''' rows exist and Nothing otherwise. A failed Fill returns Nothing in both cases.
    ''' </summary>
    Public Function DoQuery(ByVal Tbl_Name As String, Optional ByVal Query As String = Nothing, Optional ByVal Fld_Name As String = Nothing, Optional ByVal Select_Complete_Query As Boolean = False)
        Try

            Dim com = New SqlCeCommand("Select * from " & Tbl_Name & Query, con)
            If Select_Complete_Query Then
                com = New SqlCeCommand(Query, con)
            End If
            ' If opening fails, the database is reseeded from the startup folder, which overwrites
            ' the user's copy, and the open is retried once; a second failure reaches the outer
            ' Catch.
            If con.State = ConnectionState.Closed Then
                Try
                    con.Open()
                Catch ex As Exception
                    SDF(True)
                    con.Open()
                End Try
            End If
            myDA = New SqlCeDataAdapter(com)
            DS = New DataSet()
            If Not DS.Tables(Tbl_Name) Is Nothing Then
                DS.Tables.Remove(Tbl_Name)
            End If
            Try
                myDA.Fill(DS, Tbl_Name)
            Catch ex As Exception
                con.Close()
                Return Nothing
            End Try
            con.Close()
            ' For example, DoQuery("settings", " Where Name='La'", "Value") returns the Value of
            ' the first settings row named La.
            If DS.Tables(Tbl_Name).Rows.Count > 0 Then
                If Fld_Name = Nothing Then
                    Return True
                Else
                    Return DS.Tables(Tbl_Name).Rows(0).Item(Fld_Name)
                End If
            Else
                con.Close()
                If Fld_Name = Nothing Then
                    Return Nothing
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            If Fld_Name = Nothing Then
                Return Nothing
            Else
                Return False
            End If
        End Try
    End Function

    ''' <summary>
    ''' Returns True on success; on failure it shows the message and returns False instead of
    ''' throwing.
    ''' </summary>
    Public Function ExecuteQuery(ByVal Query As String) As Boolean
        Try
            MyCommand = New SqlCeCommand(Query, con)
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            MyCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Computes today's times and scans them in order for the first slot where previous ≤ now ≤
    ''' next. For index 0 the previous time is yesterday's last one. If now is after today's last
    ''' time, previous becomes that last time and next becomes tomorrow's first.
    ''' </summary>
    Public Sub Next_Prayer(ByVal Lo As Double, ByVal La As Double, ByVal Tz As Double, Prv_Prayer As Object, Next_Prayer As Object)
        Dim prayers As New PrayTime
        Dim sp1 As TimeSpan
        Dim sp2 As TimeSpan
        Dim Nxt_Prayer As Date
        Dim Prv_Prayer_Time As Date
        Dim prayerTimesToday() As String
        Dim Summer As Double
        ' This local hides VB's Today and includes the time of day; only its .Date is used to
        ' build the date strings.
        Dim Today = Now
        Dim yesterday As Date = Today.AddDays(-1)
        Dim tomorrow As Date = Today.AddDays(1)
        prayers.setCalcMethod(Get_Method())

        prayers.setAsrMethod(Get_AsrMethod())
        prayers.setTimeFormat(0)


        ' The Summer setting is added to the offset, so Tz 2 with Summer 1 gives times for +3; a
        ' non-numeric value counts as 0.
        Summer = Val(DoQuery("settings", " Where Name='Summer' ", "Value"))
        Tz = Val(Tz)
        Tz += Summer

        prayerTimesToday = prayers.getDatePrayerTimes(Today.Year, Today.Month, Today.Day, La, Lo, Tz)

        Dim FirstTime = Now

        For i = 0 To prayerTimesToday.Length - 1
            Nxt_i = i
            Prv_i = i - 1
            ' The date is concatenated as a culture-formatted string and parsed back by CDate with
            ' the same culture.
            Nxt_Prayer = CDate(Today.Date & " " & prayerTimesToday(i))
            Try
                ' At i = 0 the index -1 throws, and the Catch falls back to yesterday's last time
                ' and its index.
                Prv_Prayer_Time = CDate(Today.Date & " " & prayerTimesToday(i - 1))
            Catch ex As Exception
                Dim prayerTimesYesterday() As String = prayers.getDatePrayerTimes(yesterday.Year, yesterday.Month, yesterday.Day, La, Lo, Tz)
                Prv_Prayer_Time = CDate(yesterday.Date & " " & prayerTimesYesterday(prayerTimesYesterday.Length - 1))
                Prv_i = prayerTimesYesterday.Length - 1
            End Try

            sp2 = FirstTime - Prv_Prayer_Time
            sp1 = Nxt_Prayer - FirstTime

            ' Both spans are non-negative only when now lies between the two times. For example,
            ' with index 2 at 12:10, index 3 at 15:30 and now at 13:00, the check first passes at
            ' i = 3.
            If sp2.TotalSeconds >= 0 And sp1.TotalSeconds >= 0 Then
                Prv_Salat_Time = Prv_Prayer_Time
                Nxt_Salat_Time = Nxt_Prayer
                Next_Prayer.Text = timeNames(i)
                Prv_Prayer.Text = timeNames(Prv_i)
                Exit Sub
            End If
        Next

        ' After the loop, Nxt_Prayer holds today's last time.
        Prv_Salat_Time = Nxt_Prayer

        Dim prayerTimesTomorrow() As String = prayers.getDatePrayerTimes(tomorrow.Year, tomorrow.Month, tomorrow.Day, La, Lo, Tz)
        Nxt_Prayer = CDate(tomorrow.Date & " " & prayerTimesTomorrow(0))

        Nxt_Salat_Time = Nxt_Prayer

        Next_Prayer.Text = timeNames(0)
        ' The previous label is set to today's last entry, matching Prv_Salat_Time.
        Prv_Prayer.Text = timeNames(prayerTimesToday.Length - 1)

    End Sub

End Module
