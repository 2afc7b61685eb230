Imports System.Drawing.Drawing2D
''' <summary>
''' The ring on Notifier_Form: Value is the percent (0 to 100) of the time between the two
''' prayers that has passed, and the ring's filled part is drawn in ForeColor.
''' </summary>
Public Class CircleProgressBar
    Inherits Control

    Private _Value As Integer
    Private stacked As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    Public Property Value As Integer
        Get
            Return _Value
        End Get
        Set(ByVal value As Integer)
            _Value = Math.Max(0, Math.Min(100, value))
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnForeColorChanged(ByVal e As EventArgs)
        MyBase.OnForeColorChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Not stacked Then
            ' The ring lies under the labels that the form places on it. Bringing the parent's
            ' controls to the front from the last to the first keeps their order and stacks
            ' their windows by it.
            stacked = True
            For Each sibling As Control In Parent.Controls.Cast(Of Control)().Reverse().ToArray()
                sibling.BringToFront()
            Next
        End If
        Dim thickness As Integer = 10
        Dim ring As New Rectangle(thickness \ 2, thickness \ 2, Width - thickness - 1, Height - thickness - 1)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        Using track As New Pen(Color.Gainsboro, thickness), fill As New Pen(ForeColor, thickness)
            e.Graphics.DrawEllipse(track, ring)
            ' The filled arc starts at the top and runs clockwise.
            If _Value > 0 Then e.Graphics.DrawArc(fill, ring, -90, _Value * 360.0F / 100)
        End Using
    End Sub
End Class
