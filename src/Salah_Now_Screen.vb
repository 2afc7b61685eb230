' Draws a full-screen prayer screen with a background image, a rotating ornament and a
' half-transparent second ornament. A 100 ms timer advances an angle by one degree per tick and
' invalidates the first ornament's box. That box's Paint handler redraws the ornament at the new
' angle, so one full turn takes 36 seconds.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Public Class Salah_Now_Screen

  Private Sub Salah_Now_Screen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    Location = New Point(0, 0)
    BackgroundImageLayout = ImageLayout.Stretch
    Width = Screen.PrimaryScreen.WorkingArea.Width
    Height = Screen.PrimaryScreen.WorkingArea.Height
    BackgroundImage = My.Resources.Front_of_Sheikh_Zayed_Mosque
    Me.Visible = True


    Timer1.Enabled = True
    Timer1.Interval = 100

    Ornament1_PicBx.Image = Nothing
    Ornament1_PicBx.Location = New Point(0, 0)
    Ornament1_PicBx.Width = 695
    Ornament1_PicBx.Height = 695

    Ornament2_PicBx.Image = ChangeOpacity(Ornament2_PicBx.Image, 0.5!)


    ' Puts the box's top-left corner at the form's centre; a 1920x1040 form gives (960, 520).
    Ornament2_PicBx.Location = New Point((Me.Width \ 2), (Me.Height \ 2))
    Ornament2_PicBx.Width = 695
    Ornament2_PicBx.Height = 695

    Athan_Phrase_PicBx.Width = 100
    Athan_Phrase_PicBx.Height = 100
    Athan_Phrase_PicBx.Location = New Point((Me.Width \ 2), (Me.Height \ 2))
    Azan_name_Now_Lbl.Text = "حان الآن موعد اذان العصر"
    Azan_name_Now_Lbl.Text &= vbNewLine & "حسب التوقيت المحلى لمدينة القاهرة"
    Azan_name_Now_Lbl.Location = New Point(Me.Width - 900, 100)
    Azan_name_Now_Lbl.Font = New Font("Arial", 40, FontStyle.Bold, GraphicsUnit.Pixel)
    Azan_name_Now_Lbl.ForeColor = Color.Beige


  End Sub

  ''' <summary>
  ''' Copies img into a new bitmap of the same size. Matrix33 scales each pixel's alpha, so 0.5
  ''' halves it and 1 leaves it unchanged. The caller owns the returned bitmap.
  ''' </summary>
  Public Shared Function ChangeOpacity(img As Image, opacityvalue As Single) As Bitmap
    Dim bmp As New Bitmap(img.Width, img.Height)
    Dim g As Graphics = Graphics.FromImage(bmp)
    Dim colormatrix As New ColorMatrix()
    colormatrix.Matrix33 = opacityvalue
    Dim imgAttribute As New ImageAttributes()
    imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
    g.DrawImage(img, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, img.Width, img.Height, _
                          GraphicsUnit.Pixel, imgAttribute)
    g.Dispose()
    Return bmp
  End Function

  Dim i As Integer = 0
  ' Read once: each read of the resource property makes a new bitmap.
  Dim Ornament As Image = My.Resources.ornaments2
  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    i = i + 1
    ' Wrapping at 360 keeps the angle between 0 and 359.
    If i = 360 Then
      i = 0
    End If
    Ornament1_PicBx.Invalidate()
  End Sub

  Private Sub Ornament1_PicBx_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Ornament1_PicBx.Paint
    With e.Graphics
      ' Each point is scaled by 0.7, then shifted left and up by half the box (347 px for 695).
      ' Because of Append, it is then rotated by i degrees about the box's top-left corner.
      .TranslateTransform(-Ornament1_PicBx.Width \ 2, -Ornament1_PicBx.Height \ 2)

      .ScaleTransform(0.7!, 0.7!)
      .RotateTransform(i, MatrixOrder.Append)
      .DrawImage(Ornament, Ornament1_PicBx.Location)
    End With
  End Sub

End Class
