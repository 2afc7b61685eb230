' Shows the alert when a prayer time arrives, using the layout chosen by the Athan_Design setting.
' Load picks the design and falls back to design 3 when the movie file is missing. If the registry
' has no Flash player key, it offers a download before sizing the form. Design 3 skips the movie
' and only shows a tray balloon tip. After that the movie drives the form through FSCommand, and
' closing the form calls Build_Txts.
Imports Microsoft.Win32
Imports System
Imports System.Drawing
Imports AxShockwaveFlashObjects
Public Class Salah_Now_Flash

  Private Sub Salah_Now_Flash_FormClosed(sender As Object, e As System.EventArgs) Handles Me.FormClosed
    Call Build_Txts()
  End Sub

  Private Sub Salah_Now_Flash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      Call SDF(False)
      TopMost = True
      Dim Athan_Design = DoQuery("General_Settings", " Where Name='Athan_Design'", "Value", False)
      ' Without Prayer_Now.swf in the user profile folder there is nothing to play, so design 3,
      ' the balloon tip, is forced.
      If (IO.File.Exists(User_Profile_Path & "Prayer_Now.swf")) Then
        If Athan_Design <> 3 Then
          Pray_Now_Flash.Movie = User_Profile_Path & "Prayer_Now.swf"
        Else
          Me.Width = 1
          Me.Height = 1
        End If
      Else
        Athan_Design = 3
      End If

      Dim reg = Registry.LocalMachine.OpenSubKey("SOFTWARE\Macromedia\FlashPlayer")
      If reg Is Nothing Then
        ' Only designs 0 and 1 need the player. If the user declines, the settings form is
        ' embedded in the main form, and Load ends early only when the main form was hidden.
        If Athan_Design = 0 Or Athan_Design = 1 Then
          Dim Choice = MsgBox("عرض الجرافيكس يحتاج الى مشغل فلاش" & vbNewLine & "هل تريد تحميله الآن", MsgBoxStyle.YesNo)
          If Choice = MsgBoxResult.Yes Then
            Process.Start("http://get.adobe.com/flashplayer/")
          Else
            Form_Embd = Settings_Prayer_Mins_Form
            If Main_Form.Visible = False Then
              Main_Form.Show()
              Exit Sub
            Else
              Shw_Embd_Form(Settings_Prayer_Mins_Form, Main_Form)
            End If
          End If
        End If
      End If
      reg?.Close()

      If Athan_Design = 0 Then
        Me.Location = New Point(0, 0)
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        Pray_Now_Flash.Width = Screen.PrimaryScreen.WorkingArea.Width
        Pray_Now_Flash.Height = Screen.PrimaryScreen.WorkingArea.Height
      ElseIf Athan_Design = 1 Then
        Me.Width = 300
        Me.Height = 300
        ' Bottom-right corner with a 5 px margin; for a 1920x1040 work area the 300x300 form lands
        ' at (1615, 735).
        Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5, Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 5)
        Pray_Now_Flash.Width = Me.Width
        Pray_Now_Flash.Height = Me.Height
      ElseIf Athan_Design = 2 Then

      ElseIf Athan_Design = 3 Then
        Me.Hide()
        Me.Visible = False
        ' Showing makes the form visible once Load returns, so it is hidden again after that.
        BeginInvoke(New MethodInvoker(AddressOf Hide))
        Bubble.NotifyIcon1.Visible = True
        Bubble.NotifyIcon1.BalloonTipTitle = "حان الآن موعد صلاة" + _NextPrayer.Text
        Bubble.NotifyIcon1.BalloonTipText = "حسب التوقيت المحلي لمدينة " & DoQuery("settings", " Where Name='City_Name'", "Value", False)
        Bubble.NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
        Bubble.NotifyIcon1.ShowBalloonTip(3)
      End If

    Catch ex As Exception
      'open flash player download page if not installed
      Dim Choice = MsgBox("عرض الجرافيكس يحتاج الى مشغل فلاش" & vbNewLine & "هل تريد تحميله الآن", MsgBoxStyle.YesNo)
      ' Any exception in Load reaches this prompt, whatever caused it; declining shows a note that
      ' a restart may be needed.
      If Choice = MsgBoxResult.Yes Then
        Process.Start("http://get.adobe.com/flashplayer/")
      Else
        MsgBox("اذا قمت بتحميله فقد تحتاج الى اعادة تشغيل الجهاز")
      End If
    End Try

  End Sub

  ''' <summary>
  ''' "Close" and "Minimize" are the only commands handled; any other string from the movie is
  ''' ignored.
  ''' </summary>
  Private Sub Pray_Now_Flash_FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent) Handles Pray_Now_Flash.FSCommand
    If e.command = "Close" Then
      GC.SuppressFinalize(Me)
      FlushMemory()
      Close()
    ElseIf e.command = "Minimize" Then
      FlushMemory()
      MinimizeBox = True
      WindowState = FormWindowState.Minimized
    End If
  End Sub
End Class
