''' <summary>
''' Shows a reminder popup in the bottom-right corner of the primary screen, plays a reminder MP3
''' and refreshes a countdown or count-up label once a second. Load copies the MP3 into the user
''' profile folder if it is absent, plays it and starts the timer. Closing the form stops playback.
''' Each tick uses a checkbox to choose between time since the previous prayer and time until the
''' next one.
''' </summary>
Public Class Before_After_Salah_Popup_Form
    Private WithEvents Player As New WMPLib.WindowsMediaPlayer

    Public Finish_Time As Date
    Public Count_Down_Time As TimeSpan
    Public Count_Up_Time As TimeSpan

    Private Sub Before_After_Salah_Popup_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = -1
        ' Subtracting the form's size plus 5 pixels keeps it just inside the working area, which
        ' excludes the taskbar.
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5, Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 5)

        If IO.File.Exists(User_Profile_Path & "\MP3\Reminder0.mp3") = False Then
            IO.File.Copy(Application.StartupPath & "\MP3\Reminder0.mp3", User_Profile_Path & "\MP3\Reminder0.mp3", True)
        End If

        If IO.File.Exists(User_Profile_Path & "\MP3\Reminder0.mp3") Then

            Player.URL = User_Profile_Path & "\MP3\Reminder0.mp3"
            Player.controls.play()

        End If

        Timer1.Start()
        Timer1.Interval = 1000
        FlushMemory()

    End Sub

    Private Sub Exit_Lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Lbl.Click
        FlushMemory()
        Me.Close()

    End Sub

    Private Sub Before_After_Salah_Popup_Form_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Player.controls.stop()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If Check_4_Up_ChkBx.CheckState = CheckState.Checked Then
            Salah_Name_Lbl.Text = " منذ صلاة " & _PrvPrayer.Text

            Finish_Time = Start_Time_TxtBx.Text
            Count_Up_Time = Now - Prv_Salat_Time

            Time_Left_Lbl.Text = Count_Up_Time.ToString("hh\:mm\:ss")

        Else

            Salah_Name_Lbl.Text = " حتى صلاة " & _NextPrayer.Text

            Count_Down_Time = Nxt_Salat_Time - Now
            ' For example, with the next prayer at 12:00:00 and Now at 11:59:59.5, 500 ms remain,
            ' so the form closes.
            If Count_Down_Time.TotalMilliseconds <= 1000 Then
                FlushMemory()
                Me.Close()
            End If

            Time_Left_Lbl.Text = Count_Down_Time.ToString("hh\:mm\:ss")

        End If

    End Sub

End Class
