Imports MSWinsockLib.ProtocolConstants

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        endTime = endTime + 1
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        elapseTime = elapseTime + 1
        ' Status is read on every 16th tick, because elapseTime is reset to 0 once it passes 15.
        If elapseTime > 15 Then
            elapseTime = 0
            ' The four status items are read in order so that updateLightStatus sees all four values
            ' together.
            clockSource = Read745Values(CmdValue._ClockSource, -1)
            trigStatus = Read745Values(CmdValue._TrigStatus, -1)
            pllStatus = Read745Values(CmdValue._PLL, -1)
            oscStatus = Read745Values(CmdValue._OSC, -1)
            updateLightStatus()
        End If
    End Sub

    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar1.Minimum = 0

        ProgressBar1.Maximum = 100

        ProgressBar1.Visible = False

        doDeviceSearch() 'check COM Ports for connected devices

        ' Set only after the first device search has finished.
        swLoaded = True

        Me.CenterToScreen() 'make sure window form is centered on screen.

    End Sub
    Sub AddUSBdevicesToList()
        Dim addressToAdd As String
        Dim i As Integer

        ' Checks rows 0 to 20 of portlists, with column 1 holding the device reply and column 0
        ' the port.
        For i = 0 To 20 Step 1
            If InStr(portlists(i, 1), "745") Then
                ' Uses the same six-space separator as network entries, so every list entry reads
                ' "ID      address".
                addressToAdd = portlists(i, 1) & "      " & portlists(i, 0)
                deviceList.Items.Add(addressToAdd)
            End If
        Next

    End Sub

    Sub updateDeviceList() 'updates the content and state of the deviceList textbox
        ' With no entries, the list shows a prompt instead of an address, and connecting is
        ' blocked.
        If deviceList.Items.Count = 0 Then
            deviceList.Text = "No Device found on the Network. Please Search Again"
            connectBttn.Enabled = False
        Else
            deviceList.Text = deviceList.Items.Item(0)
            connectBttn.Enabled = True
        End If


    End Sub

    Private Sub int1Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles int1Label.Click
        ' The label names the unit currently shown, so a click switches the box to the other unit:
        ' ns period or Hz frequency.
        If InStr(int1Label.Text, "Hz") Then
            int1Label.Text = "ns"
            intBox1.Text = DUTPeriod(1)
        Else
            int1Label.Text = "Hz"
            intBox1.Text = DUTFreq(1)
        End If
    End Sub

    Private Sub int2Label_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles int2Label.Click
        If InStr(int2Label.Text, "Hz") Then
            int2Label.Text = "ns"
            intBox2.Text = DUTPeriod(2)
        Else
            int2Label.Text = "Hz"
            intBox2.Text = DUTFreq(2)
        End If
    End Sub

    ''' <summary>
    ''' Both targets are late-bound and need Text and Enabled members. While connected, the address
    ''' selector is locked.
    ''' </summary>
    Sub updateConnectBttn(ByVal whichButton As Object, ByVal whichIP As Object, ByVal BttnStatus As Boolean)


        If BttnStatus = True Then
            whichButton.text = "&Disconnect"
            whichIP.enabled = False
        Else
            whichButton.Text = "&Connect"
            whichIP.enabled = True
        End If
        ' The search button follows the device list's enabled state.
        searchBttn.Enabled = deviceList.Enabled

    End Sub
    ' -----------------------------------------------------------------------   
    ' Device Search Function: Searches for device connected to the computer. Adds to found devices to the Device List textbox
    ' -----------------------------------------------------------------------
    Sub doDeviceSearch()

        connectBttn.Enabled = False 'disable connection button so unit can't connect to the DUT during search

        ' Must be set before any network reply arrives, or DataArrival treats device IDs as
        ' command responses.
        searchActive = True

        ' Clear the list before the USB and network searches so results from an earlier search are
        ' not kept.
        deviceList.Items.Clear()

        deviceSearchUSB() 'check COM Ports for connected devices

        AddUSBdevicesToList()

        deviceSearchIP(DUTWinsock1) 'check ethernet for connected device

        updateDeviceList() 'update device textbox to show USB and IP Addresses

        searchActive = False


        connectBttn.Enabled = deviceList.Items.Count > 0 'let's the unit connect to DUT again if a device was found

    End Sub

    Sub deviceSearchIP(ByVal Device)
        '////Searches for ethernet connected device. 
        '////Found a device ?, the string returned is a "ethernet address"
        '////The Ethernet address is then added to the found devices textbox
        Dim IPaddress As String

        IPaddress = Mid(Device.LocalIP, 1, InStrRev(Device.LocalIP, ".")) & "255" 'local broadcast ip address for the subnet

        With Device 'with control name listed above...
            ' The Winsock control must be closed before its protocol and remote settings are
            ' changed.
            .Close() 'close any connecions to winsock on reserverdPort value
            .Protocol = sckUDPProtocol 'make winsock use UDP protocol... 

            .RemoteHost = IPaddress 'open gateway to remote host

            .RemotePort = GFTDefaultPort 'respective port number of device

            .SendData("*IDN?") 'default IEEE 488.2 command that will request the Device's info

        End With
        ' Replies are collected in DUTWinsock1_DataArrival during this wait, so searchActive has
        ' to stay True until this returns.
        CommTimeOut(15) 'wait for devices to respond
        updateDeviceList()

    End Sub

    Private Sub DUTWinsock1_DataArrival(ByVal sender As Object, ByVal e As AxMSWinsockLib.DMSWinsockControlEvents_DataArrivalEvent) Handles DUTWinsock1.DataArrival
        Dim recvdString As String
        recvdString = ""
        DUTWinsock1.GetData(recvdString, vbString, 255)

        ' While a search runs, replies are device IDs; only those containing "745" are listed,
        ' followed by the sender's IP in the same format as USB entries.
        If searchActive = True Then
            If (InStr(recvdString, "745")) Then 'if Device ID contains 745 
                recvdString = recvdString & "      " & DUTWinsock1.RemoteHostIP 'Format string to include the IP Address
                deviceList.Items.Add(recvdString) 'Add to list box
            End If
        Else

            ' Treats every reply as ending in CR LF and drops exactly two characters, so "1.0" &
            ' vbCrLf is stored as "1.0".
            DUTRcvdData = Mid(recvdString, 1, Len(recvdString) - 2) 'removes the vbCr and vbLf at the end of the string
#If DEBUG Then
            Debug.Print(DUTRcvdData)
#End If
        End If

    End Sub


    Sub toggleDisplay(ByVal dispsState As Boolean)

        pulseOutputs.Visible = dispsState
        triggerSettings.Visible = dispsState
        frequencySettings.Visible = dispsState

        ' Firmware below 2.6 always hides burst, gate, prescaler, reference and lock controls,
        ' whatever dispsState is.
        If FWVer < 2.6 Then
            burstSetting.Visible = False
            gateSetting.Visible = False
            Label21.Visible = False
            Label5.Visible = False
            lockIndicator.Visible = False
            PLLindicator.Visible = False
            Label22.Visible = False
            refBox1.Visible = False
            refBox2.Visible = False
            refBox3.Visible = False
            refBox4.Visible = False
            refBox5.Visible = False
            refBox6.Visible = False
            refBox7.Visible = False
            refBox8.Visible = False
            toggleChGates(False)
            prescalerBox.Visible = False
            Label35.Visible = False
        Else
            Label22.Visible = dispsState
            refBox1.Visible = dispsState
            refBox2.Visible = dispsState
            refBox3.Visible = dispsState
            refBox4.Visible = dispsState
            refBox5.Visible = dispsState
            refBox6.Visible = dispsState
            refBox7.Visible = dispsState
            refBox8.Visible = dispsState
            prescalerBox.Visible = dispsState
            Label35.Visible = dispsState
            burstSetting.Visible = dispsState
            gateSetting.Visible = dispsState
            Label21.Visible = dispsState
            Label5.Visible = dispsState
            lockIndicator.Visible = dispsState
            PLLindicator.Visible = dispsState


        End If

        ' Manual refresh is offered only while the display is shown and auto refresh is off.
        refreshDisplay.Enabled = dispsState And Not autoRefresh.Checked
        autoRefresh.Enabled = dispsState


        NetworkToolStripMenuItem.Enabled = dispsState

        autoRefresh.Enabled = dispsState


    End Sub

    ''' <summary>
    ''' Only the controls for channels 5 through 8 change; channels 1 to 4 keep their state.
    ''' </summary>
    Sub toggleT5toT8(ByVal status As Boolean)
        T5.Enabled = status
        T6.Enabled = status
        T7.Enabled = status
        T8.Enabled = status

        trigBox5.Enabled = status
        trigBox6.Enabled = status
        trigBox7.Enabled = status
        trigBox8.Enabled = status

        activeLight5.Enabled = status
        activeLight6.Enabled = status
        activeLight7.Enabled = status
        activeLight8.Enabled = status

        refBox5.Enabled = status
        refBox6.Enabled = status
        refBox7.Enabled = status
        refBox8.Enabled = status

        delayBox5.Enabled = status
        delayBox6.Enabled = status
        delayBox7.Enabled = status
        delayBox8.Enabled = status

        delayLbl5.Enabled = status
        delayLbl6.Enabled = status
        delayLbl7.Enabled = status
        delayLbl8.Enabled = status

        widthLbl5.Enabled = status
        widthLbl6.Enabled = status
        widthLbl7.Enabled = status
        widthLbl8.Enabled = status

        ampLbl5.Enabled = status
        ampLbl6.Enabled = status
        ampLbl7.Enabled = status
        ampLbl8.Enabled = status

        widthBox5.Enabled = status
        widthBox6.Enabled = status
        widthBox7.Enabled = status
        widthBox8.Enabled = status

        ampBox5.Enabled = status
        ampBox6.Enabled = status
        ampBox7.Enabled = status
        ampBox8.Enabled = status

        inhLight5.Enabled = status
        inhLight6.Enabled = status
        inhLight7.Enabled = status
        inhLight8.Enabled = status
    End Sub

    Private Sub searchBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchBttn.Click
        ' dummyCombo is visible only while the search runs.
        dummyCombo.Visible = True
        doDeviceSearch()
        dummyCombo.Visible = False
    End Sub

End Class
