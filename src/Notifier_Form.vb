' Shows a small always-on-top circle that counts down to the next prayer and can be dragged around
' the screen. On load it reads the placement, glow threshold and opacity from General_Settings and
' calls Next_Prayer. It then runs two timers. Timer_Prayer ticks once a second and updates the
' remaining time, the progress percentage and the colour. Timer_Notifier ticks every 35 ms and
' invalidates the form, so Paint redraws a pulsing ring. The tick handler and Paint share rota, x,
' y, cx and cy, and the context-menu items turn the pulse off through Start_Timer_Notifier.
Imports System.Drawing.Drawing2D
Public Class Notifier_Form
    ''' <summary>
    ''' MouseIsDown and MouseIsDownLoc are late-bound and carry the drag state between MouseMove and
    ''' MouseUp.
    ''' </summary>
    Dim MouseIsDown
    Dim MouseIsDownLoc
    ''' <summary>
    ''' Glow_At is the number of minutes before the next prayer at which the bar turns red and the
    ''' pulse may run. It is reloaded on load and whenever a new interval starts.
    ''' </summary>
    Public Glow_At
    ''' <summary>
    ''' Holds the time of the previous Timer_Prayer tick, which is compared with Now to detect clock
    ''' jumps.
    ''' </summary>
    Dim Prv_Time_Now As DateTime = Now
    Dim clock As ClockPanel
    Dim g As System.Drawing.Graphics = Me.CreateGraphics()
    Dim offsetvalue As Integer = 140
    Dim x, y, cx, cy As Integer
    ''' <summary>
    ''' Paint adds rota times 0.1 to the ring's pen width on each frame, and the sign of rota flips
    ''' at the limits.
    ''' </summary>
    Dim rota As Integer = 0
    ''' <summary>
    ''' On the first left-button move the grab point is recorded, and each later move shifts the
    ''' form by the pointer's offset from it. For example, a grab at (40,30) with the pointer now at
    ''' (45,28) moves the form 5 right and 2 up.
    ''' </summary>
    Private Sub Notifier_Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, CircleProgressBar.MouseMove, Next_Prayer_Lbl.MouseMove, Prv_Prayer_Lbl.MouseMove, Next_Prayer_Left_Lbl.MouseMove, Prv_Prayer_Left_Lbl.MouseMove, Hr.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            If MouseIsDown = False Then
                MouseIsDown = True
                MouseIsDownLoc = New System.Drawing.Point(e.X, e.Y)
            End If
            Me.Location = New System.Drawing.Point(Me.Location.X + e.X - MouseIsDownLoc.X, Me.Location.Y + e.Y - MouseIsDownLoc.Y)
        End If
    End Sub
    Private Sub Notifier_Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, CircleProgressBar.MouseUp, Next_Prayer_Lbl.MouseUp, Prv_Prayer_Lbl.MouseUp, Next_Prayer_Left_Lbl.MouseUp, Prv_Prayer_Left_Lbl.MouseUp, Hr.MouseUp
        ' Clearing the flag makes the next left-button drag record a fresh grab point.
        MouseIsDown = False
    End Sub

    Private Sub Notifier_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' Loc picks the position: 0 top right, 1 bottom right, 2 top left, 3 bottom left, 4 top
        ' centre. Any other value keeps the designer location.
        Dim Loc = DoQuery("General_Settings", " Where Name=N'Notification_Circle_Location'", "Value")

        Glow_At = DoQuery("General_Settings", " Where Name=N'Glow_At'", "Value")
        If Loc = 0 Then
            Me.Location = New System.Drawing.Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5, 10)
        ElseIf Loc = 1 Then
            Me.Location = New System.Drawing.Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 5)
        ElseIf Loc = 2 Then
            Me.Location = New System.Drawing.Point(10, 10)
        ElseIf Loc = 3 Then
            Me.Location = New System.Drawing.Point(10, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 5)
        ElseIf Loc = 4 Then

            ' Only the left edge is set to half the width, so the circle sits just right of the
            ' centre line.
            Me.Location = New System.Drawing.Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width / 2, 10)
        End If

        Clr_ALL_Lbls()
        ' Double buffering, together with painting only in WM_PAINT, keeps the 35 ms ring redraws
        ' from flickering.
        Me.SetStyle(ControlStyles.DoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
        Me.UpdateStyles()
        Call SDF()
        Me.Text = My.Application.Info.ProductName
        Next_Prayer_Lbl.Font = New System.Drawing.Font("Arial", 20, System.Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
        Next_Prayer_Lbl.ForeColor = Color.FromArgb(14, 122, 191)
        Next_Prayer_Left_Lbl.Font = New System.Drawing.Font("Arial", 18, System.Drawing.FontStyle.Regular, GraphicsUnit.Pixel)
        Next_Prayer_Left_Lbl.ForeColor = Color.FromArgb(86, 156, 227)

        Hr.Font = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
        Hr.ForeColor = Color.FromArgb(0, 77, 96)

        Prv_Prayer_Lbl.Font = New System.Drawing.Font("Arial", 15, System.Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
        Prv_Prayer_Lbl.ForeColor = Color.FromArgb(21, 153, 42)

        Prv_Prayer_Left_Lbl.Font = New System.Drawing.Font("Arial", 13, System.Drawing.FontStyle.Bold, GraphicsUnit.Pixel)
        Prv_Prayer_Left_Lbl.ForeColor = Color.FromArgb(131, 186, 31)
        ' MouseEnter raises opacity to 0.9, and MouseLeave restores this stored value.
        Me.Opacity = DoQuery("General_Settings", " Where Name=N'Circle_Opacity'", "Value")

        ' Next_Prayer is given the coordinates, the time zone and both name labels. The tick
        ' handler then reads Nxt_Salat_Time and Prv_Salat_Time.
        Call Next_Prayer(Get_Lo_La(0), Get_Lo_La(1), Get_tz, Prv_Prayer_Lbl, Next_Prayer_Lbl)
        Timer_Prayer.Start()
        Timer_Prayer.Enabled = True
        Timer_Prayer.Interval = 1000
        Timer_Notifier.Start()
        Timer_Notifier.Enabled = True
        Timer_Notifier.Interval = 35
        ' A step of 10 changes the pen width by 1 on each frame.
        rota = 10
    End Sub
    Private Sub Notifier_Form_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseEnter, CircleProgressBar.MouseEnter
        Me.Opacity = 0.9
    End Sub
    Private Sub Notifier_Form_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MouseLeave, CircleProgressBar.MouseLeave
        Me.Opacity = DoQuery("General_Settings", " Where Name=N'Circle_Opacity'", "Value")
    End Sub
    Private Sub Timer_Prayer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Prayer.Tick
        Dim Time_left As TimeSpan = Nxt_Salat_Time - Now
        ' bounds_hours_min is the whole span between the previous and the next prayer.
        Dim bounds_hours_min As TimeSpan = Nxt_Salat_Time - Prv_Salat_Time
        ' A new interval starts when the next prayer time is reached, or when the clock moved more
        ' than 10 s between ticks. In that case the bar resets, the prayers are recomputed and the
        ' pulse stops.
        If Time_left.TotalMilliseconds <= 0 Or Bad_Time_Changed(Prv_Time_Now, Now) Then
            Glow_At = DoQuery("General_Settings", " Where Name=N'Glow_At'", "Value")
            CircleProgressBar.Value = 0
            Call Next_Prayer(Get_Lo_La(0), Get_Lo_La(1), Get_tz, Prv_Prayer_Lbl, Next_Prayer_Lbl)
            Timer_Notifier.Stop()
            Timer_Notifier.Enabled = False
            rota = 10
            x = 12
            y = 12
            cx = 135
            cy = 135
            g.IsVisible(x, y)

        Else
            ' The bands are tested in order: within Glow_At minutes red, within 15 minutes orange,
            ' progress at most 40 sea green, otherwise blue. With Glow_At at 5 and 12 minutes
            ' left, orange is chosen. The progress test sees the previous tick's value, because
            ' Value is set further down.
            If Time_left.TotalMinutes <= Glow_At Then
                CircleProgressBar.ForeColor = Color.FromArgb(237, 28, 36)

            ElseIf Time_left.TotalMinutes <= 15 Then
                CircleProgressBar.ForeColor = Color.FromArgb(255, 127, 39)
            ElseIf CircleProgressBar.Value <= 40 Then
                CircleProgressBar.ForeColor = Color.LightSeaGreen
            Else
                CircleProgressBar.ForeColor = Color.FromArgb(255, 33, 157, 198)
            End If

            Timer_Notifier.Start()
            ' The pulse runs only inside the glow window, while Main_Form is hidden and
            ' Start_Timer_Notifier is True. Outside the window rota drops to 2 and the timer is
            ' disabled.
            If Time_left.TotalMinutes <= Glow_At Then
                If Not Main_Form.Visible Then
                    If Start_Timer_Notifier = True Then
                        If Timer_Notifier.Enabled = False Then
                            Timer_Notifier.Enabled = True
                        End If
                    Else
                        Timer_Notifier.Enabled = False
                    End If
                    rota = 10
                    x = 12
                    y = 12
                    cx = 135
                    cy = 135
                    g.IsVisible(x, y)
                Else
                    Timer_Notifier.Enabled = False
                End If
            Else
                rota = 2
                x = 12
                y = 12
                cx = 135
                cy = 135
                Timer_Notifier.Enabled = False
                g.IsVisible(x, y)
            End If




            ' This is the time elapsed since the previous prayer, shown in the lower label.
            Dim TimeSpn_Now As TimeSpan = Now - Prv_Salat_Time

            Next_Prayer_Left_Lbl.Text = Time_left.ToString("hh\:mm\:ss")

            Hr.Text = "___________"
            Prv_Prayer_Left_Lbl.Text = TimeSpn_Now.ToString("hh\:mm\:ss")
            Try
                ' Progress is the elapsed share of the interval. A 10800 s interval with 2700 s
                ' left gives (10800-2700)*100/10800 = 75. If the assignment throws, for instance
                ' when NaN from a zero interval cannot be converted to Integer, Nxt_Salat_Time is
                ' set to Now so the next tick recomputes.
                CircleProgressBar.Value = (((bounds_hours_min.TotalSeconds - Time_left.TotalSeconds) * 100) / bounds_hours_min.TotalSeconds)
            Catch ex As Exception
                Nxt_Salat_Time = Now

            End Try

        End If
        ' Saved after every tick, so consecutive ticks, normally about 1000 ms apart, are
        ' compared.
        Prv_Time_Now = Now
    End Sub
    ''' <summary>
    ''' Returns True, and calls FlushMemory, when the two times differ by more than 10 s in either
    ''' direction. For example, a 12 s gap or a clock set back one minute both count.
    ''' </summary>
    Private Function Bad_Time_Changed(ByVal Prv_Time, ByVal Now_Time) As Boolean
        Dim D As TimeSpan = (Now_Time - Prv_Time)
        If D.TotalMilliseconds > 10000 Or D.TotalMilliseconds < -10000 Then
            Call FlushMemory()
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub Notifier_Form_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Pen_Width is Static, so it persists across Paint calls. Being an Integer, each
        ' fractional addition is rounded on assignment.
        Static Pen_Width As Integer
        Dim g As Graphics = e.Graphics
        ' A grey disc 150 pixels across is drawn at (0,20). The ring is drawn inside it at (8,28),
        ' cx by cy in size.
        g.FillEllipse(Brushes.LightGray, 0, 20, 150, 150)
        Dim myPen As System.Drawing.Pen = System.Drawing.Pens.Wheat
        g.DrawEllipse(myPen, 0, 20, 150, 150)

        x = 8
        y = 28
        ' The gradient spans the whole client area, with red and orange as the surround colours.
        Dim thick_Brush As New PathGradientBrush(New Point() {New Point(0, 0), New Point(0, Me.ClientRectangle.Height), New Point(Me.ClientRectangle.Width, Me.ClientRectangle.Height), New Point(Me.ClientRectangle.Width, 0)}) With {.SurroundColors = {Color.FromArgb(237, 28, 36), Color.FromArgb(255, 127, 39)}}
        Dim thick As New Pen(thick_Brush, Pen_Width)
        thick.DashCap = DashCap.Round
        g.SmoothingMode = SmoothingMode.AntiAlias

        g.DrawEllipse(thick, x, y, cx, cy)
        thick.Dispose()
        thick_Brush.Dispose()
        Me.BringToFront()
        ' With rota at 10 and starting from 0, the width steps 1, 2, … 10. At 10 or above, or at 0
        ' or below, rota flips sign so the width oscillates.
        Pen_Width = Pen_Width + (rota * 0.1)
        ' A width past 10.27 is stepped back once before the direction test.
        If Pen_Width >= 10.27 Then
            Pen_Width = Pen_Width - (rota * 0.1)

        End If
        If Pen_Width >= 10 Then
            rota = -rota
        ElseIf Pen_Width <= 0 Then
            rota = -rota
        End If
    End Sub
    Private Sub Timer_Notifier_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Notifier.Tick
        ' The tick only requests a repaint; all the animation happens in Paint.
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' Calls FlushMemory, then blanks every Label placed directly on the form.
    ''' </summary>
    Private Sub Clr_ALL_Lbls()
        Call FlushMemory()
        For Each R As Label In Me.Controls.OfType(Of Label)()
            R.Text = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Shares the MouseUp events with the drag handler. On a right click it captions the location
    ''' item with City - Country from the settings table, then opens the menu at the click point.
    ''' </summary>
    Private Sub Show_Menu_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, CircleProgressBar.MouseUp, Next_Prayer_Lbl.MouseUp, Prv_Prayer_Lbl.MouseUp, Next_Prayer_Left_Lbl.MouseUp, Prv_Prayer_Left_Lbl.MouseUp, Hr.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim Country, City As Object
            Country = DoQuery("settings", " Where Name='Country_Code'", "Value")
            City = DoQuery("settings", " Where Name='City_Name'", "Value")
            Settings_Location.Text = City & " - " & Country
            ContextMenuStrip1.Show(Me, e.Location)
        End If
    End Sub

    Private Sub Settings_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Settings_Location.Click
        ' Each settings item clears Start_Timer_Notifier and stops the pulse, then sets Form_Embd.
        ' It shows Main_Form if hidden, and otherwise embeds the form directly with Shw_Embd_Form.
        Start_Timer_Notifier = False
        Timer_Notifier.Enabled = False
        Timer_Notifier.Stop()
        Form_Embd = Settings_Location_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        Else
            Shw_Embd_Form(Settings_Location_Form, Main_Form)
        End If
    End Sub
    Private Sub Settings_Other_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Settings_Other.Click
        Start_Timer_Notifier = False
        Timer_Notifier.Enabled = False
        Timer_Notifier.Stop()
        Form_Embd = Settings_Other_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        Else
            Shw_Embd_Form(Settings_Other_Form, Main_Form)
        End If


    End Sub
    Private Sub Notification_Settings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Notification_Settings.Click
        Start_Timer_Notifier = False
        Timer_Notifier.Enabled = False
        Timer_Notifier.Stop()

        Form_Embd = Settings_Prayer_Mins_Form
        If Not Main_Form.Visible Then
            Main_Form.Show()
        Else
            Shw_Embd_Form(Settings_Prayer_Mins_Form, Main_Form)
        End If
    End Sub
    Private Sub Hide_Circle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Hide_Circle.Click
        FlushMemory()
        ' After the circle closes, a balloon tip is shown from Bubble's tray icon.
        Me.Close()
        Bubble.NotifyIcon1.BalloonTipTitle = "صَلاتِي أولاً"
        Bubble.NotifyIcon1.BalloonTipText = "النقر بالزر الأيمن لتشغيل البرنامج"
        Bubble.NotifyIcon1.ShowBalloonTip(3)
    End Sub
End Class
