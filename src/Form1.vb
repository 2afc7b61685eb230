Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CenterToParent()
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub
    Private X As Double
    Private Sub Form1_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' Each paint adds 0.1 degree to X and wraps it at 360. CInt rounds it, so the drawn angle
        ' moves about one degree every ten paints.
        X += 0.1
        If X >= 360 Then X = 0

        ' The old bitmap is disposed before it is replaced, so only one frame is held at a time.
        Me.BackgroundImage?.Dispose()
        Me.BackgroundImage = DrawProgressBar(e.Graphics, CInt(X))

    End Sub
    Private Function DrawProgressBar(g As Drawing.Graphics, angle As Integer) As Drawing.Bitmap

        Dim bmp As New Drawing.Bitmap(150, 150)
        ' The passed-in Graphics is replaced, so drawing goes onto the bitmap and not the form.
        g = Drawing.Graphics.FromImage(bmp)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        Dim rate As Double = Math.Round(angle * 100 / 360, 1)

        Dim gp As New Drawing.Drawing2D.GraphicsPath
        Dim recInner As New Drawing.Rectangle(0, 0, 150, 150)
        ' The pie starts at 180 degrees (the left side) and sweeps clockwise through angle
        ' degrees.
        gp.AddPie(recInner, 180, angle)

        ' The rectangle is inset 15 pixels on each side, giving a 120 by 120 square at (15,15).
        Dim recOuter As New Drawing.Rectangle(recInner.X + 15,
                                               recInner.Y + 15,
                                               recInner.Width - 30,
                                               recInner.Height - 30)

        g.DrawEllipse(Drawing.Pens.Transparent, recOuter)
        Dim Clip_Region As New Drawing.Region(gp)
        g.Clip = Clip_Region

        ' The path fills in alternate mode, so the area where this smaller pie overlaps the first
        ' stays empty and only a 15-pixel arc band is filled.
        gp.AddPie(recOuter, 180, angle)
        g.FillPath(Brushes.Wheat, gp)
        ' This queues another Paint, which keeps the animation going.
        Me.Invalidate(recInner)
        g.Dispose()
        Clip_Region.Dispose()
        gp.Dispose()
        Return bmp

    End Function
End Class
