Imports System.Reflection

Public Class FormsTests
    Implements IDisposable

    ' The program's default forms, as the test thread sees them.
    Private Shared ReadOnly Property Forms As prayer.My.MyProject.MyForms
        Get
            Return prayer.My.MyProject.Forms
        End Get
    End Property

    Public Sub New()
        OnUi(Sub()
            Fresh()
            ' Design 2 shows no graphics, so no question about the Flash player comes up.
            ExecuteQuery("Update General_Settings SET Value='2' Where Name='Athan_Design'")
        End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub()
            For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
                form.Close()
            Next
        End Sub)
    End Sub

    ' Mono's forms answer only the thread that made them, so every test works on this one.
    Private Shared ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly Ui As Threading.Thread = StartUi()

    Private Shared Function StartUi() As Threading.Thread
        Dim thread As New Threading.Thread(Sub()
                                               For Each item In Work.GetConsumingEnumerable()
                                                   item()
                                               Next
                                      End Sub) With {.IsBackground = True}
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    Private Shared Sub OnUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New Threading.ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub Click(ByVal item As ToolStripItem)
        item.PerformClick()
        Pump(200)
    End Sub

    <Fact>
    Sub Settings_screens_open_switch_and_reopen_inside_Main_Form()
        OnUi(Sub()
            Click(Forms.Bubble.Others_Alarm)
            Assert.True(Forms.Main_Form.Visible)
            Assert.Same(Forms.Settings_Other_Form, Forms.Main_Form.Main_Pnl.Controls(0))
            Assert.Equal(8, Forms.Settings_Other_Form.Circle_Opacity_TrkBr.Value)
            Click(Forms.Bubble.Alarm)
            Assert.Equal(1, Forms.Main_Form.Main_Pnl.Controls.Count)
            Assert.Same(Forms.Settings_Prayer_Mins_Form, Forms.Main_Form.Main_Pnl.Controls(0))
            Assert.Equal("10", Forms.Settings_Prayer_Mins_Form.Before_Fajr_CmbBx.Text)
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
            Pump(1500)
            Assert.Contains(Forms.Notifier_Form.Next_Prayer_Lbl.Text, timeNames)
            Assert.Contains(Forms.Notifier_Form.Prv_Prayer_Lbl.Text, timeNames)
            Assert.Matches("^\d\d:\d\d:\d\d$", Forms.Notifier_Form.Next_Prayer_Left_Lbl.Text)
            Dim passed = (Now - Prv_Salat_Time).TotalSeconds * 100 / (Nxt_Salat_Time - Prv_Salat_Time).TotalSeconds
            Assert.InRange(Forms.Notifier_Form.CircleProgressBar.Value, CInt(passed) - 1, CInt(passed) + 1)
        End Sub)
    End Sub

    <Fact>
    Sub The_before_prayer_popup_counts_down_to_the_next_prayer()
        OnUi(Sub()
            Next_Prayer(Get_Lo_La(False), Get_Lo_La(True), Get_tz(), _PrvPrayer, _NextPrayer)
            Forms.Before_After_Salah_Popup_Form.Show()
            Pump(1300)
            Assert.Contains(_NextPrayer.Text, Forms.Before_After_Salah_Popup_Form.Salah_Name_Lbl.Text)
            Dim left = TimeSpan.Parse(Forms.Before_After_Salah_Popup_Form.Time_Left_Lbl.Text)
            Assert.InRange((Nxt_Salat_Time - Now - left).TotalSeconds, -2, 2)
        End Sub)
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Sub The_athan_window_takes_its_design_and_closes_on_a_click(design As Integer)
        OnUi(Sub()
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Macromedia\FlashPlayer").SetValue("CurrentVersion", "32,0,0,465")
            ExecuteQuery("Update General_Settings SET Value='" & design & "' Where Name='Athan_Design'")
            File.WriteAllText(User_Profile_Path & "TXT\Madinah.txt", "")
            Dim flash = Forms.Salah_Now_Flash
            flash.Show()
            Pump(300)
            Assert.Equal(User_Profile_Path & "Prayer_Now.swf", flash.Pray_Now_Flash.Movie)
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
            Forms.Salah_Now_Flash.Show()
            Pump(300)
            Assert.Contains("العصر", Forms.Bubble.NotifyIcon1.BalloonTipTitle)
            Assert.Contains("Cairo", Forms.Bubble.NotifyIcon1.BalloonTipText)
        End Sub)
    End Sub
End Class
