''' <summary>
''' Loads the General_Settings rows into the controls when the form opens, writes them back on Save,
''' then shows, recreates or closes the notifier form to match the circle setting. The shared
''' Start_Timer_Notifier flag is cleared on load and set again on close, so the notifier timer stays
''' paused for as long as this form is open.
''' </summary>
Public Class Settings_Other_Form
    Private Sub Settings_Other_Form_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Start_Timer_Notifier = True
    End Sub

    Private Sub Settings_Other_Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each value is converted implicitly to its control's type; if a read or conversion
        ' throws, the message box shows and the controls after it keep their designer defaults.
        Try
            'Pause the Timer_Notifier
            Start_Timer_Notifier = False

            SDF(False)

            ' Save writes CheckState as its enum number (0 unchecked, 1 checked, 2 indeterminate),
            ' so the stored value converts straight back here.
            Startup_Windows_ChkBx.CheckState = DoQuery("General_Settings", " Where Name=N'Startup_Windows'", "Value", False)
            Enable_Notification_Circle_ChkBx.CheckState = DoQuery("General_Settings", " Where Name=N'Enable_Notification_Circle'", "Value", False)
            Notification_Circle_Location_CmbBx.SelectedIndex = DoQuery("General_Settings", " Where Name=N'Notification_Circle_Location'", "Value", False)
            Glowing_Circle_AT_NumUpDwn.Text = DoQuery("General_Settings", " Where Name=N'Glow_At'", "Value", False)
            ' Opacity is stored as a fraction and the trackbar holds tenths, e.g. 0.7 becomes 7
            ' here and Save writes 7 / 10 = 0.7 back.
            Circle_Opacity_TrkBr.Value = DoQuery("General_Settings", " Where Name=N'Circle_Opacity'", "Value", False) * 10
            Hide_With_Min_NumUpDwn.Value = DoQuery("General_Settings", " Where Name=N'Hide_Do3aa_With_XMin'", "Value", False)
            Enable_Show_Do3aa_ChkBx.CheckState = DoQuery("General_Settings", " Where Name=N'Enable_Show_Do3aa'", "Value", False)
            Show_Do3aa_XMins_NumUpDwn.Value = DoQuery("General_Settings", " Where Name=N'Show_Do3aa_XMins'", "Value", False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Save_Btn_Click(sender As Object, e As EventArgs) Handles Save_Btn.Click
        ExecuteQuery("Update General_Settings SET Value='" & Startup_Windows_ChkBx.CheckState & "' Where Name='Startup_Windows'")
        ExecuteQuery("Update General_Settings SET Value='" & Enable_Notification_Circle_ChkBx.CheckState & "' Where Name='Enable_Notification_Circle'")
        ExecuteQuery("Update General_Settings SET Value='" & Notification_Circle_Location_CmbBx.SelectedIndex & "' Where Name='Notification_Circle_Location'")
        ' Single quotes are doubled so the typed text stays inside the SQL string literal.
        ExecuteQuery("Update General_Settings SET Value='" & Glowing_Circle_AT_NumUpDwn.Text.Replace("'", "''") & "' Where Name='Glow_At'")
        ExecuteQuery("Update General_Settings SET Value='" & Circle_Opacity_TrkBr.Value / 10 & "' Where Name='Circle_Opacity'")
        ExecuteQuery("Update General_Settings SET Value='" & Enable_Show_Do3aa_ChkBx.CheckState & "' Where Name='Enable_Show_Do3aa'")
        ExecuteQuery("Update General_Settings SET Value='" & Show_Do3aa_XMins_NumUpDwn.Value & "' Where Name='Show_Do3aa_XMins'")
        ExecuteQuery("Update General_Settings SET Value='" & Hide_With_Min_NumUpDwn.Value & "' Where Name='Hide_Do3aa_With_XMin'")

        MsgBox("تم الحفظ")
        ' Closing disposes the default form instance, so setting Visible afterwards shows a new
        ' instance in place of the old one.
        If Notifier_Form.Visible Then Notifier_Form.Close() : Notifier_Form.Visible = True
        ' When the circle is enabled the notifier is shown even if it was hidden before; otherwise
        ' any open instance is closed.
        If Enable_Notification_Circle_ChkBx.CheckState = CheckState.Checked Then Notifier_Form.Visible = True Else Notifier_Form.Close()

        Bubble.Bad_Time_Changed(Now, Now, True)
    End Sub
End Class
