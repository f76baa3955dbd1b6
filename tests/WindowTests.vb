' The clock, compass and Info windows, each driven through its own code.
Public Class WindowTests

    ' Colour at a point dist pixels out from the clock's pivot, deg degrees clockwise from 3 o'clock.
    Private Shared Function handPixel(clock As Bitmap, deg As Double, dist As Integer) As Integer
        ' Screen y grows downward, so positive angles turn clockwise; the Double coordinates are
        ' rounded to Integer by implicit conversion, e.g. deg 17, dist 80 reads pixel (232, 178).
        Return clock.GetPixel(155 + dist * Math.Cos(deg * Math.PI / 180), 155 + dist * Math.Sin(deg * Math.PI / 180)).ToArgb()
    End Function

    <Fact>
    Public Sub ClockShowsTimeDateAndHandsAndWinterTimeAddsAnHour()
        Using uhr As New Uhr()
            uhr.tick("15", "35", "19", "23", "03", "26")
            Assert.Equal("15:35:19", uhr.Text)
            Assert.Equal("23.03.2026", uhr.Label1.Text)
            ' 3 o'clock plus 17° for the minutes: the hour hand lies at 17°, not yet at 47°.
            Assert.Equal(Color.BlueViolet.ToArgb(), handPixel(uhr.PictureBox1.Image, 17, 80))
            ' 47° is where the hand lies an hour later, 30° per hour on, which the winter-time
            ' tick below must reach.
            Assert.NotEqual(Color.BlueViolet.ToArgb(), handPixel(uhr.PictureBox1.Image, 47, 80))
            Dim first As Image = uhr.PictureBox1.Image

            uhr.CheckBox1.Checked = True
            uhr.tick("15", "35", "19", "23", "03", "26")
            Assert.Equal("16:35:19", uhr.Text)
            Assert.Equal(Color.BlueViolet.ToArgb(), handPixel(uhr.PictureBox1.Image, 47, 80))
            Assert.NotEqual(Color.BlueViolet.ToArgb(), handPixel(uhr.PictureBox1.Image, 17, 80))
            ' The replaced dial is freed.
            Assert.Throws(Of ArgumentException)(Function() first.Width)

            ' Adding the hour to 23:35 carries into the next day and across the year end, with the
            ' two-digit year read as 20yy.
            uhr.tick("23", "35", "19", "31", "12", "26")
            Assert.Equal("00:35:19", uhr.Text)
            Assert.Equal("01.01.2027", uhr.Label1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CompassShowsCourseAndDirection()
        Using k As New compass()
            k.tick(84.4)
            Assert.Equal("84.4°", k.TextBox2.Text)
            ' The theory below gives 45 as NE and 90 as E, so 84.4 lies in the NE sector rather
            ' than rounding to the nearest point.
            Assert.Equal("NE", k.Label2.Text)
            Dim first As Image = k.PictureBox1.Image
            ' The rotated dial keeps the resource image's size, as rotateImage keeps its input's
            ' size.
            Assert.Equal(Global.GPS.My.Resources.compas_t16023.Size, first.Size)
            ' The next tick frees the replaced image.
            k.tick(84.4)
            Assert.Throws(Of ArgumentException)(Function() first.Width)
        End Using
    End Sub

    <Theory>
    <InlineData(42.0, "N")>
    <InlineData(45.0, "NE")>
    <InlineData(90.0, "E")>
    <InlineData(135.0, "SE")>
    <InlineData(180.0, "S")>
    <InlineData(225.0, "SW")>
    <InlineData(270.0, "W")>
    <InlineData(315.0, "NW")>
    <InlineData(330.0, "N")>
    Public Sub CompassNamesEachSector(course As Double, direction As String)
        Using k As New compass()
            ' Cleared first so a name left from construction cannot make the assertion pass.
            k.Label2.Text = ""
            k.tick(course)
            Assert.Equal(direction, k.Label2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RotateImageTurnsCounterclockwiseAndKeepsTheSize()
        Dim dial As New Bitmap(100, 100)
        Using g As Graphics = Graphics.FromImage(dial)
            g.FillRectangle(Brushes.Red, 40, 0, 20, 20)
        End Using
        Using k As New compass()
            ' The mark spans x 40 to 60, y 0 to 20; turned 90° counterclockwise about (50, 50) it
            ' spans x 0 to 20, y 40 to 60, which holds (5, 55).
            Dim turned As Bitmap = k.rotateImage(dial, 90)
            Assert.Equal(dial.Size, turned.Size)
            ' The mark at the top goes to the left for heading 90, about the centre.
            Assert.Equal(Color.Red.ToArgb(), turned.GetPixel(5, 55).ToArgb())
            Assert.NotEqual(Color.Red.ToArgb(), turned.GetPixel(50, 10).ToArgb())
            ' rotateImage draws into a new bitmap and leaves its input unchanged.
            Assert.Equal(Color.Red.ToArgb(), dial.GetPixel(50, 10).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub InfoShowsAssemblyDataAndOkClosesIt()
        ' No Using block: clicking OK closes the modeless box, and closing a shown form disposes
        ' it.
        Dim box As New AboutBox1()
        box.Show()
        Assert.Equal("Info GPS Status", box.Text)
        Assert.Equal("GPS Status", box.LabelProductName.Text)
        Assert.Equal("Version " & GetType(AboutBox1).Assembly.GetName().Version.ToString(), box.LabelVersion.Text)
        Assert.NotEqual("", box.TextBoxDescription.Text)
        box.OKButton.PerformClick()
        Assert.True(box.IsDisposed)
    End Sub
End Class
