' Stand-in for the Model 745 instrument, which this machine lacks. It keeps the instrument's
' settings and answers from them: "*IDN?" over UDP on its port (any local address), and one
' command per CR LF-ended line over TCP on 127.0.0.1, the same port. Queries get one line back;
' set commands change the state and get no reply, and a value outside the range the program
' accepts is refused. Every line received and every reply is printed.
'
' Usage: Instrument.exe [port] [identity]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 4000)
        Dim identity As String = If(args.Length > 1, args(1), Instrument.DefaultIdentity)
        Dim unit As New Instrument(port, identity)
        unit.Start()
        Console.WriteLine("Model 745 stand-in on port " & port & ": " & identity)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module

Public Class Instrument

    ''' <summary>
    ''' Firmware 2.6, 8 channels.
    ''' </summary>
    Public Const DefaultIdentity As String = "MODEL 745 V2.6 SN 74501/ 0xFF"

    Public ReadOnly Port As Integer
    Public ReadOnly Identity As String
    ''' <summary>
    ''' Each setting under its query's name without the "?": "AMPL T1", "FREQ F1", "STRIG".
    ''' </summary>
    Public ReadOnly Settings As New Dictionary(Of String, String)
    Public ReadOnly Received As New List(Of String)

    Private ReadOnly channels As Integer

    Public Sub New(ByVal port As Integer, ByVal identity As String)
        Me.Port = port
        Me.Identity = identity
        channels = If(identity.Contains("0xFF"), 8, 4)
        For n As Integer = 0 To channels
            Settings("TRIG T" & n) = "IN1"
            Settings("AMPL T" & n) = "3300"
            Settings("WIDTH T" & n) = "100"
            If n > 0 Then
                Settings("DELAY T" & n) = "T0,0"
                Settings("GCHAN T" & n) = "OFF"
            End If
        Next
        For n As Integer = 1 To 2
            Settings("FREQ F" & n) = "1000"
            Settings("PERIOD P" & n) = "1000000"
        Next
        Settings("PERIOD PB") = "1000"
        Settings("BPULSE") = "10"
        Settings("BTRIG") = "OFF"
        Settings("STRIG") = "1000"
        Settings("POLAR") = "R_E"
        Settings("TPRESC") = "1"
        Settings("GGLOBAL") = "OFF"
        Settings("CLKEXT") = "CLK80"
        Settings("__CKF_") = "80.00"
        Settings("STAT PLL") = "0"
        Settings("STAT OSC") = "1"
        Settings("IP") = "127.0.0.1"
        Settings("NM") = "255.0.0.0"
        Settings("GW") = "127.0.0.1"
    End Sub

    ''' <summary>
    ''' Opens both ports and serves them on background threads.
    ''' </summary>
    Public Sub Start()
        Dim udp As New UdpClient(New IPEndPoint(IPAddress.Any, Port))
        Dim tcp As New TcpListener(IPAddress.Loopback, Port)
        tcp.Start()
        StartThread(Sub() ServeSearch(udp))
        StartThread(Sub()
                        Do
                            Dim client As TcpClient = tcp.AcceptTcpClient()
                            StartThread(Sub() ServeClient(client))
                        Loop
                    End Sub)
    End Sub

    Private Shared Sub StartThread(ByVal body As ThreadStart)
        Dim t As New Thread(body)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub ServeSearch(ByVal udp As UdpClient)
        Do
            Dim from As New IPEndPoint(IPAddress.Any, 0)
            Dim line As String = Encoding.ASCII.GetString(udp.Receive(from)).Trim()
            Log("<- " & line & " (UDP from " & from.ToString() & ")")
            If line = "*IDN?" Then
                Dim reply As Byte() = Encoding.ASCII.GetBytes(Identity)
                udp.Send(reply, reply.Length, from)
                Log("-> " & Identity)
            End If
        Loop
    End Sub

    Private Sub ServeClient(ByVal client As TcpClient)
        Using stream As NetworkStream = client.GetStream(), reader As New StreamReader(stream, Encoding.ASCII)
            Do
                Dim line As String
                Try
                    line = reader.ReadLine()
                Catch ex As IOException
                    line = Nothing
                End Try
                If line Is Nothing Then Exit Do
                SyncLock Settings
                    Received.Add(line)
                End SyncLock
                Log("<- " & line)
                Dim reply As String = Answer(line.Trim())
                If reply IsNot Nothing Then
                    Dim bytes As Byte() = Encoding.ASCII.GetBytes(reply & vbCrLf)
                    stream.Write(bytes, 0, bytes.Length)
                    Log("-> " & reply)
                End If
            Loop
        End Using
    End Sub

    Private Sub Log(ByVal text As String)
        Console.WriteLine("[" & Port & "] " & text)
    End Sub

    ''' <summary>
    ''' The reply to a query, or Nothing for a set command or an unknown line.
    ''' </summary>
    Public Function Answer(ByVal line As String) As String
        SyncLock Settings
            Dim ask As Integer = line.IndexOf("?"c)
            If ask < 0 Then
                Apply(line)
                Return Nothing
            End If
            Dim name As String = (line.Remove(ask, 1)).Trim()
            Dim value As String = Nothing
            If name.StartsWith("ABSDELAY T") Then
                If Settings.ContainsKey("DELAY" & name.Substring(8)) Then value = Format(AbsoluteDelay(name.Substring(9)))
            ElseIf name = "STAT CLK" Then
                value = If(Settings("CLKEXT") = "CLK10", "EXTERNAL", "INTERNAL")
            ElseIf name = "STAT TRIG" Then
                ' One flag a channel, 1 while its trigger is not OFF.
                Dim flags As String = ""
                For n As Integer = 0 To channels
                    flags &= If(Settings("TRIG T" & n) = "OFF", "0", "1")
                Next
                value = flags.PadRight(15, "0"c)
            ElseIf Not Settings.TryGetValue(name, value) Then
                Return Nothing
            End If
            ' Channel settings echo keyword and argument, then a comma; global ones a space.
            Return name & If(name.Contains(" "), ",", " ") & value
        End SyncLock
    End Function

    ''' <summary>
    ''' "AMPL T1,3300" and "DELAY T1,T0,100" name the setting before the first comma, "STRIG 1000"
    ''' before the space. A value the setting can't take leaves the old one.
    ''' </summary>
    Private Sub Apply(ByVal line As String)
        Dim split As Integer = If(line.Contains(","), line.IndexOf(","c), line.IndexOf(" "c))
        If split < 0 Then Return
        Dim name As String = line.Substring(0, split).Trim()
        Dim value As String = line.Substring(split + 1).Trim()
        If Not Settings.ContainsKey(name) Then Return
        Dim number As Double
        Dim isNumber As Boolean = Double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, number)
        Select Case name.Split(" "c)(0)
            Case "AMPL"
                If isNumber AndAlso number >= 2000 AndAlso number <= 5000 Then Settings(name) = Format(number)
            Case "WIDTH"
                If isNumber AndAlso number >= 1 AndAlso number <= 100000 Then Settings(name) = Format(number)
            Case "DELAY"
                Dim parts As String() = value.Split(","c)
                If parts.Length = 2 AndAlso Double.TryParse(parts(1), NumberStyles.Float, CultureInfo.InvariantCulture, number) AndAlso
                        number >= 0 AndAlso number <= 2000000000000000.0 AndAlso Reaches(parts(0).Trim(), name.Substring(6)) Then
                    Settings(name) = parts(0).Trim() & "," & Format(number)
                End If
            Case "FREQ"
                ' Frequency and period of a generator stay in step: period in ns = 1e9 / Hz.
                If isNumber AndAlso number > 0 AndAlso number <= 1000000 AndAlso 1000000000.0 / number <= 20000000000.0 Then
                    Settings(name) = Format(number)
                    Settings("PERIOD P" & name.Substring(6)) = Format(1000000000.0 / number)
                End If
            Case "PERIOD"
                If name = "PERIOD PB" Then
                    If isNumber AndAlso number >= 1 AndAlso number <= 2000000000 Then Settings(name) = Format(number)
                ElseIf isNumber AndAlso number >= 1000 AndAlso number <= 20000000000.0 Then
                    Settings(name) = Format(number)
                    Settings("FREQ F" & name.Substring(8)) = Format(1000000000.0 / number)
                End If
            Case "STRIG"
                If isNumber AndAlso number >= 100 AndAlso number <= 5000 Then Settings(name) = Format(number)
            Case "BPULSE"
                If isNumber AndAlso number >= 2 AndAlso number <= 20000000000.0 Then Settings(name) = Format(number)
            Case "TPRESC"
                If isNumber AndAlso number >= 1 AndAlso number <= 1000000 Then Settings(name) = Format(number)
            Case "TRIG"
                If {"IN1", "IN2", "EXT", "SS1", "SS2", "SSE", "BST", "LSS", "OFF", "INH"}.Contains(value) Then Settings(name) = value
            Case "BTRIG"
                If {"IN1", "IN2", "EXT", "OFF", "LSS"}.Contains(value) Then Settings(name) = value
            Case "GGLOBAL"
                If {"CH", "ON", "OFF"}.Contains(value) Then Settings(name) = value
            Case "POLAR"
                If {"R_E", "F_E"}.Contains(value) Then Settings(name) = value
            Case "GCHAN"
                If {"ON", "OFF"}.Contains(value) Then Settings(name) = value
            Case "CLKEXT"
                If {"CLK10", "CLK80"}.Contains(value) Then Settings(name) = value
            Case "IP", "NM", "GW"
                Dim address As IPAddress = Nothing
                If value.Split("."c).Length = 4 AndAlso IPAddress.TryParse(value, address) Then Settings(name) = value
        End Select
    End Sub

    ''' <summary>
    ''' True when reference is a channel whose chain of references ends at T0 without passing
    ''' through channel, so a delay never depends on itself.
    ''' </summary>
    Private Function Reaches(ByVal reference As String, ByVal channel As String) As Boolean
        Do While reference <> "T0"
            If reference = channel OrElse Not Settings.ContainsKey("DELAY " & reference) Then Return False
            reference = Settings("DELAY " & reference).Split(","c)(0)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' A channel's delay plus the absolute delay of its reference; T0's is 0.
    ''' </summary>
    Private Function AbsoluteDelay(ByVal channel As String) As Double
        If channel = "T0" Then Return 0
        Dim parts As String() = Settings("DELAY " & channel).Split(","c)
        Return Double.Parse(parts(1), CultureInfo.InvariantCulture) + AbsoluteDelay(parts(0))
    End Function

    Private Shared Function Format(ByVal number As Double) As String
        Return number.ToString(CultureInfo.InvariantCulture)
    End Function

End Class
