' Runs the program from a hidden tray form. On load it reads the prayer times and settings, shows
' the tray icon and starts a one-second timer and a background version check. Each tick,
' Timer1_Tick measures the time left to Nxt_Salat_Time and the time since Prv_Salat_Time, and
' checks them against the per-prayer minute lists. At those thresholds it opens the flash or
' before/after popup forms, and it shows the supplication box once Show_Do3aa_At is reached. The
' shared values Nxt_Salat_Time, Prv_Salat_Time, Nxt_i, Prv_i and the two prayer labels are
' refreshed by Get_All_Prayer_Data. The tray menu handlers embed settings forms in Main_Form.
Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports System.Reflection
Imports Microsoft.Win32
Public Class Bubble
    ''' <summary>
    ''' Comma-split minute values, one per prayer, indexed by Nxt_i (before) and Prv_i (after) in
    ''' Timer1_Tick and multiplied by 60 to give seconds; until refresh_notify_Mins fills them, the
    ''' lookup throws and the tick uses 300 seconds.
    ''' </summary>
    Public Prayer_Notif_Before_Mins() As String
    Public Prayer_Notif_After_Mins() As String
    ''' <summary>
    ''' Moment the supplication box is due; Show_Do3aa_Mins sets it to Now plus the configured
    ''' minutes, and Show_Do3aa_Click sets it to Now so the next tick shows the box.
    ''' </summary>
    Public Show_Do3aa_At As Date = Now
    Private Enable_Show_Do3aa As Boolean = False
    ''' <summary>
    ''' Untyped fields filled by the version check: Program_Ver from the running assembly, New_Ver
    ''' and DownLoad_Url from the downloaded JSON.
    ''' </summary>
    Public Program_Ver, New_Ver, DownLoad_Url

    ''' <summary>
    ''' Time of the previous tick; Timer1_Tick compares it with Now to detect clock jumps and to
    ''' rebuild last tick's spans, so it must be updated at the end of every tick.
    ''' </summary>
    Private Prv_Time_Now As Date = Now

    Private Sub Bubble_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            SDF(False)

            ' Turns off the runtime check that raises when a control is touched from a thread
            ' other than the one that created it.
            CheckForIllegalCrossThreadCalls = False

            Me.ShowInTaskbar = False

            Me.Hide()
            Me.Visible = False

            NotifyIcon1.Visible = True
            NotifyIcon1.BalloonTipTitle = "صَلاتِي أولاً"
            NotifyIcon1.BalloonTipText = "النقر بالزر الأيمن لتشغيل البرنامج"
            NotifyIcon1.ShowBalloonTip(3)

            Timer1.Start()
            Timer1.Enabled = True
            Timer1.Interval = 1000

            Get_All_Prayer_Data()
            Show_Do3aa_Mins()

            Build_Txts()
            Enable_Show_Do3aa = DoQuery("General_Settings", " Where Name ='Enable_Show_Do3aa'", "Value", False)
            ' The notifier circle opens only when the stored value equals 1.
            If DoQuery("General_Settings", " Where Name ='Enable_Notification_Circle'", "Value", False) = 1 Then
                Notifier_Form.Show()
            End If
            refresh_notify_Mins()

            ' The version download runs on a worker thread; its results are only read in
            ' RunWorkerCompleted.
            BackgroundWorker1.RunWorkerAsync()
            check_First_Install_n_UpGrade()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub check_First_Install_n_UpGrade()
        Try
            Try
                Dim First_Install As Object = DoQuery("General_Settings", " Where Name ='First_Install'", "Value", False)
                ' Program_Ver is read here as well because this check may run before the worker
                ' has set it, and it is written to Current_Ver below.
                Program_Ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString()
                ' Any value other than 1 resets all settings, reapplies the startup entry and
                ' opens the city page. The marker and the version are written even when the ping
                ' or the location lookup fails or throws. Any other exception falls back to SDF(True).
                If First_Install <> 1 Then                 'open for first time or new version
                    ' Runs before Reset_SDF, so the Run entry follows the Startup_Windows value
                    ' stored before the reset.
                    Check_StartUp()
                    Reset_SDF()
                    MsgBox("تم تصفير اعدادات البرنامج" + vbNewLine + "ستحتاج الى اختيار المدينة والتنبيهات من جديد")
                    ' Form_Embd is set before Shw_Embd_Form, the same order every menu handler
                    ' below keeps.
                    Form_Embd = Settings_Location_Form
                    If Not Main_Form.Visible Then
                        Main_Form.Show()
                    End If
                    Shw_Embd_Form(Settings_Location_Form, Main_Form)
                    Try
                        Try
                            If My.Computer.Network.Ping("www.appmaker.example") Then

                                Settings_Location_Form.City_Country_From_IP()
                                Settings_Location_Form.Search()
                            End If
                        Catch ex As Exception
                        End Try
                        ExecuteQuery("Update General_Settings Set Value=1 Where Name ='First_Install'")
                        ExecuteQuery("Update General_Settings Set Value='" & Program_Ver & "' Where Name ='Current_Ver'")
                    Catch ex As Exception
                        SDF(True)
                    End Try
                End If
            Catch ex As Exception
                SDF(True)
            End Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes or deletes a value named after the product under the current user's Run key; the path
    ''' is wrapped in quotes so a path with spaces still launches, and DeleteValue with False does
    ''' not throw when the value is absent.
    ''' </summary>
    Private Sub Check_StartUp()
        Dim Application_Name As String = Application.ProductName
        Dim Application_Path As String = Application.ExecutablePath
        Dim Open_at_Startup As Object = DoQuery("General_Settings", " Where Name='Startup_Windows'", "Value", False)

        If Open_at_Startup Then
            Dim Startup_Reg_Key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            Startup_Reg_Key.SetValue(Application_Name, """" & Application_Path & """")
            Startup_Reg_Key.Close()
        Else
            Dim Startup_Reg_Key As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            Startup_Reg_Key.DeleteValue(Application_Name, False)
            Startup_Reg_Key.Close()
        End If
    End Sub

    Public Sub refresh_notify_Mins()
        ' Split with the default limit keeps every piece, so "10,15" gives two entries; asking
        ' Timer1_Tick for index 2 then throws and the 300-second default is used.
        Prayer_Notif_Before_Mins = Split(DoQuery("General_Settings", " Where Name ='Prayer_Notif_Before_Mins'", "Value", False), ",", )
        Prayer_Notif_After_Mins = Split(DoQuery("General_Settings", " Where Name ='Prayer_Notif_After_Mins'", "Value", False), ",", )

    End Sub


#Region "Version checking"
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The download is skipped when the host does not answer, leaving New_Ver and
            ' DownLoad_Url as they were.
            If My.Computer.Network.Ping("www.appmaker.example") Then
                Dim Ver_Json As Object = readWEBJSON("http://www.appmaker.example/salaty/JSON/settings.php")
                Program_Ver = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString()

                ' New_Ver comes from the third element of the Settings array and the download link
                ' from the first.
                Dim jo As JObject = JObject.Parse(Ver_Json)
                New_Ver = jo.SelectToken("Settings[2].Ver")
                DownLoad_Url = jo.SelectToken("Settings[0].DwnLnk")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the thread that started the worker, so the ADS form is created there; the host is
    ''' pinged again before the versions are compared.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If My.Computer.Network.Ping("www.appmaker.example") Then
                If Program_Ver <> New_Ver Then
                    ADS_Form.Show()
                    ADS_Form.ADS_MSG_Lbl.Text = "تم اصدار جديد من البرنامج ..اضغط للتحميل"
                    ' Double quotes are stripped from the token's text before it is shown as the
                    ' link.
                    ADS_Form.Download_Url_TxtBx.Text = Replace(DownLoad_Url.ToString, """", "")
                End If
            End If
            FlushMemory()

        Catch ex As Exception
            MsgBox("لا يوجد اتصال بالانترنت" + vbNewLine + "فشل التحديث" + ex.Message)
        End Try
    End Sub
#End Region
    Private Sub Show_Do3aa_Mins()
        Try
            ' Example: a setting of 30 at 10:00 schedules the box for 10:30.
            Dim Do3aa_XMins = DoQuery("General_Settings", " Where Name ='Show_Do3aa_XMins'", "Value", False)
            Show_Do3aa_At = Now.AddMinutes(Do3aa_XMins)
            Enable_Show_Do3aa = DoQuery("General_Settings", " Where Name ='Enable_Show_Do3aa'", "Value", False)
        Catch ex As Exception
            MsgBox("Show_Do3aa_Mins" + ex.Message)
        End Try
    End Sub
    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NotifyIcon1.MouseDown
        NotifyIcon1.ContextMenuStrip = ContextMenuStrip1
        ' NotifyIcon's non-public ShowContextMenu is invoked through reflection so the strip opens
        ' on any mouse button, not only on the right-click the icon handles itself. Where that member
        ' is not found (Mono), the icon opens the strip itself on a right click.
        Dim mi As MethodInfo = GetType(NotifyIcon).GetMethod("ShowContextMenu", BindingFlags.Instance Or BindingFlags.NonPublic)
        mi?.Invoke(NotifyIcon1, Nothing)
    End Sub

    Private Sub Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Form.Click
        FlushMemory()
        Close()
    End Sub

    Private Sub Change_City_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Change_City.Click
        Form_Embd = Settings_Location_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        End If
        Shw_Embd_Form(Settings_Location_Form, Main_Form)
    End Sub

    Private Sub Alarm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alarm.Click
        Form_Embd = Settings_Prayer_Mins_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        End If
        Shw_Embd_Form(Settings_Prayer_Mins_Form, Main_Form)
    End Sub

    Private Sub Others_Alarm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Others_Alarm.Click
        Form_Embd = Settings_Other_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        End If
        Shw_Embd_Form(Settings_Other_Form, Main_Form)
    End Sub
    Private Sub Show_Notifier_Form_Click(sender As Object, e As EventArgs) Handles Show_Notifier_Form.Click
        Notifier_Form.Show()
    End Sub
    ''' <summary>
    ''' With Show_Msg_Only False, the two prayer times are cleared and Next_Prayer is given
    ''' longitude, latitude, time zone and the two labels; the times read below depend on that call
    ''' setting them. With True it only formats the current values. On an exception it shows a
    ''' message and returns Nothing.
    ''' </summary>
    Private Function Get_All_Prayer_Data(Optional Show_Msg_Only As Boolean = False)
        Try
            If Show_Msg_Only Then

            Else
                Nxt_Salat_Time = Nothing
                Prv_Salat_Time = Nothing
                Next_Prayer(Get_Lo_La(False), Get_Lo_La(True), Get_tz(), _PrvPrayer, _NextPrayer)

            End If

            ' Example: previous prayer 12:00, now 13:05:09, next 15:30 gives "1:05:09" since and
            ' "2:24:51" until; Hours drops whole days.
            Dim Left_After As TimeSpan = (Now - Prv_Salat_Time)
            Dim Left_Before As TimeSpan = (Nxt_Salat_Time - Now)

            Return _PrvPrayer.Text + " منذ :" + Left_After.Hours.ToString("0") + ":" + Left_After.Minutes.ToString("00") + ":" + Left_After.Seconds.ToString("00") + vbNewLine _
       + " حتى " + _NextPrayer.Text + ":" + Left_Before.Hours.ToString("0") + ":" + Left_Before.Minutes.ToString("00") + ":" + _
        Left_Before.Seconds.ToString("00") + vbNewLine
        Catch ex As Exception
            MsgBox("Get_All_Prayer_Data" + ex.Message)
        End Try
    End Function

    Private Sub NotifyIcon1_MouseMove(sender As Object, e As EventArgs) Handles NotifyIcon1.MouseMove
        Dim Msg As String = "صلاتي أولا" + vbNewLine + vbNewLine

        ' When the circle form is open, its labels are used, and its prayer names are copied back
        ' into the labels this form shares.
        If Notifier_Form.Visible = False Then
            Msg &= Get_All_Prayer_Data(True)
        Else 'show from Notify circle form as it will show the time of prayer with more accurate sec as well 
            Msg += Notifier_Form.Prv_Prayer_Lbl.Text + " منذ" + Notifier_Form.Prv_Prayer_Left_Lbl.Text + vbNewLine _
                        + Notifier_Form.Next_Prayer_Lbl.Text + " حتى" + Notifier_Form.Next_Prayer_Left_Lbl.Text + vbNewLine

            _NextPrayer.Text = Notifier_Form.Next_Prayer_Lbl.Text
            _PrvPrayer.Text = Notifier_Form.Prv_Prayer_Lbl.Text
        End If

        If Enable_Show_Do3aa = True Then
            Dim Do3aa_left As TimeSpan = Show_Do3aa_At - Now
            ' The "m\:s" format gives unpadded minutes and seconds and drops hours: 1h 4m 7s reads
            ' "4:7".
            Dim Do3aa_left_Str As String = Do3aa_left.ToString("m\:s")
            If MsgBx_Form.Visible = False Then
                Msg += "ذكر" + Do3aa_left_Str
            End If
        End If

        NotifyIcon1.Text = Mid(Msg, 1, 63) 'max length allowed by Icon

    End Sub
    ''' <summary>
    ''' Compare times in seconds of the now with previous to refresh data when user change the date 
    ''' </summary>
    ''' <param name="Prv_Time">previous time in sec</param>
    ''' <param name="Now_Time">now time in sec</param>
    Public Function Bad_Time_Changed(Prv_Time As Object, Now_Time As Object, Optional ByVal returntrue As Object = False) As Boolean
        ' Forced mode refreshes the supplication schedule and texts and returns True without
        ' comparing times.
        If returntrue Then
            Show_Do3aa_Mins()
            Build_Txts()

            Return returntrue
        Else
            Dim Diff As TimeSpan

            Diff = Now_Time - Prv_Time

            ' A normal tick differs by about 1000 ms, so anything beyond 10 s either way counts as
            ' a clock change: 10:00:00 then 10:00:12 gives 12000 ms and refreshes the prayer data,
            ' lists, schedule and texts.
            If Diff.TotalMilliseconds > 10000 Or Diff.TotalMilliseconds < -10000 Then
                Get_All_Prayer_Data()
                refresh_notify_Mins()
                Show_Do3aa_Mins()
                Build_Txts()

                FlushMemory()
                Return True
            Else
                Return False
            End If
        End If

    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            If Bad_Time_Changed(Prv_Time_Now, Now) Then
                Get_All_Prayer_Data()
            End If
            Dim Left_To_Nxt As TimeSpan = Nxt_Salat_Time - Now
            Dim Elapsed_Lst_Prayer As TimeSpan = Now - Prv_Salat_Time
            ' The same two spans at the previous tick. The before and after popups below fire on
            ' the first tick that has reached their threshold, the tick before being short of it,
            ' so a late tick that skips the exact second still fires them once.
            Dim Prv_Left_To_Nxt As TimeSpan = Nxt_Salat_Time - Prv_Time_Now
            Dim Prv_Elapsed_Lst_Prayer As TimeSpan = Prv_Time_Now - Prv_Salat_Time
            Dim Do3aa_left As TimeSpan = Show_Do3aa_At - Now
            ' Whole days between the dates of the next and previous prayer, used to choose how
            ' index pair 6/5 is remapped.
            Dim day_diff As TimeSpan = Nxt_Salat_Time.Date - Prv_Salat_Time.Date
            ' Pair 6/5 becomes 5/4 when both prayers fall on the same date, otherwise 0/5, which
            ' wraps the next prayer to index 0.
            If Nxt_i = 6 And Prv_i = 5 Then
                If day_diff.Days = 0 Then
                    Nxt_i = 5
                    Prv_i = 4
                Else
                    Nxt_i = 0
                    Prv_i = 5
                End If

            End If

            If Prv_i = 6 Then
                Prv_i = 5
            End If

            Dim BeforeNxt#
            Dim AfterPrv#

            ' These 300-second defaults remain when a list is unset, too short or holds a
            ' non-number.
            BeforeNxt# = 5 * 60
            AfterPrv# = 5 * 60
            Try
                BeforeNxt# = Prayer_Notif_Before_Mins(Nxt_i) * 60
                AfterPrv# = Prayer_Notif_After_Mins(Prv_i) * 60
            Catch ex As Exception
                BeforeNxt# = 300
                AfterPrv# = 300
            End Try

            ' True once the next prayer is at most a second away, and also when it is already
            ' past; the string from Format is converted back for the comparison.
            If Format(Left_To_Nxt.TotalMilliseconds, "0") <= 1000 Then

                ' Per-prayer flags where 1 means the flash is shown.
                Dim Alrm_4_Salat() As String = Split(DoQuery("General_Settings", " Where Name=N'Prayer_Notif_At_Mins'", "Value", False), ",", )

                Try
                    ' Before the prayer time, the next prayer's flag is used, and a missing entry
                    ' counts as 1; at or after it, the previous prayer's flag is used, and an
                    ' index error there falls to the outer Catch.
                    If Left_To_Nxt.TotalSeconds > 0 Then
                        Try
                            Dim Nxt_Alrm As Integer = 1
                            Try
                                Nxt_Alrm = Alrm_4_Salat(Nxt_i)
                            Catch ex As Exception
                                Nxt_Alrm = 1
                            End Try

                            If Nxt_Alrm = 1 Then
                                ' Closing the popup and the flash before Show makes the flash open
                                ' afresh even if it was already up.
                                Before_After_Salah_Popup_Form.Close()
                                Salah_Now_Flash.Close()
                                Salah_Now_Flash.Show()
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    ElseIf Alrm_4_Salat(Prv_i) = 1 Then
                        Before_After_Salah_Popup_Form.Close()
                        Salah_Now_Flash.Close()
                        Salah_Now_Flash.Show()
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

                ' Moves the prayer times forward, or reopens the circle form when it is shown.
                If Notifier_Form.Visible = False Then
                    Get_All_Prayer_Data()
                Else
                    Notifier_Form.Close()
                    Notifier_Form.Show()
                End If
                FlushMemory()
            ElseIf Left_To_Nxt.TotalSeconds <= BeforeNxt# And Prv_Left_To_Nxt.TotalSeconds > BeforeNxt# Then
                Get_All_Prayer_Data()
                Before_After_Salah_Popup_Form.Close()
                Before_After_Salah_Popup_Form.Check_4_Up_ChkBx.CheckState = CheckState.Unchecked
                Before_After_Salah_Popup_Form.Start_Time_TxtBx.Text = Nxt_Salat_Time
                Before_After_Salah_Popup_Form.Show()
            End If

            ' Same crossing rule for the time since the previous prayer: with 300 s, 299.5 s
            ' before and 300.5 s now. The checked box marks the after-prayer kind.
            If Elapsed_Lst_Prayer.TotalSeconds >= AfterPrv# And Prv_Elapsed_Lst_Prayer.TotalSeconds < AfterPrv# Then
                Get_All_Prayer_Data()
                Before_After_Salah_Popup_Form.Close()
                Before_After_Salah_Popup_Form.Check_4_Up_ChkBx.CheckState = CheckState.Checked
                Before_After_Salah_Popup_Form.Start_Time_TxtBx.Text = Prv_Salat_Time
                Before_After_Salah_Popup_Form.Show()

                Build_Txts()
            End If

            ' When the box is not already open, the next time is scheduled first; while it stays
            ' open the schedule is not moved, so Show repeats on each tick.
            If Do3aa_left.TotalMilliseconds <= 1000 Then
                If Enable_Show_Do3aa = True Then


                    If MsgBx_Form.Visible = False Then
                        Show_Do3aa_Mins()
                    End If
                    MsgBx_Form.Show()
                End If
            End If

            ' Skipped when the tick throws, so the next tick compares against an older time and
            ' may see a clock jump.
            Prv_Time_Now = Now

        Catch ex As Exception
            MsgBox("timer" + ex.Message)
        End Try

    End Sub

    Private Sub Show_Do3aa_Click(sender As Object, e As EventArgs) Handles Show_Do3aa.Click
        Show_Do3aa_At = Now
    End Sub
    Private WithEvents Player As New WMPLib.WindowsMediaPlayer
    Private Sub Radio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Radio.Click
        ' Toggles the stream; assigning URL on each play reloads the stream rather than resuming
        ' it.
        If Player.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Player.controls.pause()
        Else
            Player.URL = "http://emanlive.com/p/other/playlist.asx"

            Player.controls.play()
        End If
    End Sub

    Private Sub Other_App_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Other_App.Click
        Form_Embd = Web_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        End If
        Shw_Embd_Form(Web_Form, Main_Form)
        ' The URL is set after the form is embedded, so the page loads into the shown form.
        Web_Form.Web_WebBrw.Url = New Uri("http://www.appmaker.example/apps/APPS.html")
    End Sub


    ''' <summary>
    ''' Resets the settings, then reruns the first-install check, whose reset block runs again only
    ''' if First_Install no longer equals 1.
    ''' </summary>
    Private Sub Fix_Click(sender As Object, e As EventArgs) Handles Fix.Click
        Reset_SDF()
        check_First_Install_n_UpGrade()

    End Sub

End Class
