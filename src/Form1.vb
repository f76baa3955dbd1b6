Public Class Form1

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim fehler As String = openPort(My.Application.CommandLineArgs)
        If fehler <> "" Then MsgBox(fehler, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Opens the receiver's port, the first command-line argument, and starts polling it; returns
    ''' the reason when that fails, else "".
    ''' </summary>
    Friend Function openPort(args As IList(Of String)) As String
        If args.Count = 0 Then Return "Kein Port angegeben. Aufruf: GPS.exe PORT"
        Try
            SerialPort1.PortName = args(0)
            SerialPort1.Open()
        Catch ex As Exception
            Return "Port " & args(0) & " lässt sich nicht öffnen: " & ex.Message
        End Try
        Timer1.Start()
        Return ""
    End Function

    ' Mono never raises DataReceived, so the port is polled.
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Do While SerialPort1.BytesToRead > 0
            handleLine(SerialPort1.ReadLine())
        Loop
    End Sub

    ''' <summary>
    ''' $GPRMC,hhmmss,A,lat,N,lon,E,speed,course,ddmmyy,var,E*cs: hands time and date to the clock
    ''' and the course to the compass; anything else is left alone.
    ''' </summary>
    Friend Sub handleLine(line As String)
        Dim f() As String = line.Trim().Split(","c)
        If f.Length < 12 OrElse f(0) <> "$GPRMC" OrElse f(2) <> "A" OrElse f(1).Length < 6 OrElse f(9).Length < 6 Then Return
        Uhr.tick(f(1).Substring(0, 2), f(1).Substring(2, 2), f(1).Substring(4, 2), f(9).Substring(0, 2), f(9).Substring(2, 2), f(9).Substring(4, 2))
        ' Val reads "84.4" the same whatever the culture.
        If f(8) <> "" Then compass.tick(Val(f(8)))
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Uhr.Show()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        compass.Show()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        AboutBox1.ShowDialog(Me)
    End Sub
End Class
