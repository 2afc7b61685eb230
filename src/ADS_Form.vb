' Shows a notification in the bottom-right corner of the primary screen, looks up the chosen
' sound's file through two settings queries, and plays it from the user profile's MP3 folder.
' Closing the form stops the sound, and the details button opens the URL in the text box.
Imports WMPLib

Public Class ADS_Form


    Private WithEvents Player As New WindowsMediaPlayer()


    Private Sub ADS_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Top = -1
        ' Keeps a 5-pixel margin: with a working area 1920 wide and a form 300 wide, the form's
        ' left edge lands at 1615.
        Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5, Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 5)

        ' music
        Dim Name = DoQuery("General_Settings", " Where Name='Notification_Snd_Name'", "Value", False)

        ' Doubling single quotes keeps the sound name inside the SQL string literal.
        Dim File = DoQuery("Notification_Snds", " Where Name='" & Replace("" & Name, "'", "''") & "'", "Value", False)

        Player.URL = User_Profile_Path & "\MP3\" & File.ToString
        Player.controls.play()
    End Sub

    Private Sub Exit_Lbl_Click(sender As Object, e As EventArgs) Handles Exit_Lbl.Click
        Me.Close()
    End Sub

    Private Sub ADS_Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the sound however the form closes, including through the Exit label.
        Player.controls.stop()
    End Sub

    Private Sub Details_Btn_Click(sender As Object, e As EventArgs) Handles Details_Btn.Click
        If Not IsNothing(Download_Url_TxtBx.Text) Then
            ' Stripping the prefix first, in any letter case, keeps it from being added twice. A
            ' secure link keeps its own prefix.
            Download_Url_TxtBx.Text = Replace(Download_Url_TxtBx.Text, "http://", "", Compare:=CompareMethod.Text)
            Process.Start(If(Trim(Download_Url_TxtBx.Text).StartsWith("https://", StringComparison.OrdinalIgnoreCase), "", "http://") & Trim(Download_Url_TxtBx.Text))
        End If

    End Sub
End Class
