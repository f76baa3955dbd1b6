' The main form hands each RMC sentence to the clock and the compass, as the program joins them.
Public Class Form1Tests

    <Fact>
    Public Sub RmcSentenceDrivesClockAndCompass()
        Using main As New Form1()
            ' The carriage return that ReadLine leaves is trimmed, and only the first six
            ' characters of the time field count, so 153519.00 gives 15:35:19.
            main.handleLine("$GPRMC,153519.00,A,4807.038,N,01131.000,E,022.4,084.4,230326,003.1,W*6A" & vbCr)
            Assert.Equal("15:35:19", Global.GPS.My.MyProject.Forms.Uhr.Text)
            Assert.Equal("23.03.2026", Global.GPS.My.MyProject.Forms.Uhr.Label1.Text)
            Assert.Equal("84.4°", Global.GPS.My.MyProject.Forms.compass.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub BadSentencesAndPortsChangeNothing()
        Dim uhr As Uhr = Global.GPS.My.MyProject.Forms.Uhr
        Dim kompass As compass = Global.GPS.My.MyProject.Forms.compass
        Using main As New Form1()
            main.handleLine("$GPRMC,101010,A,,,,,,200.0,010125,,")
            ' Rejected in turn for status V, nine fields, a non-RMC tag, empty time and date, and
            ' one empty field, so the clock and compass keep the first sentence's values.
            For Each line As String In {"$GPRMC,111111,V,,,,,,10.0,020225,,", "$GPRMC,121212,A,,,,,,10.0",
                                        "$GPGGA,131313,A,,,,,,10.0,030325,,", "$GPRMC,,A,,,,,,10.0,,,", ""}
                main.handleLine(line)
            Next
            Assert.Equal("10:10:10", uhr.Text)
            Assert.Equal("200°", kompass.TextBox2.Text)

            ' An empty course field still sets the clock but skips compass.tick.
            main.handleLine("$GPRMC,141414,A,,,,,,,040425,,")
            Assert.Equal("14:14:14", uhr.Text)
            Assert.Equal("200°", kompass.TextBox2.Text)

            Assert.StartsWith("Kein Port", main.openPort(New String() {}))
            Assert.Contains("/dev/gps-missing", main.openPort({"/dev/gps-missing"}))
            ' The failed Open returns from the Catch before Timer1.Start is reached.
            Assert.False(main.Timer1.Enabled)
        End Using
    End Sub
End Class
