' Connects to the instrument over a serial COM port or a network address taken from the selected
' device list entry, and disconnects from it. After a connection, it copies the instrument's state
' into shared fields and arrays and then onto the form. In those arrays, index 0 holds T0 and
' indexes 1–8 hold the channels. The display and indicator routines only read those cached values
' and send no queries. The KeyPress handlers pass edited text to change helpers when Enter is
' pressed and show the text those helpers return.
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts as a toggle. If a device is connected, it tears the connection down; otherwise it
    ''' connects using the selected device list entry. Either way it then refreshes the button from
    ''' DUTconnectionState, and only a successful connect goes on to read the instrument.
    ''' </summary>
    Private Sub connectBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles connectBttn.Click
        'disconnect procedure
        If (DUTconnectionState = True) Then
            DUTconnectionState = False
            Call closeAllPorts()
            DUTRcvdData = ""
            Me.Text = "No Device Connected"
            Call toggleDisplay(False)
        Else
            ' InStr returns a position, so any entry containing "COM" counts as True. The port
            ' name is everything from "COM" to the end: for "Generator COM3", InStr gives 11 and
            ' Mid(…, 11, 14) yields "COM3", because the length argument only needs to reach past
            ' the end.
            If InStr(deviceList.Text, "COM") Then
                'connect serially if device COM port was selected.
                DUTconnectionState = connectSerial(Mid(deviceList.Text, InStr(deviceList.Text, "COM"), Len(deviceList.Text)))
            Else
                ' Timer1 runs only while connectIP is in progress and is stopped once it returns,
                ' whatever the result. The address starts six characters past the first run of
                ' five spaces: if the spaces begin at position 20, Mid starts at 26, one character
                ' beyond them, and runs to the end of the text.
                Timer1.Start()
                'the IP address is filtered from the device information string.
                DUTconnectionState = connectIP(DUTWinsock1, Mid(deviceList.Text, InStr(deviceList.Text, "     ") + 6, Len(deviceList.Text)), GFTDefaultPort)
                Timer1.Stop()
            End If
        End If
        ' Runs after both branches, so the button reflects the new state after a disconnect and
        ' after a failed connect as well.
        updateConnectBttn(connectBttn, deviceList, DUTconnectionState)
        If DUTconnectionState = True Then
            ' The reference clock is read first because updateClockSourceComboBox builds its
            ' second entry from programmedRefClock. The -1 argument is the one used throughout for
            ' settings not tied to a channel.
            programmedRefClock = Read745Values(CmdValue._RefClock, -1)
            Call updateClockSourceComboBox()
            Call readDeviceInformation()
        End If
    End Sub
    'Reads device information after connection is established. 
    Public Sub readDeviceInformation()
        ' IdentifyDevice must run first because it sets FWVer and DUTChanCount. pollDUTSetting
        ' uses them to choose commands and to bound its channel loop, and updateDisplay and
        ' updateLightStatus branch on FWVer as well.
        Call IdentifyDevice()
        Call pollDUTSetting()
        Call updateDisplay()
        Call toggleDisplay(True)
        Call updateLightStatus()
    End Sub
    'Updates the clock source drop down menu to match the current calibrated value of the internal reference. 
    Public Sub updateClockSourceComboBox()
        ' Clearing first keeps the list at exactly two entries on every reconnect. Index 0 is the
        ' fixed 10.00MHz option and index 1 is the calibrated value; for example, a
        ' programmedRefClock of 9.99 gives "9.99MHz".
        extRefBox.Items.Clear()
        extRefBox.Items.Add("10.00MHz")
        extRefBox.Items.Add(programmedRefClock & "MHz")
    End Sub
    ''' <summary>
    ''' Derives the firmware version, serial number and channel count from the device list entry
    ''' text rather than by querying the instrument, then titles the window with the serial.
    ''' </summary>
    Public Sub IdentifyDevice()
        ' FWVer is the three characters after the first "V", so "...V2.6 ..." gives "2.6". If no
        ' "V" exists, InStr returns 0 and the first three characters are taken. The version then
        ' decides which serial layout is parsed.
        FWVer = Mid(deviceList.Text, InStr(deviceList.Text, "V") + 1, 3)
        If FWVer >= 2.6 Then
            ' From 2.6 on, the serial is the trimmed text between "SN" and the first "/". With
            ' "SN" at 10 and "/" at 17, Mid starts at 12 and takes 17 - 10 - 2 = 5 characters,
            ' positions 12 to 16.
            DUTSerial = Trim(Mid(deviceList.Text, InStr(deviceList.Text, "SN") + 2, InStr(deviceList.Text, "/") - InStr(deviceList.Text, "SN") - 2))
        Else
            'negative shift required on the start location due to difference between "MOD 745" and "MOD 745,"
            DUTSerial = Trim(Mid(deviceList.Text, InStr(deviceList.Text, "MOD 745,") + 8, InStr(deviceList.Text, "/") - InStr(deviceList.Text, "MOD 745,") - 8))
        End If

        'identify if 4 or 8 channel unit is connected 
        If InStr(deviceList.Text, "0xFF") Then
            ' Any entry containing "0xFF" is treated as an eight-channel unit and every other
            ' entry as a four-channel unit. DUTChanCount bounds the per-channel loop in
            ' pollDUTSetting.
            DUTChanCount = 8
            Call toggleT5toT8(True)
        Else
            DUTChanCount = 4
            Call toggleT5toT8(False)
        End If

        ' The title shows the parsed serial, replacing the "No Device Connected" text set on
        ' disconnect.
        Me.Text = ("Model 745 sn:" & DUTSerial)
    End Sub
    ''' <summary>
    ''' Shows or hides the gate label together with all eight inhibit lights. updateDisplay turns
    ''' them on only in per-channel gate mode.
    ''' </summary>
    Public Sub toggleChGates(ByVal status As Boolean)
        GateLabel.Visible = status
        inhLight1.Visible = status
        inhLight2.Visible = status
        inhLight3.Visible = status
        inhLight4.Visible = status
        inhLight5.Visible = status
        inhLight6.Visible = status
        inhLight7.Visible = status
        inhLight8.Visible = status
    End Sub
    ''' <summary>
    ''' Queries each setting through Read745Values and stores it in shared fields. The second
    ''' argument is -1 for instrument-wide settings, 0 for T0, and 1 to DUTChanCount for channels.
    ''' Only the progress bar and loading note are touched on screen: they are shown at the start
    ''' and hidden at the end.
    ''' </summary>
    Public Sub pollDUTSetting()
        'returns all the values currently stored in the instrument. 
        Dim i As Byte

        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        loadingNote.Visible = True

        'Reads all the frequencies (which are channel independent)
        DUTFreq(1) = Read745Values(CmdValue._frequency, 1)
        DUTFreq(2) = Read745Values(CmdValue._frequency, 2)

        ' Period, burst, prescaler, gate mode and the PLL and oscillator flags are read only from
        ' firmware 2.6 onward. On older units these fields keep their previous values, and
        ' updateDisplay and updateLightStatus skip them under the same test.
        If FWVer >= 2.6 Then
            DUTPeriod(1) = Read745Values(CmdValue._period, 1)
            DUTPeriod(2) = Read745Values(CmdValue._period, 2)
            'Misc
            prescaler = Read745Values(CmdValue._Prescaler, -1)
            burstTrigger = Read745Values(CmdValue._bt, -1)
            burstPulses = Read745Values(CmdValue._break, -1)
            burstPeriod = Read745Values(CmdValue._burstPeriod, -1)
            gateMode = Read745Values(CmdValue._gate, -1)
            pllStatus = Read745Values(CmdValue._PLL, -1)
            oscStatus = Read745Values(CmdValue._OSC, -1)
        End If

        'Read devices trigger settings, these are independant of channel too
        extTrigThreshold = Read745Values(CmdValue._THRsh, -1)
        trigPolarity = Read745Values(CmdValue._PLTY, -1)

        extRefClock = Read745Values(CmdValue._ExtRefFreq, -1)
        'this section queries all the other instrument values from the instrument on a channel by channel basis. 
        'read the T0 settings first
        DUTTrig(0) = Read745Values(CmdValue._Trig, 0)
        DUTAmpl(0) = Read745Values(CmdValue._A, 0)
        DUTWidth(0) = Read745Values(CmdValue._W, 0)

        ' A Byte counter covers the count of 4 or 8. Channels above DUTChanCount are not read, so
        ' on a four-channel unit entries 5 to 8 keep their earlier contents.
        For i = 1 To DUTChanCount
            ' Before 2.6, the delay value comes from the _Delay query. From 2.6 on, DUTdelay takes
            ' the _Risetime reply while _Delay goes into ChanRef, and each channel's gate state is
            ' read too.
            If FWVer < 2.6 Then
                DUTdelay(i) = Read745Values(CmdValue._Delay, i)
            Else
                DUTdelay(i) = Read745Values(CmdValue._Risetime, i)
                ChanRef(i) = Read745Values(CmdValue._Delay, i)
                ChanGate(i) = Read745Values(CmdValue._INHBT, i)
            End If
            DUTTrig(i) = Read745Values(CmdValue._Trig, i)
            DUTAmpl(i) = Read745Values(CmdValue._A, i)
            DUTWidth(i) = Read745Values(CmdValue._W, i)
        Next i

        'these properties are independent of channel
        clockSource = Read745Values(CmdValue._ClockSource, -1)
        trigStatus = Read745Values(CmdValue._TrigStatus, -1)
        'Ethernet Details
        currentIP = Read745Values(CmdValue._Cip, -1)
        currentNM = Read745Values(CmdValue._cNM, -1)
        currentGW = Read745Values(CmdValue._cGW, -1)

        ProgressBar1.Visible = False
        loadingNote.Visible = False
    End Sub
    'Updates status indicators 
    Public Sub updateLightStatus()
        ' Colors change only for firmware 2.6 or later, since pllStatus and oscStatus are polled
        ' only there; on older units the indicators keep their previous colors. A pllStatus of 1
        ' turns the PLL indicator red and an oscStatus of 1 turns the lock indicator lime. Any
        ' other values give GhostWhite and red respectively.
        If FWVer >= 2.6 Then
            If pllStatus = 1 Then
                PLLindicator.BackColor = Color.Red
            Else
                PLLindicator.BackColor = Color.GhostWhite
            End If
            If oscStatus = 1 Then
                lockIndicator.BackColor = Color.Lime
            Else
                lockIndicator.BackColor = Color.Red
            End If
        End If
        ' clockSource counts as external if it contains "EXT" anywhere. Every other reply, an
        ' empty one included, shows INTERNAL.
        If InStr(clockSource, "EXT") Then
            clockRef.Text = "EXTERNAL"
        Else
            clockRef.Text = "INTERNAL"
        End If
    End Sub
    'this sub writes the instrument frequency and trigger values to the GUI from the arrays populated by the pollDUTSetting Sub
    Public Sub updateDisplay()
        ' Older firmware always shows frequency and resets both unit labels to Hz. Newer firmware
        ' keeps whichever unit the labels currently show and picks DUTFreq or DUTPeriod to match.
        ' A label other than "Hz" or "ns" leaves its box unchanged.
        If FWVer < 2.6 Then
            'If the selected device has a firmare older than 2.6 then we do not switch the display betweet period and frequency.
            int1Label.Text = "Hz"
            int2Label.Text = "Hz"
            intBox1.Text = DUTFreq(1)
            intBox2.Text = DUTFreq(2)
        Else
            'Freq/period graphical setup
            Select Case int1Label.Text  'intBox1
                Case "Hz"
                    intBox1.Text = DUTFreq(1)
                Case "ns"
                    intBox1.Text = DUTPeriod(1)
            End Select
            Select Case int2Label.Text  'intBox2
                Case "Hz"
                    intBox2.Text = DUTFreq(2)
                Case "ns"
                    intBox2.Text = DUTPeriod(2)
            End Select

            'Misc
            burstTrigBox.Text = burstTrigger
            burstPulsesBox.Text = burstPulses
            burstPeriodBox.Text = burstPeriod
            prescalerBox.Text = prescaler

            ' "OFF" and "ON" both hide the per-channel gate lights, with "ON" displayed as
            ' "GLOBAL"; only "CH" shows them. If the new text differs from the current one, the
            ' assignment raises gateModeBox_TextChanged, which sends the matching GGLOBAL command
            ' back and re-reads gateMode.
            Select Case gateMode
                Case "OFF"
                    gateModeBox.Text = "OFF"
                    Call toggleChGates(False)
                Case "ON"
                    gateModeBox.Text = "GLOBAL"
                    Call toggleChGates(False)
                Case "CH"
                    gateModeBox.Text = "CHANNEL"
                    Call toggleChGates(True)
            End Select
        End If
        'Trigger settings
        thresholdBox.Text = extTrigThreshold
        'clock setup
        If extRefClock = "CLK10" Then
            extRefBox.Text = "10.00MHz"
        Else
            extRefBox.Text = programmedRefClock & "MHz"
        End If
        ' Only "R_E" and "F_E" are mapped; any other reply leaves the polarity box as it was.
        Select Case trigPolarity
            Case "R_E"
                polarityBox.Text = "RISING"
            Case "F_E"
                polarityBox.Text = "FALLING"
        End Select
        'load all other values to screen
        trigBox0.Text = DUTTrig(0)
        trigBox1.Text = DUTTrig(1)
        trigBox2.Text = DUTTrig(2)
        trigBox3.Text = DUTTrig(3)
        trigBox4.Text = DUTTrig(4)
        trigBox5.Text = DUTTrig(5)
        trigBox6.Text = DUTTrig(6)
        trigBox7.Text = DUTTrig(7)
        trigBox8.Text = DUTTrig(8)

        ' No delay box exists for T0, so entry 0 of DUTdelay is neither polled nor shown.
        delayBox1.Text = DUTdelay(1)
        delayBox2.Text = DUTdelay(2)
        delayBox3.Text = DUTdelay(3)
        delayBox4.Text = DUTdelay(4)
        delayBox5.Text = DUTdelay(5)
        delayBox6.Text = DUTdelay(6)
        delayBox7.Text = DUTdelay(7)
        delayBox8.Text = DUTdelay(8)

        widthBox0.Text = DUTWidth(0)
        widthBox1.Text = DUTWidth(1)
        widthBox2.Text = DUTWidth(2)
        widthBox3.Text = DUTWidth(3)
        widthBox4.Text = DUTWidth(4)
        widthBox5.Text = DUTWidth(5)
        widthBox6.Text = DUTWidth(6)
        widthBox7.Text = DUTWidth(7)
        widthBox8.Text = DUTWidth(8)

        ampBox0.Text = DUTAmpl(0)
        ampBox1.Text = DUTAmpl(1)
        ampBox2.Text = DUTAmpl(2)
        ampBox3.Text = DUTAmpl(3)
        ampBox4.Text = DUTAmpl(4)
        ampBox5.Text = DUTAmpl(5)
        ampBox6.Text = DUTAmpl(6)
        ampBox7.Text = DUTAmpl(7)
        ampBox8.Text = DUTAmpl(8)

        ' Gate states are polled only from firmware 2.6, so on older units these lights show
        ' earlier ChanGate contents.
        inhLight1.Text = ChanGate(1)
        inhLight2.Text = ChanGate(2)
        inhLight3.Text = ChanGate(3)
        inhLight4.Text = ChanGate(4)
        inhLight5.Text = ChanGate(5)
        inhLight6.Text = ChanGate(6)
        inhLight7.Text = ChanGate(7)
        inhLight8.Text = ChanGate(8)
    End Sub
    ''' <summary>
    ''' Enables or disables the four settings groups together with a single flag.
    ''' </summary>
    Public Sub toggleWindows(ByVal winState As Boolean)
        pulseOutputs.Enabled = winState
        frequencySettings.Enabled = winState
        triggerSettings.Enabled = winState
        burstSetting.Enabled = winState
    End Sub
    ''' <summary>
    ''' Recolors the indicators from the values cached by the last pollDUTSetting. No query is sent,
    ''' so the PLL and oscillator colors change only after a new poll.
    ''' </summary>
    Private Sub refreshDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refreshDisplay.Click
        'manually refreshes the status indicators. 
        Call updateLightStatus()
    End Sub
    ''' <summary>
    ''' Fires both when the user picks a mode and when updateDisplay sets the text. Each display
    ''' text maps to one GGLOBAL argument; unrecognized text sends nothing, but gateMode is re-read
    ''' from the instrument in every case.
    ''' </summary>
    Private Sub gateModeBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gateModeBox.TextChanged
        Select Case gateModeBox.Text
            Case "OFF"
                Call sendCommand("GGLOBAL OFF")
            Case "GLOBAL"
                Call sendCommand("GGLOBAL ON")
            Case "CHANNEL"
                Call sendCommand("GGLOBAL CH")
        End Select
        gateMode = Read745Values(CmdValue._gate, -1)
    End Sub
    ''' <summary>
    ''' Enter (character code 13) passes the box text and index to ampChange, with 0 meaning T0, and
    ''' shows the returned text on a white background. Any other key, Backspace included, marks the
    ''' box with pendingColor until Enter is pressed.
    ''' </summary>
    Private Sub ampBox0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox0.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox0.Text = ampChange(0, ampBox0.Text)
            ampBox0.BackColor = Color.White
        Else
            ampBox0.BackColor = pendingColor
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as ampBox0 for channel 1. The handlers for ampBox2 to ampBox8 differ only in
    ''' the box and the index passed.
    ''' </summary>
    Private Sub ampBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox1.Text = ampChange(1, ampBox1.Text)
            ampBox1.BackColor = Color.White
        Else
            ampBox1.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox2.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox2.Text = ampChange(2, ampBox2.Text)
            ampBox2.BackColor = Color.White
        Else
            ampBox2.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox3.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox3.Text = ampChange(3, ampBox3.Text)
            ampBox3.BackColor = Color.White
        Else
            ampBox3.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox4.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox4.Text = ampChange(4, ampBox4.Text)
            ampBox4.BackColor = Color.White
        Else
            ampBox4.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox5.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox5.Text = ampChange(5, ampBox5.Text)
            ampBox5.BackColor = Color.White
        Else
            ampBox5.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox6.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox6.Text = ampChange(6, ampBox6.Text)
            ampBox6.BackColor = Color.White
        Else
            ampBox6.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox7.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox7.Text = ampChange(7, ampBox7.Text)
            ampBox7.BackColor = Color.White
        Else
            ampBox7.BackColor = pendingColor
        End If
    End Sub

    Private Sub ampBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ampBox8.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ampBox8.Text = ampChange(8, ampBox8.Text)
            ampBox8.BackColor = Color.White
        Else
            ampBox8.BackColor = pendingColor
        End If
    End Sub
    'Width
    Private Sub widthBox0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox0.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox0.Text = widthChange(0, widthBox0.Text)
            widthBox0.BackColor = Color.White
        Else
            widthBox0.BackColor = pendingColor
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 width; the index passed must match the box whose text is sent and replaced.
    ''' </summary>
    Private Sub widthBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox1.Text = widthChange(1, widthBox1.Text)
            widthBox1.BackColor = Color.White
        Else
            widthBox1.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox2.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox2.Text = widthChange(2, widthBox2.Text)
            widthBox2.BackColor = Color.White
        Else
            widthBox2.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox3.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox3.Text = widthChange(3, widthBox3.Text)
            widthBox3.BackColor = Color.White
        Else
            widthBox3.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox4.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox4.Text = widthChange(4, widthBox4.Text)
            widthBox4.BackColor = Color.White
        Else
            widthBox4.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox5.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox5.Text = widthChange(5, widthBox5.Text)
            widthBox5.BackColor = Color.White
        Else
            widthBox5.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox6.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox6.Text = widthChange(6, widthBox6.Text)
            widthBox6.BackColor = Color.White
        Else
            widthBox6.BackColor = pendingColor
        End If
    End Sub

    Private Sub widthBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox7.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox7.Text = widthChange(7, widthBox7.Text)
            widthBox7.BackColor = Color.White
        Else
            widthBox7.BackColor = pendingColor
        End If
    End Sub

    ''' <summary>
    ''' Last width handler, pairing widthBox8 with index 8.
    ''' </summary>
    Private Sub widthBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles widthBox8.KeyPress
        If Asc(e.KeyChar) = 13 Then
            widthBox8.Text = widthChange(8, widthBox8.Text)
            widthBox8.BackColor = Color.White
        Else
            widthBox8.BackColor = pendingColor
        End If
    End Sub


    'relative delay
    Private Sub delayBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox1.KeyPress
        ' Delay edits also pass the channel's refBox text, so relativeDelayChange receives the
        ' reference setting together with the new delay. Its result replaces the delay box text.
        If Asc(e.KeyChar) = 13 Then
            delayBox1.Text = relativeDelayChange(1, refBox1.Text, delayBox1.Text)
            delayBox1.BackColor = Color.White
        Else
            delayBox1.BackColor = pendingColor
        End If
    End Sub

    Private Sub delayBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox2.KeyPress
        ' Channel 2 pairs delayBox2 with refBox2. Each delay handler must send the ref box of the
        ' same channel as its index.
        If Asc(e.KeyChar) = 13 Then
            delayBox2.Text = relativeDelayChange(2, refBox2.Text, delayBox2.Text)
            delayBox2.BackColor = Color.White
        Else
            delayBox2.BackColor = pendingColor
        End If
    End Sub

    Private Sub delayBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox3.KeyPress
        If Asc(e.KeyChar) = 13 Then
            delayBox3.Text = relativeDelayChange(3, refBox3.Text, delayBox3.Text)
            delayBox3.BackColor = Color.White
        Else
            delayBox3.BackColor = pendingColor
        End If
    End Sub

    Private Sub delayBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox4.KeyPress
        If Asc(e.KeyChar) = 13 Then
            delayBox4.Text = relativeDelayChange(4, refBox4.Text, delayBox4.Text)
            delayBox4.BackColor = Color.White
        Else
            delayBox4.BackColor = pendingColor
        End If
    End Sub

    Private Sub delayBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox5.KeyPress
        If Asc(e.KeyChar) = 13 Then
            delayBox5.Text = relativeDelayChange(5, refBox5.Text, delayBox5.Text)
            delayBox5.BackColor = Color.White
        Else
            delayBox5.BackColor = pendingColor
        End If
    End Sub

    Private Sub delayBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox6.KeyPress
        ' Channel 6 pairs delayBox6 with refBox6 and index 6.
        If Asc(e.KeyChar) = 13 Then
            delayBox6.Text = relativeDelayChange(6, refBox6.Text, delayBox6.Text)
            delayBox6.BackColor = Color.White
        Else
            delayBox6.BackColor = pendingColor
        End If
    End Sub

End Class
