Public Class ConnectTests

    <Fact>
    Sub StartListsTheInstrumentFoundOnTheNetwork()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenMainForm()
                         Assert.Equal({unit.Identity & "      127.0.0.1"}, form.deviceList.Items.Cast(Of String)())
                         Assert.Equal(unit.Identity & "      127.0.0.1", form.deviceList.Text)
                         Assert.True(form.connectBttn.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub SearchButtonSearchesAgainAndShowsItMeanwhile()
        OnFormThread(Sub()
                         ' Nothing listens on the new port yet, so the search run by Load finds
                         ' nothing and Connect stays disabled.
                         UseFreePort()
                         Dim form As mainForm = OpenMainForm()
                         Assert.Equal(0, form.deviceList.Items.Count)
                         Assert.False(form.connectBttn.Enabled)
                         Dim unit As New Instrument(GFTDefaultPort, Instrument.DefaultIdentity)
                         unit.Start()
                         Dim shownMeanwhile As String = ""
                         ' Soon queues the capture 300 ms ahead, so it runs while the search
                         ' started by the click pumps messages and sees the placeholder combo
                         ' shown during the search; if the search had already hidden it, the
                         ' capture reads "".
                         Soon(Sub() shownMeanwhile = If(form.dummyCombo.Visible, form.dummyCombo.Text, ""))
                         form.searchBttn.PerformClick()
                         Assert.Equal("Searching for connected devices...", shownMeanwhile)
                         Assert.False(form.dummyCombo.Visible)
                         ' After the search, the placeholder is hidden and the list holds the unit
                         ' that was started after the first search.
                         Assert.Equal(1, form.deviceList.Items.Count)
                     End Sub)
    End Sub

    <Fact>
    Sub ConnectReadsEverySettingOfAnEightChannelUnit()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         unit.Answer("AMPL T5,4100")
                         unit.Answer("DELAY T2,T1,250")
                         unit.Answer("DELAY T1,T0,100")
                         Dim form As mainForm = OpenAndConnect()
                         Assert.Equal("Model 745 sn:74501", form.Text)
                         Assert.Equal("&Disconnect", form.connectBttn.Text)
                         Assert.True(form.pulseOutputs.Visible)
                         Assert.True(form.burstSetting.Visible AndAlso form.gateSetting.Visible AndAlso form.prescalerBox.Visible)
                         Assert.True(form.ampBox8.Enabled)
                         Assert.Equal("4100", form.ampBox5.Text)
                         ' The box shows the absolute delay: T2 is 250 after T1, which is 100
                         ' after T0, so 250 + 100 = 350; ChanRef shows that channel 2's reference
                         ' is T1.
                         Assert.Equal("350", form.delayBox2.Text)
                         Assert.Equal("T1", ChanRef(2))
                         Assert.Equal("1000", form.intBox1.Text)
                         Assert.Equal("1000", form.burstPeriodBox.Text)
                         Assert.Equal("80.00MHz", form.extRefBox.Text)
                         Assert.Equal("RISING", form.polarityBox.Text)
                         Assert.Equal("127.0.0.1", currentIP)
                         Assert.False(form.ProgressBar1.Visible)
                         Assert.False(DataFault)
                     End Sub)
    End Sub

    <Fact>
    Sub ConnectToOlderFirmwareReadsDelaysAndHidesNewerSettings()
        OnFormThread(Sub()
                         ' An identity ending in V2.5 gives firmware 2.5 and four channels, so the
                         ' channel-5 box and the settings that newer firmware adds stay off.
                         Dim unit As Instrument = StartInstrument("MOD 745,74502/ V2.5")
                         unit.Answer("DELAY T3,T0,700")
                         Dim form As mainForm = OpenAndConnect()
                         Assert.Equal("Model 745 sn:74502", form.Text)
                         Assert.Equal(2.5, FWVer)
                         Assert.Equal(4, CInt(DUTChanCount))
                         Assert.False(form.ampBox5.Enabled)
                         Assert.False(form.burstSetting.Visible OrElse form.gateSetting.Visible OrElse form.prescalerBox.Visible OrElse form.refBox1.Visible)
                         Assert.Equal("700", form.delayBox3.Text)
                         ' Below 2.6 the delay is read with DELAY? and the reply is taken as the
                         ' delay itself, so 700 goes straight into the box and no ABSDELAY? query
                         ' is sent.
                         Assert.Contains("DELAY? T3", unit.Received)
                         Assert.DoesNotContain("ABSDELAY? T3", unit.Received)
                     End Sub)
    End Sub

    <Fact>
    Sub ConnectThatNobodyAnswersLeavesTheWindowDisconnected()
        OnFormThread(Sub()
                         StartInstrument()
                         Dim form As mainForm = OpenMainForm()
                         UseFreePort()
                         form.connectBttn.PerformClick()
                         Assert.False(DUTconnectionState)
                         Assert.Equal("&Connect", form.connectBttn.Text)
                         Assert.Equal("No Device Connected", form.Text)
                         Assert.False(form.pulseOutputs.Visible)
                     End Sub)
    End Sub

    <Fact>
    Sub DisconnectClosesThePortAndHidesTheSettings()
        OnFormThread(Sub()
                         StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         form.connectBttn.PerformClick()
                         Assert.Equal("No Device Connected", form.Text)
                         Assert.Equal("&Connect", form.connectBttn.Text)
                         Assert.False(form.pulseOutputs.Visible)
                         ' In the stub control, Close drops the socket, so CtlState reads
                         ' sckClosed.
                         Assert.Equal(MSWinsockLib.StateConstants.sckClosed, form.DUTWinsock1.CtlState)
                         Assert.False(DUTconnectionState)
                     End Sub)
    End Sub

    <Fact>
    Sub AReplyThatNeverValidatesOrNeverComesGivesNothingAndSetsDataFault()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' 9999 is outside the range the reply check accepts, so every reply to
                         ' AMPL? T1 fails validation.
                         unit.Settings("AMPL T1") = "9999"
                         Dim before As Integer = unit.Received.Count
                         Assert.Equal("", Read745Values(CmdValue._A, 1))
                         Assert.True(DataFault)
                         ' The query goes out 11 times in all before Read745Values gives up with
                         ' an empty string.
                         Assert.Equal(Enumerable.Repeat("AMPL? T1", 11), unit.Received.Skip(before))
                         ' Channel 3 answers, channel 2 doesn't: its value is not channel 3's.
                         DataFault = False
                         unit.Settings.Remove("AMPL T2")
                         ' Channel 3 is read first, so its reply is the last one received before
                         ' channel 2's query goes out.
                         Assert.NotEqual("", Read745Values(CmdValue._A, 3))
                         Assert.Equal("", Read745Values(CmdValue._A, 2))
                         Assert.True(DataFault)
                     End Sub)
    End Sub

End Class
