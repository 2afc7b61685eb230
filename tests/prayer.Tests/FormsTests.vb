Imports System.Reflection

Public Class FormsTests
    Implements IDisposable

    ' The program's default forms, as the test thread sees them.
    Private Shared ReadOnly Property Forms As prayer.My.MyProject.MyForms
        Get
            ' My.Forms default instances belong to the thread that asks for them, so every test
            ' reaches forms only inside OnUi, keeping all of them on one thread.
            Return prayer.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test and Dispose
    ''' runs after it.
    ''' </summary>
    Public Sub New()
        OnUi(Sub()
            Fresh()
            ' Design 2 shows no graphics, so no question about the Flash player comes up.
            ExecuteQuery("Update General_Settings SET Value='2' Where Name='Athan_Design'")
        End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
            ' ToArray copies the list first, because each Close removes a form from OpenForms
            ' while the loop is still running.
            For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                form.Close()
            Next
        End Sub)
    End Sub

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        ' Runs the message loop by wall clock so that timers, Load handlers and painting get their
        ' turn. Each pass sleeps 20 ms, so the wait can overrun by about that much.
        Dim until = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Click(ByVal item As ToolStripItem)
        ' PerformClick runs the item's handler at once, and the 200 ms pump lets any form it shows
        ' finish loading.
        item.PerformClick()
        Pump(200)
    End Sub

    ' One tick of the tray's timer, as its Timer1 raises it each second.
    Private Shared Sub Tick()
        ' OnTick is protected, so it is called by reflection. It raises Timer1's Tick handlers at
        ' once, whether or not the timer is running, which lets a test place a tick right after
        ' setting the prayer times by hand.
        GetType(Timer).GetMethod("OnTick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Forms.Bubble.Timer1, {EventArgs.Empty})
    End Sub

    ' Runs body while a timer closes the message box that the program leaves open, as the user's OK.
    Private Shared Sub Answering(ByVal body As Action)
        ' A modal message box runs its own message loop inside body, so this timer still ticks and
        ' closes it. The newest MessageBoxForm is the one taken, and ?. makes a tick with no box
        ' open do nothing. Using disposes the timer once body returns.
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick, Sub() Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")?.Close()
            timer.Start()
            body()
        End Using
    End Sub

    Private Shared Function Saved(ByVal name As String) As Object
        ' Reads a General_Settings value the way DatabaseTests does, with False as the fourth
        ' argument.
        Return DoQuery("General_Settings", " Where Name='" & name & "'", "Value", False)
    End Function

    <Fact>
    Sub Settings_screens_open_switch_and_reopen_inside_Main_Form()
        OnUi(Sub()
            ' The item sets the form to embed and shows Main_Form, which puts that form into
            ' Main_Pnl as it loads.
            Click(Forms.Bubble.Others_Alarm)
            Assert.True(Forms.Main_Form.Visible)
            Assert.Same(Forms.Settings_Other_Form, Forms.Main_Form.Main_Pnl.Controls(0))
            Assert.Equal(8, Forms.Settings_Other_Form.Circle_Opacity_TrkBr.Value)
            Click(Forms.Bubble.Alarm)
            ' The second screen takes the place of the first, so Main_Pnl still holds exactly one
            ' control.
            Assert.Equal(1, Forms.Main_Form.Main_Pnl.Controls.Count)
            Assert.Same(Forms.Settings_Prayer_Mins_Form, Forms.Main_Form.Main_Pnl.Controls(0))
            Assert.Equal("10", Forms.Settings_Prayer_Mins_Form.Before_Fajr_CmbBx.Text)
            ' Main_Form's FormClosed clears Prv_Embd_Form, so the reopened window embeds
            ' Settings_Other_Form afresh.
            Forms.Main_Form.Close()
            Pump(200)
            Click(Forms.Notifier_Form.Settings_Other)
            Assert.True(Forms.Main_Form.Visible)
            Assert.Same(Forms.Settings_Other_Form, Forms.Main_Form.Main_Pnl.Controls(0))
        End Sub)
    End Sub

    <Fact>
    Sub The_circle_shows_both_prayers_the_time_left_and_the_ring()
        OnUi(Sub()
            Forms.Notifier_Form.Show()
            ' The 1.5 s pump lets the form load and refresh its labels and ring before they are
            ' read.
            Pump(1500)
            Assert.Contains(Forms.Notifier_Form.Next_Prayer_Lbl.Text, timeNames)
            Assert.Contains(Forms.Notifier_Form.Prv_Prayer_Lbl.Text, timeNames)
            Assert.Matches("^\d\d:\d\d:\d\d$", Forms.Notifier_Form.Next_Prayer_Left_Lbl.Text)
            ' This is the percent of the interval between the two prayers that has passed. With
            ' the previous prayer at 12:00, the next at 15:00 and now at 13:30, 5400 * 100 / 10800
            ' gives 50. One point either way covers the rounding of the Integer Value and the time
            ' elapsed since it was set.
            Dim passed = (Now - Prv_Salat_Time).TotalSeconds * 100 / (Nxt_Salat_Time - Prv_Salat_Time).TotalSeconds
            Assert.InRange(Forms.Notifier_Form.CircleProgressBar.Value, CInt(passed) - 1, CInt(passed) + 1)
        End Sub)
    End Sub

    <Fact>
    Sub The_before_prayer_popup_counts_down_to_the_next_prayer()
        OnUi(Sub()
            ' Fills _PrvPrayer, _NextPrayer and the shared salat times, so the popup and the
            ' assertions below read the same next prayer.
            Next_Prayer(Get_Lo_La(False), Get_Lo_La(True), Get_tz(), _PrvPrayer, _NextPrayer)
            Forms.Before_After_Salah_Popup_Form.Show()
            Pump(1300)
            Assert.Contains(_NextPrayer.Text, Forms.Before_After_Salah_Popup_Form.Salah_Name_Lbl.Text)
            Dim left = TimeSpan.Parse(Forms.Before_After_Salah_Popup_Form.Time_Left_Lbl.Text)
            ' The label's remaining time can be off from Now by the pump and by its own whole
            ' seconds, hence the two seconds allowed either way.
            Assert.InRange((Nxt_Salat_Time - Now - left).TotalSeconds, -2, 2)
        End Sub)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Sub The_athan_window_takes_its_design_and_closes_on_a_click(design As Integer)
        OnUi(Sub()
            ' A Flash Player version is written under this key before the window is shown. Designs
            ' 0 and 1 show the Flash movie, unlike design 2, which the constructor sets.
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Macromedia\FlashPlayer").SetValue("CurrentVersion", "32,0,0,465")
            ExecuteQuery("Update General_Settings SET Value='" & design & "' Where Name='Athan_Design'")
            ' Emptied first, so the last assert shows that the window wrote the file again.
            File.WriteAllText(User_Profile_Path & "TXT\Madinah.txt", "")
            Dim flash = Forms.Salah_Now_Flash
            flash.Show()
            Pump(300)
            Assert.Equal(User_Profile_Path & "Prayer_Now.swf", flash.Pray_Now_Flash.Movie)
            ' Design 0 spans the primary screen's working area, while design 1 is a window 300
            ' pixels wide.
            Assert.Equal(If(design = 0, Screen.PrimaryScreen.WorkingArea.Width, 300), flash.Width)
            GetType(Control).GetMethod("OnMouseClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(flash.Pray_Now_Flash, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            Pump(300)
            Assert.True(flash.IsDisposed)
            Assert.NotEqual("", File.ReadAllText(User_Profile_Path & "TXT\Madinah.txt"))
        End Sub)
    End Sub

    <Fact>
    Sub The_balloon_design_tells_the_prayer_and_city_in_the_tray()
        OnUi(Sub()
            ExecuteQuery("Update General_Settings SET Value='3' Where Name='Athan_Design'")
            _NextPrayer.Text = "العصر"
            ' Design 3 tells the athan in a balloon on the tray icon, so Salah_Now_Flash itself
            ' stays hidden.
            Forms.Salah_Now_Flash.Show()
            Pump(300)
            Assert.Contains("العصر", Forms.Bubble.NotifyIcon1.BalloonTipTitle)
            Assert.Contains("Cairo", Forms.Bubble.NotifyIcon1.BalloonTipText)
            Assert.False(Forms.Salah_Now_Flash.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub The_tray_tooltip_tells_both_prayers_and_the_supplication_cut_to_63()
        OnUi(Sub()
            ' Called with both times equal and True as the third argument. The prayers are then
            ' set by hand so that the tooltip text can be matched exactly.
            Forms.Bubble.Bad_Time_Changed(Now, Now, True)
            _PrvPrayer.Text = "العصر"
            _NextPrayer.Text = "المغرب"
            ' 61 minutes since the previous prayer reads as 1:01 with 0 to 9 seconds. 12 hours
            ' ahead reads as 11:59:5x once a few seconds have passed.
            Prv_Salat_Time = Now.AddMinutes(-61)
            Nxt_Salat_Time = Now.AddHours(12)
            ' OnMouseMove is protected, and raising it runs the program's MouseMove handler, which
            ' rebuilds the icon's Text.
            GetType(NotifyIcon).GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Forms.Bubble.NotifyIcon1, {New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0)})
            ' The pattern is anchored at both ends, so the whole text must stop right after the
            ' cut supplication.
            Assert.Matches("^صلاتي أولا\r\n\r\nالعصر منذ :1:01:0\d\r\n حتى المغرب:11:59:5\d\r\nذكر29:5$", Forms.Bubble.NotifyIcon1.Text)
        End Sub)
    End Sub

    <Fact>
    Sub The_alerts_screen_saves_its_lists_and_athan_and_tests_the_athan()
        OnUi(Sub()
            Click(Forms.Bubble.Alarm)
            Dim screen = Forms.Settings_Prayer_Mins_Form
            screen.Before_Dhuhr_CmbBx.Text = "30"
            screen.After_Isha_CmbBx.Text = "45"
            screen.At_Sunrise_ChkBx.CheckState = CheckState.Checked
            screen.Azan_Snd_CmbBx.Text = "أذان الفجر"
            ' The up-down holds tenths, so 4 is saved as 0.4.
            screen.Athan_Volume_UpDwn.Value = 4
            screen.Athan_Design_CmbBx.SelectedIndex = 3
            ' Saving leaves a message box open, and Answering closes it so that PerformClick
            ' returns.
            Answering(Sub() screen.Save_Btn.PerformClick())
            ' Each list has six entries, one per prayer slot. Only the third entry of the before
            ' list and the last entry of the after list were changed.
            Assert.Equal("10,10,30,10,10,10", Saved("Prayer_Notif_Before_Mins"))
            Assert.Equal("15,15,15,15,15,45", Saved("Prayer_Notif_After_Mins"))
            Assert.Equal("1,1,1,1,1,1", Saved("Prayer_Notif_At_Mins"))
            Assert.Equal("أذان الفجر", Saved("Athan_Name"))
            Assert.Equal("0.4", Saved("Athan_Volume"))
            Assert.Equal("3", Saved("Athan_Design"))
            screen.Athan_Design_CmbBx.SelectedIndex = 2
            ' Testing the athan saves the chosen design at once, without Save, and shows the athan
            ' window.
            screen.Athan_Test_Btn.PerformClick()
            Pump(300)
            Assert.Equal("2", Saved("Athan_Design"))
            Assert.True(Forms.Salah_Now_Flash.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub The_other_settings_screen_saves_hides_the_circle_and_moves_the_supplication()
        OnUi(Sub()
            Forms.Notifier_Form.Show()
            Click(Forms.Bubble.Others_Alarm)
            Dim screen = Forms.Settings_Other_Form
            screen.Enable_Notification_Circle_ChkBx.CheckState = CheckState.Unchecked
            ' The trackbar counts tenths, so 5 is saved as 0.5.
            screen.Circle_Opacity_TrkBr.Value = 5
            screen.Show_Do3aa_XMins_NumUpDwn.Value = 45
            screen.Hide_With_Min_NumUpDwn.Value = 3
            Answering(Sub() screen.Save_Btn.PerformClick())
            Assert.Equal("0", Saved("Enable_Notification_Circle"))
            Assert.Equal("0.5", Saved("Circle_Opacity"))
            Assert.Equal("45", Saved("Show_Do3aa_XMins"))
            Assert.Equal("3", Saved("Hide_Do3aa_With_XMin"))
            ' With the circle disabled, saving hides the Notifier_Form that was shown at the
            ' start.
            Assert.False(Forms.Notifier_Form.Visible)
            ' Show_Do3aa_At is set 45 minutes ahead at the save. The 44.9 lower bound allows up to
            ' six seconds between the save and this check.
            Assert.InRange((Forms.Bubble.Show_Do3aa_At - Now).TotalMinutes, 44.9, 45)
        End Sub)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(0)>
    Sub At_the_prayer_the_timer_opens_the_athan_window_where_its_flag_is_on(flag As Integer)
        OnUi(Sub()
            ' The fourth of the six entries is the flag this test varies, and Nxt_i = 3 below
            ' points the timer at that entry.
            ExecuteQuery("Update General_Settings SET Value='1,1,1," & flag & ",1,1' Where Name='Prayer_Notif_At_Mins'")
            ' A first tick runs before the prayer state is set by hand, so whatever it computes is
            ' overwritten by the next lines.
            Tick()
            Nxt_i = 3
            Prv_i = 2
            Prv_Salat_Time = Now.AddHours(-3)
            ' Only one tick follows, 900 ms before the prayer. The window opening therefore shows
            ' that a tick within the last second counts as the prayer itself.
            Nxt_Salat_Time = Now.AddMilliseconds(900)
            Tick()
            Pump(300)
            Assert.Equal(flag = 1, Application.OpenForms.OfType(Of prayer.Salah_Now_Flash)().Any())
        End Sub)
    End Sub

    <Fact>
    Sub The_set_minutes_after_a_prayer_the_timer_opens_the_popup_counting_up()
        OnUi(Sub()
            ' Loads the minute lists. The fresh after-prayer value is 15 for every slot, as the
            ' alerts test shows.
            Forms.Bubble.refresh_notify_Mins()
            Tick()
            Nxt_i = 3
            Prv_i = 2
            ' 15 minutes since the previous prayer equals the after-prayer setting, so this tick
            ' opens the popup counting up since that prayer.
            Prv_Salat_Time = Now.AddMinutes(-15)
            Nxt_Salat_Time = Now.AddHours(2)
            Tick()
            Pump(1300)
            Assert.True(Forms.Before_After_Salah_Popup_Form.Visible)
            Assert.Contains("منذ صلاة " & _PrvPrayer.Text, Forms.Before_After_Salah_Popup_Form.Salah_Name_Lbl.Text)
            ' A late tick that skips the exact second still opens it.
            Forms.Before_After_Salah_Popup_Form.Close()
            ' 899.3 s is 0.7 s short of 15 minutes, so this tick comes too early. After the 1.3 s
            ' sleep, the next tick lands at about 900.6 s, past the exact mark, and must still
            ' open the popup.
            Prv_Salat_Time = Now.AddSeconds(-899.3)
            Tick()
            Assert.False(Forms.Before_After_Salah_Popup_Form.Visible)
            Threading.Thread.Sleep(1300)
            Tick()
            Pump(300)
            Assert.True(Forms.Before_After_Salah_Popup_Form.Visible)
        End Sub)
    End Sub

    <Fact>
    Sub A_clock_change_recomputes_the_prayers_and_a_tick_does_not()
        OnUi(Sub()
            Nxt_Salat_Time = Now.AddDays(-1)
            ' A two-second shift reads as an ordinary tick: it returns False and keeps the stale
            ' Nxt_Salat_Time from yesterday.
            Assert.False(Forms.Bubble.Bad_Time_Changed(Now, Now.AddSeconds(2)))
            Assert.True(Nxt_Salat_Time < Now)
            ' A one-hour jump counts as a clock change: it returns True, and the recomputed
            ' prayers place now between them.
            Assert.True(Forms.Bubble.Bad_Time_Changed(Now, Now.AddHours(1)))
            Assert.InRange(Now, Prv_Salat_Time, Nxt_Salat_Time)
        End Sub)
    End Sub

    <Fact>
    Sub The_version_check_offers_the_served_download_link()
        OnUi(Sub()
            ' The version check runs on the worker's thread. The loop pumps until ADS_Form's link
            ' text is filled or 15 seconds pass, so a missing answer fails the asserts instead of
            ' hanging.
            Forms.Bubble.BackgroundWorker1.RunWorkerAsync()
            Dim until = Now.AddSeconds(15)
            Do While Forms.ADS_Form.Download_Url_TxtBx.Text = "" AndAlso Now < until
                Pump(100)
            Loop
            Assert.True(Forms.ADS_Form.Visible)
            Assert.Equal("www.appmaker.example/salaty/download/salaty-setup.exe", Forms.ADS_Form.Download_Url_TxtBx.Text)
        End Sub)
    End Sub

    <Fact>
    Sub Other_apps_shows_the_apps_page_inside_Main_Form()
        OnUi(Sub()
            Click(Forms.Bubble.Other_App)
            ' Mono's WebBrowser has no engine here and keeps no address, so only the embedding is seen.
            Assert.True(Forms.Main_Form.Visible)
            Assert.Same(Forms.Web_Form, Forms.Main_Form.Main_Pnl.Controls(0))
        End Sub)
    End Sub

    <Fact>
    Sub The_radio_item_plays_the_stream_then_pauses_it()
        OnUi(Sub()
            Dim player As WMPLib.WindowsMediaPlayer = GetType(prayer.Bubble).GetField("_Player", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Forms.Bubble)
            Click(Forms.Bubble.Radio)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, player.playState)
            Assert.Equal("http://emanlive.com/p/other/playlist.asx", player.URL)
            ' A second click on the same item pauses the stream rather than stopping it.
            Click(Forms.Bubble.Radio)
            Assert.Equal(WMPLib.WMPPlayState.wmppsPaused, player.playState)
        End Sub)
    End Sub

    <Fact>
    Sub The_close_item_closes_the_tray_form()
        OnUi(Sub()
            Dim bubble = Forms.Bubble
            Click(bubble.Close_Form)
            Assert.True(bubble.IsDisposed)
        End Sub)
    End Sub

    <Fact>
    Sub The_supplication_popup_shows_each_quote_once_counting_down_then_starts_over()
        OnUi(Sub()
            Forms.Bubble.Bad_Time_Changed(Now, Now, True)
            Tick()
            ' Each call asks for a supplication, lets one tick handle the request, and pumps 1.2 s
            ' so MsgBx_Form shows and starts counting down.
            Dim popup = Function()
                            Click(Forms.Bubble.Show_Do3aa)
                            Tick()
                            Pump(1200)
                            Return Forms.MsgBx_Form
                        End Function
            Dim quote = Function(id As Integer) DoQuery("Quotes", " Where ID=" & id, "post_content")
            Dim first = popup()
            Assert.Equal(quote(1), first.Message_Lbl.Text)
            ' Showing a quote marks it as seen. The value comes back from SQLite as a 64-bit
            ' integer, hence 1L.
            Assert.Equal(1L, DoQuery("Quotes", " Where ID=1", "seen"))
            Dim shown = first.Hide_Within_Lbl.Text
            Pump(1200)
            ' After about 2.4 s of pumping, the countdown reads in the fifties of its last minute
            ' and has changed since it was first read.
            Assert.Matches("^00:00:5\d$", first.Hide_Within_Lbl.Text)
            Assert.NotEqual(shown, first.Hide_Within_Lbl.Text)
            ' OnClick is protected. Clicking Exit_Lbl closes the popup so that the next call opens
            ' a new one.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(first.Exit_Lbl, {EventArgs.Empty})
            Pump(300)
            ' Quote 1 is now seen, so quote 2 is shown next.
            Assert.Equal(quote(2), popup().Message_Lbl.Text)
            Forms.MsgBx_Form.Close()
            Pump(300)
            ExecuteQuery("Update Quotes SET seen=1")
            ' With every quote seen, the popup marks them all unseen again and starts over. No row
            ' left with seen=1 gives Nothing, and quote 1 comes first again.
            popup()
            Assert.Null(DoQuery("Quotes", " Where seen=1"))
            Assert.Equal(quote(1), popup().Message_Lbl.Text)
        End Sub)
    End Sub
End Class
