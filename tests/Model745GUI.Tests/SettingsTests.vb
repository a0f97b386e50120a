Imports System.Drawing

''' <summary>
''' Each job as a person does it on the connected main window, checked on the stand-in and on the
''' window.
''' </summary>
Public Class SettingsTests

    <Fact>
    Sub AmplitudeIsSetOnEnterAndReadBack()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' A key press alone only marks the box as edited, in tan; Type then sets
                         ' the text and presses Enter, which sends AMPL T1,4200, reads the value
                         ' back into the box and turns the box white again.
                         Press(form.ampBox1, "4"c)
                         Assert.Equal(Color.Tan, form.ampBox1.BackColor)
                         Type(form.ampBox1, "4200")
                         Assert.Contains("AMPL T1,4200", unit.Received)
                         Assert.Equal("4200", form.ampBox1.Text)
                         Assert.Equal(Color.White, form.ampBox1.BackColor)
                         ' An empty box sends nothing and shows the value read back.
                         Dim before As Integer = unit.Received.Count
                         Type(form.ampBox1, "")
                         Assert.Equal({"AMPL? T1"}, unit.Received.Skip(before))
                         Assert.Equal("4200", form.ampBox1.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub WidthIsSetOnEnter()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         Type(form.widthBox0, "250")
                         Assert.Equal("250", unit.Settings("WIDTH T0"))
                         Assert.Equal("250", form.widthBox0.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub DelayAndItsSyncReferenceAreSetAndTheAbsoluteDelayShown()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         unit.Answer("DELAY T1,T0,100")
                         Dim form As mainForm = OpenAndConnect()
                         form.refBox2.SelectedItem = "T1"
                         ' Choosing T1 as channel 2's reference sends that reference with a delay
                         ' of 0, and the box shows the absolute delay: T1 is 100 after T0, plus 0,
                         ' gives 100.
                         Assert.Equal("T1,0", unit.Settings("DELAY T2"))
                         Assert.Equal("T1", form.refBox2.Text)
                         Assert.Equal("100", form.delayBox2.Text)
                         ' Typing 40 sends the delay relative to T1, and the box shows it as
                         ' absolute again: 100 + 40 = 140.
                         Type(form.delayBox2, "40")
                         Assert.Contains("DELAY T2,T1,40", unit.Received)
                         Assert.Equal("140", form.delayBox2.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub TriggerModeIsSetFromTheList()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' Picking from the list sends the trigger mode at once, with no Enter
                         ' needed.
                         form.trigBox4.SelectedItem = "EXT"
                         Assert.Equal("EXT", unit.Settings("TRIG T4"))
                         Assert.Equal("EXT", form.trigBox4.Text)
                     End Sub)
    End Sub

    <Fact>
    Sub RateIsSetInHertzOrNanosecondsAsTheLabelShows()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' With the label on Hz, the value goes out as a frequency, FREQ F1.
                         Type(form.intBox1, "2000")
                         Assert.Contains("FREQ F1,2000", unit.Received)
                         Assert.Equal("2000", form.intBox1.Text)
                         ' Clicking the label switches to nanoseconds and converts the shown
                         ' value: 1,000,000,000 / 2000 Hz = 500000 ns.
                         Click(form.int1Label)
                         Assert.Equal("ns", form.int1Label.Text)
                         Assert.Equal("500000", form.intBox1.Text)
                         ' In ns mode the value goes out as a period, PERIOD P1; switching back
                         ' gives 1,000,000,000 / 250000 = 4000 Hz.
                         Type(form.intBox1, "250000")
                         Assert.Contains("PERIOD P1,250000", unit.Received)
                         Assert.Equal("250000", form.intBox1.Text)
                         Click(form.int1Label)
                         Assert.Equal("4000", form.intBox1.Text)
                         Type(form.intBox2, "300")
                         ' intBox2's label was never clicked, so its 300 goes out as a frequency
                         ' for F2.
                         Assert.Equal("300", unit.Settings("FREQ F2"))
                     End Sub)
    End Sub

    <Fact>
    Sub ThresholdPolarityAndPrescalerAreSet()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         Type(form.thresholdBox, "2500")
                         ' FALLING is sent as the code F_E, while the box keeps showing the name.
                         form.polarityBox.SelectedItem = "FALLING"
                         Type(form.prescalerBox, "4")
                         Assert.Equal({"2500", "F_E", "4"}, {unit.Settings("STRIG"), unit.Settings("POLAR"), unit.Settings("TPRESC")})
                         Assert.Equal({"2500", "FALLING", "4"}, {form.thresholdBox.Text, form.polarityBox.Text, form.prescalerBox.Text})
                     End Sub)
    End Sub

    <Fact>
    Sub LssTriggerButtonSendsRun()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         form.manualTrigger.PerformClick()
                         PumpUntil(Function() unit.Received.Contains("RUN"))
                         Assert.Equal("RUN", unit.Received.Last())
                     End Sub)
    End Sub

    <Fact>
    Sub BurstTriggerPeriodAndPulsesAreSet()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         form.burstTrigBox.SelectedItem = "EXT"
                         Type(form.burstPeriodBox, "5000")
                         Type(form.burstPulsesBox, "20")
                         ' The burst period is sent with a space after the comma, and this
                         ' assertion requires that exact spelling; Settings still records the
                         ' value under PERIOD PB.
                         Assert.Contains("PERIOD PB, 5000", unit.Received)
                         Assert.Equal({"EXT", "5000", "20"}, {unit.Settings("BTRIG"), unit.Settings("PERIOD PB"), unit.Settings("BPULSE")})
                         Assert.Equal({"EXT", "5000", "20"}, {form.burstTrigBox.Text, form.burstPeriodBox.Text, form.burstPulsesBox.Text})
                     End Sub)
    End Sub

    <Fact>
    Sub GateModeAndChannelGatesAreSet()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         Assert.False(form.inhLight2.Visible)
                         form.gateModeBox.SelectedItem = "CHANNEL"
                         Assert.Equal("CH", unit.Settings("GGLOBAL"))
                         Assert.Equal("CHANNEL", form.gateModeBox.Text)
                         Assert.True(form.inhLight2.Visible)
                         Click(form.inhLight2)
                         Assert.Equal({"ON", "ON"}, {unit.Settings("GCHAN T2"), form.inhLight2.Text})
                         Click(form.inhLight2)
                         Assert.Equal({"OFF", "OFF"}, {unit.Settings("GCHAN T2"), form.inhLight2.Text})
                         ' GLOBAL goes out as ON and hides the per-channel lights again.
                         form.gateModeBox.SelectedItem = "GLOBAL"
                         Assert.Equal("ON", unit.Settings("GGLOBAL"))
                         Assert.False(form.inhLight2.Visible)
                     End Sub)
    End Sub

    <Fact>
    Sub ReferenceClockIsSetAndItsStatusShown()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         Assert.Equal("INTERNAL", form.clockRef.Text)
                         ' The 10.00MHz choice goes out as CLK10; the status then reads EXTERNAL
                         ' and the lock lamp turns lime.
                         form.extRefBox.SelectedItem = "10.00MHz"
                         Assert.Equal("CLK10", unit.Settings("CLKEXT"))
                         Assert.Equal("EXTERNAL", form.clockRef.Text)
                         Assert.Equal(Color.Lime, form.lockIndicator.BackColor)
                         ' Turning all triggers off leaves the reference clock setting as it was.
                         form.allOFF.PerformClick()
                         Assert.Equal("CLK10", unit.Settings("CLKEXT"))
                     End Sub)
    End Sub

    <Fact>
    Sub TriggerOffTurnsOffEveryChannelNotAlreadyOff()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         ' T3 starts OFF, so of the nine channels T0 to T8 only the other eight
                         ' get a TRIG line. The check counts distinct lines, so a channel sent
                         ' twice would still count once.
                         unit.Answer("TRIG T3,OFF")
                         Dim form As mainForm = OpenAndConnect()
                         Dim before As Integer = unit.Received.Count
                         form.allOFF.PerformClick()
                         Dim sent As String() = unit.Received.Skip(before).Where(Function(line) line.StartsWith("TRIG T")).ToArray()
                         Assert.Equal(8, sent.Distinct().Count())
                         Assert.DoesNotContain("TRIG T3,OFF", sent)
                         Assert.All(Enumerable.Range(0, 9), Sub(n) Assert.Equal("OFF", unit.Settings("TRIG T" & n)))
                         Assert.Equal("OFF", form.trigBox8.Text)
                         ' The outputs panel is still enabled after all channels are off.
                         Assert.True(form.pulseOutputs.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub StatusLightsAreRedrawnAndAutoRefreshed()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' pllStatus is set directly to "1", and a manual refresh then shows the
                         ' PLL lamp red.
                         pllStatus = "1"
                         form.refreshDisplay.PerformClick()
                         Assert.Equal(Color.Red, form.PLLindicator.BackColor)
                         unit.Answer("CLKEXT CLK10")
                         ' Ticking auto refresh disables the manual button. With elapseTime set to
                         ' 15, the test pumps until the clock label shows the CLK10 reply set just
                         ' before; by then the PLL lamp is GhostWhite.
                         form.autoRefresh.Checked = True
                         Assert.False(form.refreshDisplay.Enabled)
                         elapseTime = 15
                         PumpUntil(Function() form.clockRef.Text = "EXTERNAL")
                         Assert.Equal("EXTERNAL", form.clockRef.Text)
                         Assert.Equal(Color.GhostWhite, form.PLLindicator.BackColor)
                     End Sub)
    End Sub

    <Fact>
    Sub NetworkDialogShowsTheInstrumentsAddressAndSendsTheNewOne()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         Dim shown As String = ""
                         ' The menu click below opens the network dialog modally and returns only
                         ' after it closes. So the dialog is read and OK is pressed from a timer
                         ' tick that Soon sets 300 ms ahead, inside the dialog's message loop.
                         Soon(Sub()
                                  Dim dialog As LANSetting = My.MyProject.Forms.LANSetting
                                  shown = dialog.staticIPAddress.Text & " " & dialog.staticSubnet.Text & " " & dialog.staticGateway.Text
                                  dialog.staticIPAddress.Text = "127.0.0.2"
                                  dialog.okBttn.PerformClick()
                              End Sub)
                         form.NetworkToolStripMenuItem.PerformClick()
                         PumpUntil(Function() unit.Received.Contains("GW 127.0.0.1"))
                         Assert.Equal("127.0.0.1 255.0.0.0 127.0.0.1", shown)
                         Assert.Equal({"127.0.0.2", "255.0.0.0", "127.0.0.1"}, {unit.Settings("IP"), unit.Settings("NM"), unit.Settings("GW")})
                         ' The main window is enabled again once the dialog has closed.
                         Assert.True(form.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Sub TriggerHelpShowsWhileThePointerIsOnTheTriggerHeader()
        OnFormThread(Sub()
                         StartInstrument()
                         Dim form As mainForm = OpenAndConnect()
                         ' Raise calls Control's protected OnMouseHover and OnMouseLeave by
                         ' reflection, so the header gets the same events as when the pointer
                         ' enters and leaves it.
                         Raise(form.Label20, "OnMouseHover")
                         Assert.True(form.triggerHelpBox.Visible)
                         Assert.StartsWith("OFF", form.triggerHelpBox.Text)
                         Raise(form.Label20, "OnMouseLeave")
                         Assert.False(form.triggerHelpBox.Visible)
                     End Sub)
    End Sub

End Class
