' Shows one unseen quote in a topmost, draggable window near the bottom-right of the primary
' screen, shrinking its bold font until the text fits the label. On load the quote is picked
' first, then a background worker plays a configured notification sound and counts a configured
' number of minutes down on a label; the countdown freezes while the pause box is checked. When
' the countdown ends or the exit label is clicked, Bubble.Bad_Time_Changed is called and the form
' closes, and closing stops the sound. Once every quote has been seen, all are reset to unseen and
' the form closes without showing one.
Imports WMPLib
Public Class MsgBx_Form
    ''' <summary>
    ''' MouseIsDown marks a drag in progress and MouseIsDownLoc keeps the cursor position inside the
    ''' form where the drag began; MouseUp clears the flag so the next drag records a new grab
    ''' point.
    ''' </summary>
    Dim MouseIsDown, MouseIsDownLoc
    Private WithEvents Player As WindowsMediaPlayer = New WindowsMediaPlayerClass
    Private Sub MsgBx_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            TopMost = True
            SDF(False)
            ' Places the form at the right edge of the working area, with its bottom edge 40
            ' pixels above the working area's bottom.
            Me.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Me.Width, Screen.PrimaryScreen.WorkingArea.Height - Me.Height - 40)
            CheckForIllegalCrossThreadCalls = False
            showmsg()
            ' showmsg runs before the worker starts, so the quote is chosen and marked seen before
            ' the sound and countdown begin.
            BackgroundWorker1.RunWorkerAsync()
            FlushMemory()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub MsgBx_Form_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Message_Lbl.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If MouseIsDown = False Then
                MouseIsDown = True
                MouseIsDownLoc = New Point(e.X, e.Y)
            End If
            ' Moves the form by the cursor's offset from the grab point, which keeps that point
            ' under the cursor; grabbed at (10,10), an event at (15,12) moves the form 5 right and
            ' 2 down.
            Me.Location = New Point(Me.Location.X + e.X - MouseIsDownLoc.X, Me.Location.Y + e.Y - MouseIsDownLoc.Y)
        End If
    End Sub

    Private Sub MsgBx_Form_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, Message_Lbl.MouseUp
        MouseIsDown = False
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim Notification_Snd_Name = DoQuery("General_Settings", " Where Name='Notification_Snd_Name'", "Value", False)
        ' The sound name read from General_Settings selects the file in Notification_Snds; single
        ' quotes are doubled so the name stays inside the SQL string literal.
        Dim Notification_Snd_File = DoQuery("Notification_Snds", " Where Name='" & Replace(Notification_Snd_Name & "", "'", "''") & "'", "Value", False)
        Player.URL = User_Profile_Path & "\MP3\" & Notification_Snd_File.ToString
        Player.controls.play()
        Dim Hide_Do3aa_Mins = DoQuery("General_Settings", " Where Name='Hide_Do3aa_With_XMin'", "Value", False)
        Dim Hide_At As DateTime = Now.AddMinutes(Hide_Do3aa_Mins)
        Dim Span As TimeSpan = Hide_At - Now

        Dim v As String
        Do
            Span = Hide_At - Now
            v = Span.ToString("hh\:mm\:ss")
            Invoke(Sub() Hide_Within_Lbl.Text = v)
            If Pause_ChkBx.Checked Then
                ' While paused, the deadline is pushed forward by the remaining span on every
                ' pass, so the shown time holds; with 2:30 left, the label stays at 00:02:30 until
                ' the box is unchecked.
                Hide_At = Now.AddMinutes(Span.TotalMinutes)
            Else
                Invoke(Sub() Hide_Within_Lbl.Refresh())
                ' The loop ends once a second or less remains, and the worker's completion then
                ' closes the form.
                If Span.TotalMilliseconds <= 1000 Then
                    Exit Do
                End If
            End If
        Loop
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Bubble.Bad_Time_Changed(Now, Now, True)
        FlushMemory()
        Me.Close()
    End Sub

    Private Sub showmsg()
        Exit_Lbl.Visible = True
        ' Set the controls and assign the starting font size (the value
        ' should be the maximum size allowed for the font in the Label).
        If DoQuery("Quotes", " Where seen is NULL", Nothing, False) = False Then
            ExecuteQuery("Update Quotes SET seen = NULL ")
            Me.Close()
            Exit Sub
        End If
        Dim message As String = DS.Tables("Quotes").Rows(0).Item("post_content")
        Dim id As String = DS.Tables("Quotes").Rows(0).Item("ID")
        ' Marking the first unseen quote as seen makes the next showing pick a different one.
        ExecuteQuery("Update Quotes SET seen=1 Where ID=" & id)
        Dim g As Graphics = Message_Lbl.CreateGraphics()
        Dim fontSize As Single = Message_Lbl.Font.Size
        Dim layoutSize As New SizeF(Message_Lbl.ClientSize.Width, Message_Lbl.ClientSize.Height)
        ' Create a StringFormat for the call to MeasureString.
        Dim format As New StringFormat(StringFormatFlags.LineLimit Or StringFormatFlags.FitBlackBox)
        format.Trimming = StringTrimming.EllipsisCharacter
        format.Alignment = StringAlignment.Near
        format.LineAlignment = StringAlignment.Near
        ' For each font size, calculate the size of the rectangle
        ' containing the text if that text were rendered in this font.
        Dim fnt As Font
        Dim sz As SizeF
        Do
            fnt = New Font(Message_Lbl.Font.FontFamily, fontSize, FontStyle.Bold)
            sz = g.MeasureString(message, fnt, Message_Lbl.ClientSize.Width,
                format)

            ' If the rendered text is bigger than the size of the label,
            ' reduce the font to 90% of the current size and try again.
            If sz.Height > layoutSize.Height Then
                ' Each oversized pass shrinks the font to 90%, e.g. 20 → 18 → 16.2; text wraps at
                ' the label width, so only the height is compared.
                fontSize = (0.9F * fontSize)
                fnt.Dispose()
            Else
                Exit Do
            End If
        Loop
        g.Dispose()

        ' Display the text.
        Message_Lbl.Font = fnt
        Message_Lbl.Text = message
    End Sub
    Private Sub Exit_Lbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Exit_Lbl.Click
        Bubble.Bad_Time_Changed(Now, Now, True)
        Me.Close()
    End Sub

    Private Sub MsgBx_Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Stops the sound whether the form closed through the countdown or the exit label.
        Player.controls.stop()
    End Sub

    Private Sub Copy_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Copy_Btn.Click
        If Not Message_Lbl.Text = "" Then Clipboard.SetText(Message_Lbl.Text)
    End Sub

    Private Sub Message_Lbl_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Message_Lbl.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right-clicking the quote opens the menu at the click point; this MouseUp also clears
            ' the drag flag through the shared handler.
            Right_Click.Show(Me, e.Location)
        End If
    End Sub

    Private Sub Support_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Support_Btn.Click
        Process.Start("https://support.example/help")
    End Sub


End Class
