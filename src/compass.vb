' Shows a compass dial rotated to a heading in degrees, shows the number with a degree sign and
' names the matching compass point. tick makes a rotated copy of the dial resource, puts it into
' the picture box and disposes the image it replaced. The form stays on top of other windows once
' it has loaded.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class compass
    Public Function rotateImage(bitmap As Bitmap, angle As Single) As Bitmap

        ' The canvas keeps the source size, so the corners of a rotated image are cut off.
        Dim retBitmap As Bitmap = New Bitmap(bitmap.Width, bitmap.Height)

        Dim g As Graphics = Graphics.FromImage(retBitmap)

        g.TranslateTransform(bitmap.Width / 2, bitmap.Height / 2)

        ' The translations around this line make the rotation turn about the image centre rather
        ' than its top-left corner.
        g.RotateTransform(-angle)

        g.TranslateTransform(-bitmap.Width / 2, -bitmap.Height / 2)

        g.DrawImage(bitmap, New Point(0, 0))
        g.Dispose()

        Return retBitmap
    End Function
    Public Sub tick(dir)
        Dim dial As Bitmap = My.Resources.compas_t16023
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = rotateImage(dial, dir)
        dial.Dispose()
        If old IsNot Nothing Then old.Dispose()
        TextBox2.Text = dir & "°"
        If dir < 45 Then Label2.Text = "N"
        If dir < 90 And dir >= 45 Then Label2.Text = "NE"
        If dir < 135 And dir >= 90 Then Label2.Text = "E"
        If dir < 180 And dir >= 135 Then Label2.Text = "SE"
        If dir < 225 And dir >= 180 Then Label2.Text = "S"
        If dir < 270 And dir >= 225 Then Label2.Text = "SW"
        If dir < 315 And dir >= 270 Then Label2.Text = "W"
        ' This range is narrower than the others: 330 up to 360 already counts as N, so 340 gives
        ' N.
        If dir < 330 And dir >= 315 Then Label2.Text = "NW"
        If dir < 361 And dir >= 330 Then Label2.Text = "N"
    End Sub

    Private Sub compass_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
    End Sub
End Class
