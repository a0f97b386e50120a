''' <summary>
''' Talks to a 745 instrument over either a serial port (38400 baud, 8N1, no handshake) or the
''' Winsock control DUTWinsock1 on mainForm, and keeps the instrument's last-read settings and
''' status in public module variables. Commands go out through sendCommand with CRLF appended, to
''' whichever link is open, and serial replies reach DUTRcvdData through the DataReceived handler
''' here. Read745Values maps a CmdValue index to a query, sends it, waits, and passes the reply to
''' Valid745Response, retrying until the reply fits that query's rule. Each change function sends a
''' set command, waits five seconds through CommTimeOut and then reads the value back into its
''' global, so the globals hold what the instrument reports rather than what was asked for. Waits
''' pump the message loop with Application.DoEvents and end on endTime, which they reset but do not
''' advance.
''' </summary>
Module Mod745Functions

#Region "Global 745 Parameter Variables"

#Region "General Instrument Functions"

    ''' <summary>
    ''' Wait counter polled by CommTimeOut and connectIP; both reset it to 0 and stop once it
    ''' reaches their limit, so it must be advanced by code that runs while their loops pump events.
    ''' </summary>
    Public endTime As Integer
    ''' <summary>
    ''' When True, Read745Values waits one second after each query before reading DUTRcvdData; when
    ''' False it reads at once.
    ''' </summary>
    Public swLoaded As Boolean = False
    ''' <summary>
    ''' Last complete reply with its CRLF cut off; Read745Values empties it before each query and
    ''' reads it after the wait.
    ''' </summary>
    Public DUTRcvdData As String
    ''' <summary>
    ''' While True, DataReceived also records each reply with its port name in portlists, which is
    ''' what deviceSearchUSB's probes rely on.
    ''' </summary>
    Public searchActive As Boolean = False
    Public GFTDefaultPort As Integer = 4000
    Public GFTResetPort As Integer = 4001
    Public GFTRebootPort As Integer = 4002
    ''' <summary>
    ''' One serial port shared by search, connection, sending and closing; declared WithEvents so
    ''' the DataReceived handler below gets its replies.
    ''' </summary>
    Private WithEvents SerialPort2 As New IO.Ports.SerialPort
    Public currentIP As String
    Public currentNM As String
    Public currentGW As String

#End Region


    ''' <summary>
    ''' Search results: one row per reply, column 0 the port name and column 1 the reply text, rows
    ''' 0 to 20 filled in order by itemCounter.
    ''' </summary>
    Public portlists(20, 1) As String
    ''' <summary>
    ''' Next free row of portlists; deviceSearchUSB resets it to 0 and DataReceived advances it.
    ''' </summary>
    Public itemCounter As UInteger
    Public DUTconnectionState As Boolean
    Public elapseTime As Integer
    Public DevID As String
    Public TestStatus As Boolean
    Public filename As String
    Public serial As String
    ''' <summary>
    ''' Firmware version; Valid745Response checks the numeric delay below 2.6 and the two-character
    ''' reference from 2.6 up.
    ''' </summary>
    Public FWVer As Double
    Public DUTSerial As String
    Public DUTChanCount As Byte

#Region "745 Setting Global Variables"
    ''' <summary>
    ''' Set True by Read745Values when its retries give no accepted reply; nothing in this module
    ''' sets it back to False.
    ''' </summary>
    Public DataFault As Boolean
    'Frequency
    Public DUTFreq(2) As String
    ''' <summary>
    ''' Frequency and period arrays take indices 0 to 2, the channel arrays below 0 to 8.
    ''' </summary>
    Public DUTPeriod(2) As String
    ' Burst Trigger Source
    Public burstTrigger As String
    ' Burst Pulse Count
    Public burstPulses As String
    ' Burst Pulse Period
    Public burstPeriod As String
    ' Gate Mode
    Public gateMode As String
    ' External Trigger Polarity
    Public trigPolarity As String
    ' External Trigger Threshold
    Public extTrigThreshold As String
    ' Timebase Prescaler
    Public prescaler As String
    ''Reference Clock Source
    Public extRefClock As String
    'Programmed Reference Clock Frequency
    Public programmedRefClock As String
    'Trigger Mode
    Public DUTTrig(8) As String
    'True Delay
    Public DUTdelay(8) As String
    'Sync To
    Public DUTSyncTo(8) As String
    'Output Pulse Width
    Public DUTWidth(8) As String
    'Output Pulse Amplitude
    Public DUTAmpl(8) As String
    'Reference Channel
    Public ChanRef(8) As String
    'Gate Channel
    Public ChanGate(8) As String
#End Region

#Region "745 Status Variables"
    'System Status
    'Reference Clock Source
    Public clockSource As String
    'Trigger Status
    Public trigStatus As String
    'Phase-Lock Loop Status
    Public pllStatus As String
    'Oscillator Adjustment Mode
    Public oscStatus As String
#End Region

#End Region

    ''' <summary>
    ''' Blocks the caller while still running UI, timer and control events through DoEvents, which
    ''' is how replies arrive during the wait. Timer1 runs only for this span, and the loop ends
    ''' only when endTime, reset here, is advanced to secondsWaitTime by code run during DoEvents.
    ''' </summary>
    Public Sub CommTimeOut(ByVal secondsWaitTime As Integer)
        endTime = 0
        mainForm.Timer1.Start()
        Do
            Application.DoEvents()
        Loop Until endTime >= secondsWaitTime
        mainForm.Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Writes to each link that is open, so with both open the command goes out on both. On Error
    ''' Resume Next drops a failed write silently and the caller sees no error.
    ''' </summary>
    Public Sub sendCommand(ByVal command As String)
        On Error Resume Next

        If SerialPort2.IsOpen = True Then SerialPort2.Write(command & vbCrLf)
        If mainForm.DUTWinsock1.CtlState = MSWinsockLib.StateConstants.sckConnected Then mainForm.DUTWinsock1.SendData(command & vbCrLf)
    End Sub

    ''' <summary>
    ''' Probes every serial port name with an identification query and keeps each port open for 15
    ''' seconds of reply time, so a search takes about 15 seconds per port. Replies are kept only
    ''' when searchActive is True; errors such as a port that won't open are skipped and that port
    ''' still gets its wait.
    ''' </summary>
    Public Sub deviceSearchUSB()
        itemCounter = 0

        For Each sp As String In My.Computer.Ports.SerialPortNames
            On Error Resume Next
            With SerialPort2
                .PortName = sp
                .BaudRate = 38400
                .DataBits = 8
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .Handshake = IO.Ports.Handshake.None
            End With
            ' Closing first means Open starts from a closed port even if an earlier probe or
            ' connection left it open.
            If SerialPort2.IsOpen Then
                SerialPort2.Close()
            End If
            SerialPort2.Open()
            SerialPort2.Write("*IDN?" & vbCrLf)
            ' Any reply is captured by DataReceived during this wait, before Close.
            CommTimeOut(15)
            SerialPort2.Close()
        Next
    End Sub


    ''' <summary>
    ''' Runs on a SerialPort worker thread when bytes arrive. strInput starts empty each time, so a
    ''' reply is taken only when its CRLF comes in the same ReadExisting chunk; the last two
    ''' characters are then cut, e.g. "OK" &amp; vbCrLf, length 4, becomes "OK".
    ''' </summary>
    Private Sub SerialPort2_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        Dim strInput As String = ""

        Dim buff As String = SerialPort2.ReadExisting()
        strInput += buff
        ' InStr gives the position or 0, and any nonzero position counts as True.
        If InStr(strInput, vbCrLf) Then
            'Display string
            strInput = Mid(strInput, 1, Len(strInput) - 2)
            ' During a search the reply is stored with the port it came from, pairing each port
            ' with its identification string.
            If searchActive = True Then
                portlists(itemCounter, 0) = SerialPort2.PortName
                portlists(itemCounter, 1) = strInput
                itemCounter = itemCounter + 1
            End If
            DUTRcvdData = strInput
        End If
    End Sub

    ''' <summary>
    ''' Opens SerialPort2 on sPort with the same 38400 8N1 settings as the search. Open throws on a
    ''' port that can't be opened, so that failure reaches the caller as an exception rather than as
    ''' False.
    ''' </summary>
    Public Function connectSerial(ByVal sPort As String) As Boolean

        With SerialPort2
            If .IsOpen = True Then .Close()

            .PortName = sPort
            .BaudRate = 38400
            .DataBits = 8
            .Parity = IO.Ports.Parity.None
            .StopBits = IO.Ports.StopBits.One
            .Handshake = IO.Ports.Handshake.None
            .Open()
        End With
        If SerialPort2.IsOpen() = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Device is late-bound and must expose the Winsock members used here; it is closed first so it
    ''' can be reconnected, given LocalPort 0 so a free local port is picked, and connected over
    ''' TCP. Connect returns at once, so the loop pumps events until the state is connected or
    ''' endTime reaches 10; Timer1 is not started here.
    ''' </summary>
    Public Function connectIP(ByVal Device As Object, ByVal IPadd As String, ByVal whatPort As Integer) As Boolean

        With Device
            .Close()
            .Protocol = MSWinsockLib.ProtocolConstants.sckTCPProtocol
            .LocalPort = 0
            .RemoteHost = Trim(IPadd)
            .RemotePort = whatPort
            .Connect()
        End With

        endTime = 0
        Do
            Application.DoEvents()
        Loop Until Device.CtlState = MSWinsockLib.StateConstants.sckConnected Or endTime >= 10
        If Device.CtlState = MSWinsockLib.StateConstants.sckConnected Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The Winsock link is closed in any state other than closed, including a pending connect.
    ''' </summary>
    Public Sub closeAllPorts()
        If SerialPort2.IsOpen = True Then SerialPort2.Close()
        If mainForm.DUTWinsock1.CtlState <> MSWinsockLib.StateConstants.sckClosed Then
            mainForm.DUTWinsock1.Close()
        End If
    End Sub

    ''' <summary>
    ''' The cmdIndex values of Read745Values, by what each reads.
    ''' </summary>
    Public Enum CmdValue
        _Risetime = 1
        _Trig = 2
        _A = 3
        _W = 4
        _frequency = 5
        _Delay = 6
        _period = 7
        _gate = 8
        _Prescaler = 9
        _burstPeriod = 10
        _break = 11
        _THRsh = 12
        _PLTY = 13
        _ExtRefFreq = 14
        ''' <summary>
        ''' No member has the value 15; Read745Values handles 15 as a literal case.
        ''' </summary>
        _INHBT = 16
        _RefClock = 17
        _bt = 18
        _ClockSource = 19
        _TrigStatus = 20
        _PLL = 21
        _OSC = 22
        _Cip = 23
        _cNM = 24
        _cGW = 25
    End Enum

    ''' <summary>
    ''' Returns the validated value for one parameter, or "" once the retries fail. Channel below 0
    ''' sends the query bare; otherwise the number is appended, e.g. _A with Channel 3 sends "AMPL?
    ''' T3". An index with no case leaves DUTQuery empty, which Valid745Response always rejects, so
    ''' every try faults and DataFault is set.
    ''' </summary>
    Public Function Read745Values(ByVal cmdIndex As Integer, ByVal Channel As Integer) As String
        Dim ReadValue As String
        Dim DUTQuery As String = ""
        Dim DUTData As String = ""
        Dim ReturnValue As String = ""
        Dim counter As Byte

        'Select case command index and assign the proper command to return the desired value from the 745
        Select Case cmdIndex
            Case CmdValue._Risetime
                DUTQuery = "ABSDELAY? T"
            Case CmdValue._Trig
                DUTQuery = "TRIG? T"
            Case CmdValue._A
                DUTQuery = "AMPL? T"
            Case CmdValue._W
                DUTQuery = "WIDTH? T"
            Case CmdValue._frequency
                DUTQuery = "FREQ? F"
            Case CmdValue._Delay
                DUTQuery = "DELAY? T"
            Case CmdValue._period
                DUTQuery = "PERIOD? P"
            Case CmdValue._gate
                DUTQuery = "GGLOBAL?"
            Case CmdValue._Prescaler
                DUTQuery = "TPRESC?"
            Case CmdValue._burstPeriod
                DUTQuery = "PERIOD? PB"
            Case CmdValue._break
                DUTQuery = "BPULSE?"
            Case CmdValue._THRsh
                DUTQuery = "STRIG?"
            Case CmdValue._PLTY
                DUTQuery = "POLAR?"
            Case CmdValue._ExtRefFreq
                DUTQuery = "CLKEXT?"
            Case 15
                DUTQuery = "DELAY? T"
            Case CmdValue._INHBT
                DUTQuery = "GCHAN? T"
            Case CmdValue._RefClock
                DUTQuery = "__CKF_?"
            Case CmdValue._bt
                DUTQuery = "BTRIG?"
            Case CmdValue._ClockSource
                DUTQuery = "STAT? CLK"
            Case CmdValue._TrigStatus
                DUTQuery = "STAT? TRIG"
            Case CmdValue._PLL
                DUTQuery = "STAT? PLL"
            Case CmdValue._OSC
                DUTQuery = "STAT? OSC"
            Case CmdValue._Cip
                DUTQuery = "IP?"
            Case CmdValue._cNM
                DUTQuery = "NM?"
            Case CmdValue._cGW
                DUTQuery = "GW?"
        End Select

        Do                                                                                  'Start loop that contains command for channel and write to GCI
            ' counter is a Byte starting at 0, so the loop makes at most 11 tries before counter >
            ' 10 ends it.
            counter += 1
            DUTRcvdData = ""
            If Channel < 0 Then
                sendCommand(DUTQuery)
            Else
                sendCommand(DUTQuery & Channel)
            End If

            ' DUTRcvdData is emptied before each send, so a reply that hasn't come within the wait
            ' reads as empty, not as the previous reply. Without swLoaded there is no wait.
            If swLoaded = True Then CommTimeOut(1)                                          'Wait 1 seconds to give time for the GCI to take effect

            DUTData = UCase(Trim(DUTRcvdData))                                              'Update DUTData variable from the GCI
            ReadValue = Valid745Response(DUTQuery, DUTData)                                 'Run function to validate returned values
            ' Index 15 sends the same query as _Delay. It overrides validation with the first two
            ' characters after the first comma.
            If cmdIndex = 15 Then ReadValue = Mid(ExtractValues(DUTData, True), 1, 2)
            ' A zero frequency passes validation and is shown as "<1".
            If cmdIndex = CmdValue._frequency And ReadValue = "0" Then ReadValue = "<1"
        Loop Until ReadValue <> "FAULT" Or counter > 10                                     'End loop when returned byte is a value and not "FAULT" or counter is greater than 10

        ' counter at 10 or less means a try within the first ten gave an accepted reply.
        If counter <= 10 Then                                                               'If counter never reaches 10 then...
            ReturnValue = ReadValue                                                         'Assign the parameter name with the returned data

            ' Adds 2 per successful read only while below 98, so from 0 the bar stops at 98 and
            ' never passes 99.
            If mainForm.ProgressBar1.Value < 98 Then mainForm.ProgressBar1.Value = mainForm.ProgressBar1.Value + 2      'Update ProgressBar on mainForm
        Else : DataFault = True                                                              'Else Set DataFault flag to True
        End If

        ' After a fault ReturnValue is still "", which the change functions then store in their
        ' globals.
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Applies the rule for the query in Mode and returns the extracted value, not the whole reply,
    ''' or "FAULT". Numeric checks compare the extracted string with numbers, converting it to
    ''' Double: "STRIG 1500" gives "1500", within 100 to 5000, so "1500" is returned, while "STRIG
    ''' 50" gives "FAULT".
    ''' </summary>
    Public Function Valid745Response(ByVal Mode As String, ByVal Parameter As String) As String

        Dim strtemp As String = ""
        Dim isValid As Boolean = False

        ' A non-numeric reply makes the range comparison throw. The handler skips to Invalid with
        ' isValid still False, and "FAULT" is returned.
        On Error GoTo Invalid

        Select Case Mode
            ' Queries without a channel take the text after the first space; channel queries take
            ' the text after the first comma, e.g. "T1,IN1" for TRIG? T gives "IN1".
            Case "BTRIG?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp = "IN1" Or strtemp = "IN2" Or strtemp = "EXT" Or strtemp = "OFF" Or strtemp = "LSS" Then isValid = True
            Case "TRIG? T"
                strtemp = ExtractValues(Parameter, True)

                If strtemp = "IN1" Or strtemp = "IN2" Or strtemp = "EXT" Or strtemp = "SS1" Or strtemp = "SS2" Or strtemp = "SSE" Or strtemp = "BST" Or strtemp = "LSS" Or strtemp = "OFF" Or strtemp = "INH" Then isValid = True
            Case "TPRESC?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp >= 1 And strtemp <= 1000000 Then isValid = True
            Case "GGLOBAL?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp = "CH" Or strtemp = "ON" Or strtemp = "OFF" Then isValid = True
            Case "POLAR?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp = "R_E" Or strtemp = "F_E" Then isValid = True
            Case "STRIG?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp >= 100 And strtemp <= 5000 Then isValid = True
            Case "BPULSE?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp >= 2 And strtemp <= 20000000000 Then isValid = True
            Case "DELAY? T"
                If FWVer < 2.6 Then
                    Dim tempvalues As String = Parameter

                    ' Keeps stripping up to each comma until the rest is numeric, empty or has no comma
                    ' left: "A,B,12" becomes "B,12", then "12".
                    Do
                        strtemp = ExtractValues(tempvalues, True)
                        tempvalues = strtemp
                    Loop Until IsNumeric(tempvalues) Or Len(tempvalues) <= 0 Or InStr(tempvalues, ",") = 0
                    strtemp = tempvalues
                    ' E.g. "T2,T0,1000" strips to "T0,1000", then to "1000", which is numeric and
                    ' within 0 to 2000000000000000.
                    If strtemp >= 0 And strtemp <= 2000000000000000 Then isValid = True
                Else
                    ' From 2.6 up only two characters after the first comma are kept: "T2,T0,1000"
                    ' gives "T0", accepted as a T followed by a digit.
                    strtemp = Mid(ExtractValues(Parameter, True), 1, 2)
                    If Mid(strtemp, 1, 1) = "T" And IsNumeric(Mid(strtemp, 2, 1)) Then isValid = True
                End If
            Case "ABSDELAY? T"
                Dim tempvalues As String = Parameter

                ' Same stripping as the older DELAY rule, applied here for every firmware version.
                Do
                    strtemp = ExtractValues(tempvalues, True)
                    tempvalues = strtemp
                Loop Until IsNumeric(tempvalues) Or Len(tempvalues) <= 0 Or InStr(tempvalues, ",") = 0
                strtemp = tempvalues
                If strtemp >= 0 And strtemp <= 2000000000000000 Then isValid = True
            Case "PERIOD? PB"
                strtemp = ExtractValues(Parameter, True)

                If strtemp >= 1 And strtemp <= 2000000000 Then isValid = True
            Case "FREQ? F"
                strtemp = ExtractValues(Parameter, True)

                If strtemp >= 0 And strtemp <= 1000000 Then isValid = True
            Case "PERIOD? P"
                strtemp = ExtractValues(Parameter, True)

                If strtemp >= 1000 And strtemp <= 20000000000 Then isValid = True
            Case "AMPL? T"
                strtemp = ExtractValues(Parameter, True)

                If strtemp >= 2000 And strtemp <= 5000 Then isValid = True
            Case "WIDTH? T"
                strtemp = ExtractValues(Parameter, True)

                If strtemp >= 1 And strtemp <= 100000 Then isValid = True
            Case "__CKF_?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp >= 10 And strtemp <= 100 Then isValid = True
            Case "CLKEXT?"
                strtemp = ExtractValues(Parameter, False)

                If strtemp = "CLK10" Or strtemp = "CLK80" Then isValid = True
            Case "GCHAN? T"
                strtemp = ExtractValues(Parameter, True)

                If strtemp = "ON" Or strtemp = "OFF" Then isValid = True
            Case "STAT? CLK"
                strtemp = ExtractValues(Parameter, True)

                If strtemp = "EXTERNAL" Or strtemp = "INTERNAL" Then isValid = True
            Case "STAT? TRIG"
                strtemp = ExtractValues(Parameter, True)

                ' Accepted on length alone: the text after the comma must be exactly 15
                ' characters.
                If Len(strtemp) = 15 Then isValid = True
            Case "STAT? PLL"
                strtemp = ExtractValues(Parameter, True)

                If IsNumeric(strtemp) Then isValid = True
            Case "STAT? OSC"
                strtemp = ExtractValues(Parameter, True)

                If IsNumeric(strtemp) Then isValid = True
            Case "IP?"
                strtemp = ExtractValues(Parameter, False)

                ' IP, netmask and gateway replies share the dotted four-octet check.
                If IsValidIPAddress(strtemp) Then isValid = True
            Case "NM?"
                strtemp = ExtractValues(Parameter, False)

                If IsValidIPAddress(strtemp) Then isValid = True
            Case "GW?"
                strtemp = ExtractValues(Parameter, False)

                If IsValidIPAddress(strtemp) Then isValid = True
            ' Also catches an empty Mode from an unknown index, so such a reply is always
            ' rejected.
            Case Else
                isValid = False
        End Select

' Reached both by falling through and by the error jump, so isValid alone decides the result.
Invalid:
        If isValid = True Then
            Valid745Response = strtemp
        Else : Valid745Response = "FAULT"
        End If

    End Function

    ''' <summary>
    ''' Returns the trimmed text after the first comma, or after the first space when Commaflag is
    ''' False. With no separator InStr gives 0 and Mid starts at 1, so the whole trimmed input comes
    ''' back: "1500" stays "1500", while "AMPL T1,3300" with a comma gives "3300". Empty input
    ''' returns "".
    ''' </summary>
    Public Function ExtractValues(ByVal DataIn As String, ByVal Commaflag As Boolean) As String

        Dim separator As String
        Dim separatorPos As Integer

        If Commaflag = True Then                                                'If comma flag is true then...
            separator = ","                                                     'Use a comma as the separator
        Else
            separator = " "
        End If

        separatorPos = InStr(DataIn, separator)                                 'Find the character position of the first separator
        Return Trim(Mid(DataIn, separatorPos + 1, Len(DataIn) - separatorPos))  'Return the values after the separator and trim the string
    End Function

    ''' <summary>
    ''' True only for exactly four dot-separated parts that each convert to a Byte, 0 to 255. A part
    ''' that won't convert, e.g. "300" or the empty part in "" or "10..0.1", throws and jumps to
    ''' Invalid, leaving the default False; "10.0.0" converts but counts 3 parts and gives False.
    ''' </summary>
    Public Function IsValidIPAddress(ByVal strIPAddress As String) As Boolean

        On Error GoTo Invalid

        Dim varTester As Object
        Dim lngIndex As Long
        Dim lngOctetCounter As Long

        varTester = Split(strIPAddress, ".", -1, CompareMethod.Text)

        If IsArray(varTester) Then
            For lngIndex = LBound(varTester) To UBound(varTester)
                lngOctetCounter = lngOctetCounter + 1
                varTester(lngIndex) = CByte(varTester(lngIndex))
            Next
            IsValidIPAddress = (lngOctetCounter = 4)                                    'True if 4 octets (x4)
        End If

Invalid:

    End Function

#Region "Drop Down List Changes"
    ''' <summary>
    ''' Sends only a numeric newValue, but always waits 5 seconds and reads back, so a non-numeric
    ''' entry just refreshes DUTAmpl from the instrument. channel indexes DUTAmpl, 0 to 8.
    ''' </summary>
    Public Function ampChange(ByVal channel As Byte, ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            sendCommand("AMPL T" & channel & "," & newValue)
        End If
        CommTimeOut(5)
        DUTAmpl(channel) = Read745Values(CmdValue._A, channel)

        Return DUTAmpl(channel)
    End Function

    ''' <summary>
    ''' Same send, wait and read-back sequence as ampChange, for the width.
    ''' </summary>
    Public Function widthChange(ByVal channel As Byte, ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            sendCommand("WIDTH T" & channel & "," & newValue)
        End If
        CommTimeOut(5)
        DUTWidth(channel) = Read745Values(CmdValue._W, channel)

        Return DUTWidth(channel)
    End Function

    ''' <summary>
    ''' Read-back uses ABSDELAY (_Risetime), not the relative DELAY query, so the stored value is the
    ''' absolute delay.
    ''' </summary>
    Public Function relativeDelayChange(ByVal channel As Byte, ByVal sourceSync As String, ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            ' sourceSync is sent between the channel and the value without any check.
            sendCommand("DELAY T" & channel & "," & sourceSync & "," & newValue)
        End If
        CommTimeOut(5)
        DUTdelay(channel) = Read745Values(CmdValue._Risetime, channel)
        Return DUTdelay(channel)
    End Function

    ''' <summary>
    ''' isFreq picks the FREQ or PERIOD command, but both values are read back so DUTFreq and
    ''' DUTPeriod both hold what the instrument reports; the one matching isFreq is returned.
    ''' </summary>
    Public Function frequencyChange(ByVal channel As Byte, ByVal newValue As String, ByVal isFreq As Boolean) As String
        If IsNumeric(newValue) Then
            If isFreq = True Then
                sendCommand("FREQ F" & channel & "," & newValue)
            Else : sendCommand("PERIOD P" & channel & "," & newValue)
            End If
        End If
        CommTimeOut(5)
        DUTFreq(channel) = Read745Values(CmdValue._frequency, channel)
        DUTPeriod(channel) = Read745Values(CmdValue._period, channel)

        If isFreq = True Then
            Return DUTFreq(channel)
        Else : Return DUTPeriod(channel)
        End If
    End Function

    Public Function thresholdChange(ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            sendCommand("STRIG " & newValue)
        End If
        CommTimeOut(5)
        ' -1 makes Read745Values send the query without a channel suffix, as for every
        ' channel-less setting below.
        extTrigThreshold = Read745Values(CmdValue._THRsh, -1)
        Return extTrigThreshold
    End Function

    Public Function bstPeriodChange(ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            ' Unlike the other setters, a comma and a space follow PB here.
            sendCommand("PERIOD PB, " & newValue)
        End If
        CommTimeOut(5)
        burstPeriod = Read745Values(CmdValue._burstPeriod, -1)
        Return burstPeriod
    End Function

    Public Function bstPulseChange(ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            sendCommand("BPULSE " & newValue)
        End If
        CommTimeOut(5)
        ' The pulse count reads back through _break, the BPULSE? query.
        burstPulses = Read745Values(CmdValue._break, -1)
        Return burstPulses
    End Function

#Region " Trigger Mode Changes "
    ''' <summary>
    ''' newMode is sent as given; the read-back rule decides what is stored, and "" after a fault.
    ''' </summary>
    Public Function changeTrigger(ByVal channel As Byte, ByVal newMode As String) As String
        sendCommand("TRIG T" & channel & "," & newMode)
        CommTimeOut(5)
        DUTTrig(channel) = Read745Values(CmdValue._Trig, channel)
        Return DUTTrig(channel)
    End Function

    Public Function bstTrigChange(ByVal newMode As String) As String
        sendCommand("BTRIG " & newMode)
        CommTimeOut(5)
        burstTrigger = Read745Values(CmdValue._bt, -1)
        Return burstTrigger
    End Function
#End Region

    ''' <summary>
    ''' Turns the stored reply into a display word: ON becomes GLOBAL, CH becomes CHANNEL, and
    ''' anything else, including "" after a fault, becomes OFF. gateMode keeps the raw reply.
    ''' </summary>
    Public Function changeGateMode(ByVal newMode As String) As String
        sendCommand("GGLOBAL " & newMode)
        CommTimeOut(5)
        gateMode = Read745Values(CmdValue._gate, -1)
        Select Case gateMode
            Case "ON"
                Return "GLOBAL"
            Case "CH"
                Return "CHANNEL"
            Case Else
                Return "OFF"
        End Select
    End Function

    Public Function prescalerChange(ByVal newValue As String) As String
        If IsNumeric(newValue) Then
            sendCommand("TPRESC " & newValue)
        End If
        CommTimeOut(5)
        ' Read-back is accepted only between 1 and 1000000.
        prescaler = Read745Values(CmdValue._Prescaler, -1)
        Return prescaler
    End Function

    ''' <summary>
    ''' Any newMode containing "RIS" selects R_E and all else F_E. The display is RISING only when
    ''' the reply is R_E, so a fault shows FALLING.
    ''' </summary>
    Public Function changePolarity(ByVal newMode As String) As String
        If InStr(newMode, "RIS") <> 0 Then
            sendCommand("POLAR R_E")
        Else : sendCommand("POLAR F_E")
        End If
        CommTimeOut(5)
        trigPolarity = Read745Values(CmdValue._PLTY, -1)
        If trigPolarity = "R_E" Then
            Return "RISING"
        Else
            Return "FALLING"
        End If
    End Function

#Region " Channel Gate Changes "
    ''' <summary>
    ''' Flips from the caller's shown value: any oldValue containing OFF sends ON, anything else,
    ''' including "" after a fault, sends OFF.
    ''' </summary>
    Public Function toggleChannelGate(ByVal oldValue As String, ByVal channel As Integer) As String
        If InStr(oldValue, "OFF") <> 0 Then
            sendCommand("GCHAN T" & channel & ",ON")
        Else
            sendCommand("GCHAN T" & channel & ",OFF")
        End If
        CommTimeOut(5)
        ChanGate(channel) = Read745Values(CmdValue._INHBT, channel)
        Return ChanGate(channel)
    End Function
#End Region

#End Region

End Module
