''' <summary>
''' Draws an analog clock face for the given time onto a fresh 310×310 bitmap, puts the time in the
''' window title and the date in Label1, then swaps the bitmap into PictureBox1. When CheckBox1 is
''' checked, one hour is added before anything is shown. The load handler keeps the form above other
''' windows.
''' </summary>
Public Class Uhr
    Public Sub tick(ByVal h, ByVal m, ByVal s, ByVal day, ByVal mon, ByVal j)

        ' The shift comes first, so the title, the date and the hands all show it; 23 h goes on
        ' to 00 h of the next day.
        If CheckBox1.Checked Then
            h = h + 1
            If h = 24 Then
                ' With 2000 + j, the calendar carries day, month and year over, so 23 h on
                ' 31.12.24 becomes 00 h on 01.01.25.
                Dim nextDay As Date = DateSerial(2000 + j, mon, day).AddDays(1)
                h = "00" : day = nextDay.ToString("dd") : mon = nextDay.ToString("MM") : j = nextDay.ToString("yy")
            End If
        End If
        Label1.Text = day & "." & mon & "." & "20" & j


        Me.Text = h & ":" & m & ":" & s

        Dim clock As Bitmap = New Bitmap(310, 310)
        Dim g As Graphics = Graphics.FromImage(clock)
        Dim f As Font = New Font("Comic Sans MS", 20, FontStyle.Bold)

        Dim hp As Pen = New Pen(Color.BlueViolet, 10)
        Dim sp As Pen = New Pen(Color.BlueViolet, 3)


        hp.EndCap = Drawing2D.LineCap.Triangle
        hp.StartCap = Drawing2D.LineCap.RoundAnchor


        'Versuch einen rundes Zifferblatt nach meinen Vorstellungen zu gestalten
        g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        g.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit

        ' This applies only to the hour hand; the title is already set, so 15 h stays 15 there.
        If h > 12 Then h = h - 12

        g.FillEllipse(Brushes.DarkGray, 1, 1, 308, 308)
        g.FillEllipse(Brushes.Silver, 15, 15, 280, 280)

        Dim z As Integer = 12
        Dim x As Integer
        Dim y As Integer
        Dim angle As Integer
        ' The twelve steps run counterclockwise from the top while z counts down, so 12 sits at
        ' 90°, 11 at 120° and 1 at 420°.
        For angle = 90 To 420 Step 30
            x = 132 + Math.Cos(angle * Math.PI / 180) * 120
            y = 136 - Math.Sin(angle * Math.PI / 180) * 120
            If z = 12 Then
                x = x - 7
            End If


            g.DrawString(Str(z), f, Brushes.Red, x, y)
            z = z - 1

        Next
        f.Dispose()

        For angle = 90 To 450 Step 6
            x = 154 + Math.Cos(angle * Math.PI / 180) * 135
            y = 154 - Math.Sin(angle * Math.PI / 180) * 135
            g.FillEllipse(Brushes.BlueViolet, x, y, 3, 3)
        Next

        ' The hand is drawn pointing right from the dial centre (155,155), and this step, the
        ' rotation and the shift back turn it about that centre.
        g.TranslateTransform(-155, -155)
        ' -90 points the hand at 12, and 3:30 gives 15°, halfway toward 4.
        g.RotateTransform(-90 + h * 30 + m \ 2, Drawing2D.MatrixOrder.Append)
        g.TranslateTransform(155, 155, Drawing2D.MatrixOrder.Append)
        g.DrawLine(hp, 155, 155, 245, 155)
        g.ResetTransform()

        g.TranslateTransform(-155, -155)
        g.RotateTransform(-90 + (m * 6) + s \ 10, Drawing2D.MatrixOrder.Append)
        g.TranslateTransform(155, 155, Drawing2D.MatrixOrder.Append)

        hp.Width = 8
        g.DrawLine(hp, 155, 155, 280, 155)
        hp.Dispose()
        g.ResetTransform()

        g.TranslateTransform(-155, -155)
        g.RotateTransform(-90 + (s * 6), Drawing2D.MatrixOrder.Append)
        g.TranslateTransform(155, 155, Drawing2D.MatrixOrder.Append)
        g.DrawLine(sp, 155, 155, 280, 155)
        sp.Dispose()

        g.FillEllipse(Brushes.Red, 147, 147, 16, 16)
        g.Dispose()

        ' The old bitmap is disposed only after the swap, so the control never paints a disposed
        ' image.
        Dim old As Image = PictureBox1.Image
        PictureBox1.Image = clock
        If old IsNot Nothing Then old.Dispose()
    End Sub
    Private Sub Uhr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TopMost = True
    End Sub
End Class
