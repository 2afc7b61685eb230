' Settings form where the user chooses how many minutes before and after each of the six prayer
' times to notify, whether to notify at each time, and which athan sound, volume and display
' design to use. Load reads comma-separated rows from General_Settings into the controls, and Save
' writes them back in the same order. A hidden media player previews the chosen sound. While the
' form is open Start_Timer_Notifier stays False; closing sets it back to True.
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Public Class Settings_Prayer_Mins_Form
    ''' <summary>
    ''' Created in code and added to Controls on Load but kept hidden; it previews sounds and is
    ''' stopped before saving or testing.
    ''' </summary>
    Public myMediaPlayer As New AxWMPLib.AxWindowsMediaPlayer
    Private Sub Settings_Prayer_Mins_Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Start_Timer_Notifier = True
    End Sub
    Private Sub Settings_Prayer_Mins_Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Controls.Add(myMediaPlayer)
            myMediaPlayer.Location = New Point(0, 0)
            myMediaPlayer.Visible = False
            ' Reset to True in FormClosed.
            Start_Timer_Notifier = False
            SDF(False)
            ' Runs before the combo boxes are filled. Setting SelectedIndex here already raises
            ' SelectedIndexChanged, so the registry check runs on every load.
            Athan_Design()
            Fill_CmbBx()
            Assign_Mins_n_CmbBx()
            Enable_Notif_At_ChkBx()
            Fill_Athan_Snd_CmbBx()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Fill_CmbBx()
        ' Every ComboBox in Prayer_Mins_Tbl gets the same choices, taken from one comma-separated
        ' row; empty parts become empty items.
        Dim Mins_Str() As Object = Split(DoQuery("General_Settings", " Where Name=N'Prayer_Notif_Mins'", "Value", False), ",")
        For Each myCombo In Prayer_Mins_Tbl.Controls.OfType(Of ComboBox)()
            For Each Item In Mins_Str
                myCombo.Items.Add(Item)
            Next
        Next
    End Sub
    Private Sub Assign_Mins_n_CmbBx()
        ' Positions 0 to 5 map to Fajr, Sunrise, Dhuhr, Asr, Maghrib and Isha, the same order the
        ' string builders use when saving.
        Dim Before_Str() As String = Split(DoQuery("General_Settings", " Where Name=N'Prayer_Notif_Before_Mins'", "Value", False), ",")
        Before_Fajr_CmbBx.Text = Before_Str(0)
        Before_Sunrise_CmbBx.Text = Before_Str(1)
        Before_Dhuhr_CmbBx.Text = Before_Str(2)
        Before_Asr_CmbBx.Text = Before_Str(3)
        Before_Maghrib_CmbBx.Text = Before_Str(4)
        Before_Isha_CmbBx.Text = Before_Str(5)
        Dim After_Str() As String = Split(DoQuery("General_Settings", " Where Name=N'Prayer_Notif_After_Mins'", "Value", False), ",")
        After_Fajr_CmbBx.Text = After_Str(0)
        After_Sunrise_CmbBx.Text = After_Str(1)
        After_Dhuhr_CmbBx.Text = After_Str(2)
        After_Asr_CmbBx.Text = After_Str(3)
        After_Maghrib_CmbBx.Text = After_Str(4)
        After_Isha_CmbBx.Text = After_Str(5)
    End Sub
    Private Sub Enable_Notif_At_ChkBx()
        Dim ChkBx_str() As String = Split(DoQuery("General_Settings", " Where Name=N'Prayer_Notif_At_Mins'", "Value", False), ",")
        ' Each stored digit becomes a CheckState: 0 unchecked, 1 checked, 2 indeterminate.
        At_Fajr_ChkBx.CheckState = CInt(ChkBx_str(0))
        At_Sunrise_ChkBx.CheckState = CInt(ChkBx_str(1))
        At_Dhuhr_ChkBx.CheckState = CInt(ChkBx_str(2))
        At_Asr_ChkBx.CheckState = CInt(ChkBx_str(3))
        At_Maghrib_ChkBx.CheckState = CInt(ChkBx_str(4))
        At_Isha_ChkBx.CheckState = CInt(ChkBx_str(5))
    End Sub
    ''' <summary>
    ''' Text values have single quotes doubled before being placed in the SQL literal. The At string
    ''' holds only digits, so it is inserted as is.
    ''' </summary>
    Private Sub Save()
        'Prayer Before Mins
        ExecuteQuery("Update General_Settings SET Value='" & Replace(Prayer_Notif_Before_Mins_String(), "'", "''") & "' Where Name='Prayer_Notif_Before_Mins'")
        'Prayer After Mins
        ExecuteQuery("Update General_Settings SET Value='" & Replace(Prayer_Notif_After_Mins_String(), "'", "''") & "' Where Name='Prayer_Notif_After_Mins'")
        'Prayer Enable Mins
        ExecuteQuery("Update General_Settings SET Value='" & Prayer_Notif_At_Mins_String() & "' Where Name='Prayer_Notif_At_Mins'")

        'Azan_Title_display
        ExecuteQuery("Update General_Settings SET Value='" & Replace(Azan_Snd_CmbBx.Text, "'", "''") & "' Where Name='Athan_Name'")

        'Athan_Volume
        ExecuteQuery("Update General_Settings SET Value='" & (Athan_Volume_UpDwn.Value / 10) & "' Where Name='Athan_Volume'")

        'Athan_Design
        ExecuteQuery("Update General_Settings SET Value='" & Athan_Design_CmbBx.SelectedIndex & "' Where Name='Athan_Design'")

    End Sub
    Private Sub Save_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Btn.Click
        ' Saves first and stops any preview, then calls Build_Txts.
        Save()
        myMediaPlayer.Ctlcontrols.stop()
        Build_Txts()
        MsgBox("تم الحفظ")
    End Sub
    Private Sub Athan_Test_Btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Athan_Test_Btn.Click
        myMediaPlayer.Ctlcontrols.stop()
        ' Closes an already visible Salah_Now_Flash before showing it again, so the test always
        ' starts fresh. Here Build_Txts runs before Save.
        If Salah_Now_Flash.Visible = True Then Salah_Now_Flash.Close()
        Build_Txts()
        Save()
        Salah_Now_Flash.Show()
    End Sub
    Private Function Prayer_Notif_Before_Mins_String()
        Dim Mins As String = Before_Fajr_CmbBx.Text & "," & Before_Sunrise_CmbBx.Text & "," & Before_Dhuhr_CmbBx.Text & "," & Before_Asr_CmbBx.Text & "," & Before_Maghrib_CmbBx.Text & "," & Before_Isha_CmbBx.Text
        Return Mins
    End Function
    Private Function Prayer_Notif_After_Mins_String()
        Dim Mins As String = After_Fajr_CmbBx.Text & "," & After_Sunrise_CmbBx.Text & "," & After_Dhuhr_CmbBx.Text & "," & After_Asr_CmbBx.Text & "," & After_Maghrib_CmbBx.Text & "," & After_Isha_CmbBx.Text
        Return Mins
    End Function
    Private Function Prayer_Notif_At_Mins_String()
        ' Concatenating CheckState gives its numeric value, for example "1,0,1,1,1,0", which
        ' Enable_Notif_At_ChkBx reads back with CInt.
        Dim Mins As String = Me.At_Fajr_ChkBx.CheckState & "," & Me.At_Sunrise_ChkBx.CheckState & "," & Me.At_Dhuhr_ChkBx.CheckState & "," & Me.At_Asr_ChkBx.CheckState & "," & Me.At_Maghrib_ChkBx.CheckState & "," & Me.At_Isha_ChkBx.CheckState
        Return Mins
    End Function
    Private Sub Fill_Athan_Snd_CmbBx()
        ' Passing Nothing as the column fills DS.Tables("Azan_Snd") with all rows, which the loop
        ' then reads by the Name column.
        DoQuery("Azan_Snd", "  ", Nothing, False)
        For Each item In DS.Tables("Azan_Snd").Rows
            Azan_Snd_CmbBx.Items.Add(item.item("Name"))
        Next
        Azan_Snd_CmbBx.Text = (DoQuery("General_Settings", " Where Name='Athan_Name'", "Value", False))
        ' Reverses the save scaling: a stored 0.7 becomes 7.
        Athan_Volume_UpDwn.Value = (DoQuery("General_Settings", " Where Name='Athan_Volume'", "Value", False) * 10)
    End Sub
    Private Sub Azan_Snd_CmbBx_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Azan_Snd_CmbBx.SelectedValueChanged
        Try
            ' Setting Text during Load also raises this event. Playing only when the combo box has
            ' focus means only a user's choice starts a preview.
            If ActiveControl.Name <> "Azan_Snd_CmbBx" Then Exit Sub
            Dim Base_Url = DoQuery("Azan_Snd", " Where Name='" & Replace(Azan_Snd_CmbBx.Text, "'", "''") & "'", "Url", False)
            ' Sound files are looked up under the MP3 folder of User_Profile_Path. If the file is
            ' missing, nothing plays and the button image stays unchanged.
            Dim url = User_Profile_Path & "MP3\" & Base_Url
            If System.IO.File.Exists(url) = True Then
                myMediaPlayer.URL = url
                myMediaPlayer.Ctlcontrols.play()
                myMediaPlayer.Location = New Point(Azan_Snd_CmbBx.Location.X - 100, Azan_Snd_CmbBx.Location.Y)
                ' The player volume runs from 0 to 100, so an up-down value of 7 becomes 70.
                myMediaPlayer.settings.volume = Athan_Volume_UpDwn.Value * 10
                Play_Athan_Btn.BackgroundImage = My.Resources.Pause_24
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Athan_Design()
        Athan_Design_CmbBx.SelectedIndex = DoQuery("General_Settings", " Where Name='Athan_Design'", "Value", False)
    End Sub
    Private Sub Play_Athan_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play_Athan_Btn.Click
        ' Toggles playback: stops it if playing; otherwise resolves the selected sound's file the
        ' same way as the selection handler and plays it.
        If myMediaPlayer.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            Play_Athan_Btn.BackgroundImage = My.Resources.Play_24
            myMediaPlayer.Ctlcontrols.stop()
        Else
            Dim Base_Url = DoQuery("Azan_Snd", " Where Name='" & Replace(Azan_Snd_CmbBx.Text, "'", "''") & "'", "Url", False)
            Dim url = User_Profile_Path & "MP3\" & Base_Url
            If System.IO.File.Exists(url) = True Then
                Play_Athan_Btn.BackgroundImage = My.Resources.Pause_24
                myMediaPlayer.URL = url
                myMediaPlayer.Ctlcontrols.play()
            End If
        End If
    End Sub
    Private Sub Athan_Volume_UpDwn_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Athan_Volume_UpDwn.ValueChanged
        myMediaPlayer.settings.volume = Athan_Volume_UpDwn.Value * 10
    End Sub
    Private Sub Athan_Design_CmbBx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Athan_Design_CmbBx.SelectedIndexChanged
        Try
            Dim keyValue As String
            Dim FlashVersion As String
            Dim key As Microsoft.Win32.RegistryKey
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\Macromedia\FlashPlayer")
            ' With no player registry key, only designs at index 0 and 1 lead to a prompt to
            ' download the player.
            If key Is Nothing Then
                If Athan_Design_CmbBx.SelectedIndex = 0 Or Athan_Design_CmbBx.SelectedIndex = 1 Then
                    If MsgBox("عرض الجرافيكس يحتاج الى مشغل فلاش" & vbCrLf & "هل تريد تحميله الآن", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        System.Diagnostics.Process.Start("http://get.adobe.com/flashplayer/")
                    End If
                End If
            Else
                keyValue = key.GetValue("CurrentVersion").ToString()
                ' Only the part before the first comma is kept as the major version: "11,2,202"
                ' gives 11, which is below 12 and triggers the update prompt.
                FlashVersion = keyValue.Split(","c)(0)
                key.Close()
                If CInt(FlashVersion) < 12 Then
                    If MsgBox("تحديث مشغل فلاش للإصدار 15 ليعمل شكل الآذان بكفاءة " & vbCrLf & "هل تريد تحميله الآن", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        System.Diagnostics.Process.Start("http://get.adobe.com/flashplayer/")
                    End If
                End If
            End If
        Catch ex As Exception
            ' A missing CurrentVersion value or a non-numeric version ends up here; the error is
            ' shown and the download prompt follows.
            MsgBox(ex.Message)
            If MsgBox("عرض الجرافيكس يحتاج الى مشغل فلاش" & vbCrLf & "هل تريد تحميله الآن", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                System.Diagnostics.Process.Start("http://get.adobe.com/flashplayer/")
            End If
        End Try
    End Sub
End Class
