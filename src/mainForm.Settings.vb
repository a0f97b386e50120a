Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    'These are all the handlers that initiate after the user presses enter key

    Private Sub delayBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox7.KeyPress

        ' Character 13 is carriage return, so Enter commits the entry. Every other keystroke only
        ' marks the box as pending until Enter is pressed.
        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            ' The returned text replaces what was typed, so the box shows the value the routine
            ' settled on rather than the raw entry.
            delayBox7.Text = relativeDelayChange(7, refBox7.Text, delayBox7.Text)
            delayBox7.BackColor = Color.White
        Else
            delayBox7.BackColor = pendingColor
        End If

    End Sub

    Private Sub delayBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayBox8.KeyPress

        ' Same Enter-to-commit rule as channel 7, here measured against refBox8.
        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            delayBox8.Text = relativeDelayChange(8, refBox8.Text, delayBox8.Text)
            delayBox8.BackColor = Color.White
        Else
            delayBox8.BackColor = pendingColor
        End If

    End Sub

    Private Sub intBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles intBox1.KeyPress

        Dim isHz As Boolean = False

        ' InStr returns the match position, so any nonzero result counts as True. The unit shown
        ' on the label decides whether the entry is read as a frequency in Hz.
        If InStr(int1Label.Text, "Hz") Then

            isHz = True

        End If

        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            ' The unit flag is taken before the key check, so it follows the label as it stands
            ' when the key is pressed.
            intBox1.Text = frequencyChange(1, intBox1.Text, isHz)
            intBox1.BackColor = Color.White
        Else
            intBox1.BackColor = pendingColor
        End If

    End Sub

    Private Sub intBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles intBox2.KeyPress

        Dim isHz As Boolean = False

        ' Same unit test as intBox1, against this box's own label.
        If InStr(int2Label.Text, "Hz") Then

            isHz = True

        End If

        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            intBox2.Text = frequencyChange(2, intBox2.Text, isHz)
            intBox2.BackColor = Color.White
        Else
            intBox2.BackColor = pendingColor
        End If

    End Sub

    Private Sub thresholdBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles thresholdBox.KeyPress

        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            ' The box shows whatever thresholdChange returns, not the typed text.
            thresholdBox.Text = thresholdChange(thresholdBox.Text)
            thresholdBox.BackColor = Color.White
        Else
            thresholdBox.BackColor = pendingColor
        End If

    End Sub

    Private Sub prescalerBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles prescalerBox.KeyPress

        If Asc(e.KeyChar) = 13 Then   'This is really a hack on the part of VB

            ' The box shows whatever prescalerChange returns, not the typed text.
            prescalerBox.Text = prescalerChange(prescalerBox.Text)
            prescalerBox.BackColor = Color.White
        Else
            prescalerBox.BackColor = pendingColor
        End If

    End Sub

    'End combo changes section

    Private Sub polarityBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles polarityBox.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            ' Runs only once swLoaded is set, so filling the list at startup sends no polarity
            ' command. The returned text replaces the selection.
            polarityBox.Text = changePolarity(polarityBox.Text)

        End If

    End Sub

    'Burst mode commands

    Private Sub burstPeriodBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles burstPeriodBox.KeyPress

        If Asc(e.KeyChar) = 13 Then 'This is really a hack on the part of VB

            ' Enter commits the burst period, and the box shows the returned value.
            burstPeriodBox.Text = bstPeriodChange(burstPeriodBox.Text)

        End If

    End Sub

    Private Sub burstPulsesBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles burstPulsesBox.KeyPress

        If Asc(e.KeyChar) = 13 Then 'This is really a hack on the part of VB

            burstPulsesBox.Text = bstPulseChange(burstPulsesBox.Text)
            burstPulsesBox.BackColor = Color.White

        Else
            burstPulsesBox.BackColor = pendingColor
        End If

    End Sub

    Private Sub burstTrigBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles burstTrigBox.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            burstTrigBox.Text = bstTrigChange(burstTrigBox.Text)

        End If

    End Sub

    'Relative Delay Commmands

    Private Sub refBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox1.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            ' A reference change resends the delay currently in delayBox1, so the delay and its
            ' reference are committed together.
            delayBox1.Text = relativeDelayChange(1, refBox1.Text, delayBox1.Text)

        End If

    End Sub

    Private Sub refBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox2.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox2.Text = relativeDelayChange(2, refBox2.Text, delayBox2.Text)

        End If

    End Sub

    Private Sub refBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox3.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox3.Text = relativeDelayChange(3, refBox3.Text, delayBox3.Text)

        End If
    End Sub

    Private Sub refBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox4.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox4.Text = relativeDelayChange(4, refBox4.Text, delayBox4.Text)

        End If
    End Sub

    Private Sub refBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox5.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox5.Text = relativeDelayChange(5, refBox5.Text, delayBox5.Text)

        End If
    End Sub

    Private Sub refBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox6.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox6.Text = relativeDelayChange(6, refBox6.Text, delayBox6.Text)

        End If
    End Sub

    Private Sub refBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox7.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox7.Text = relativeDelayChange(7, refBox7.Text, delayBox7.Text)

        End If
    End Sub

    Private Sub refBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles refBox8.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            delayBox8.Text = relativeDelayChange(8, refBox8.Text, delayBox8.Text)

        End If
    End Sub

    Private Sub gateModeBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gateModeBox.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            gateModeBox.Text = changeGateMode(gateModeBox.Text)

        End If

        ' This runs even before swLoaded is set, so the per-channel gate controls match the gate
        ' mode both at startup and after a change. Any mode text containing CHAN enables them.
        If InStr(gateModeBox.Text, "CHAN") Then

            toggleChGates(True)

        Else
            toggleChGates(False)

        End If


    End Sub

    'Individual channels trigger selects

    Private Sub trigBox0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox0.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded Then

            ' Channel 0 has its own trigger selector alongside channels 1 to 8.
            trigBox0.Text = changeTrigger(0, trigBox0.Text)

        End If

    End Sub

    Private Sub trigBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox1.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox1.Text = changeTrigger(1, trigBox1.Text)

        End If

    End Sub

    Private Sub trigBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox2.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox2.Text = changeTrigger(2, trigBox2.Text)

        End If

    End Sub

    Private Sub trigBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox3.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox3.Text = changeTrigger(3, trigBox3.Text)

        End If

    End Sub

    Private Sub trigBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox4.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox4.Text = changeTrigger(4, trigBox4.Text)

        End If

    End Sub

    Private Sub trigBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox5.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox5.Text = changeTrigger(5, trigBox5.Text)

        End If

    End Sub

    Private Sub trigBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox6.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox6.Text = changeTrigger(6, trigBox6.Text)

        End If

    End Sub

    Private Sub trigBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox7.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox7.Text = changeTrigger(7, trigBox7.Text)

        End If

    End Sub

    Private Sub trigBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trigBox8.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            trigBox8.Text = changeTrigger(8, trigBox8.Text)

        End If

    End Sub

    Private Sub extRefBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extRefBox.SelectedIndexChanged

        'If the sw isn't loaded yet don't execute the event

        If swLoaded = True Then

            ' Only the exact text "10.00MHz" selects CLK10. Any other selection sends CLK80.
            If extRefBox.Text = "10.00MHz" Then
                sendCommand("CLKEXT CLK10")
            Else
                sendCommand("CLKEXT CLK80")

            End If

            ' Wait for the instrument before reading back, so the lights show the state after the
            ' clock switch, not before it.
            CommTimeOut(5)

            ' The clock setting, source, PLL and oscillator state are read back from the instrument
            ' instead of being assumed from the selection.
            extRefClock = Read745Values(CmdValue._ExtRefFreq, -1)
            clockSource = Read745Values(CmdValue._ClockSource, -1)
            pllStatus = Read745Values(CmdValue._PLL, -1)
            oscStatus = Read745Values(CmdValue._OSC, -1)
            updateLightStatus()

        End If

    End Sub

    Private Sub manualTrigger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles manualTrigger.Click

        ' Sends RUN to fire one manual trigger.
        sendCommand("RUN")

    End Sub

    Private Sub allOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles allOFF.Click

        Dim b As Byte

        ' Inputs are disabled for the loop so settings cannot be changed while triggers are
        ' switched off one by one.
        toggleWindows(False)

        ' The range includes both 0 and DUTChanCount, so DUTTrig needs DUTChanCount + 1 entries.
        ' Because b is a Byte, DUTChanCount must stay below 255 or the loop overflows.
        For b = 0 To DUTChanCount

            ' Channels already OFF are skipped, saving a command and a wait for each.
            If DUTTrig(b) <> "OFF" Then

                ' Trim turns the channel number into text without padding, so channel 3 gives
                ' "TRIG T3,OFF".
                sendCommand("TRIG T" & Trim(b) & ",OFF")
                CommTimeOut(2)
                ' The stored trigger is read back from the instrument rather than set to "OFF", so
                ' a refused command still shows the real state.
                DUTTrig(b) = Read745Values(CmdValue._Trig, b)

            End If

        Next

        ' The display is redrawn once after all channels, before inputs are enabled again.
        updateDisplay()
        toggleWindows(True)

    End Sub

    Private Sub Label20_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.MouseHover

        triggerHelpBox.Visible = True

    End Sub

    Private Sub Label20_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.MouseLeave

        triggerHelpBox.Visible = False

    End Sub

    Private Sub NetworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkToolStripMenuItem.Click

        LANSetting.ShowDialog()
        ' Mono leaves the owner disabled when a modal dialog hides instead of closing.
        Me.Enabled = True

    End Sub

    Private Sub inhLight1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight1.Click

        If swLoaded Then
            ' The light's text is replaced with the state returned for that channel's gate.
            inhLight1.Text = toggleChannelGate(inhLight1.Text, 1)
        End If

    End Sub

    Private Sub inhLight2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight2.Click

        If swLoaded Then
            inhLight2.Text = toggleChannelGate(inhLight2.Text, 2)
        End If

    End Sub

    Private Sub inhLight3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight3.Click

        If swLoaded Then
            inhLight3.Text = toggleChannelGate(inhLight3.Text, 3)
        End If

    End Sub

    Private Sub inhLight4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight4.Click

        If swLoaded Then
            inhLight4.Text = toggleChannelGate(inhLight4.Text, 4)
        End If

    End Sub

    Private Sub inhLight5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight5.Click

        If swLoaded Then
            inhLight5.Text = toggleChannelGate(inhLight5.Text, 5)
        End If

    End Sub

    Private Sub inhLight6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight6.Click

        If swLoaded Then
            inhLight6.Text = toggleChannelGate(inhLight6.Text, 6)
        End If

    End Sub

    Private Sub inhLight7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight7.Click

        If swLoaded Then
            inhLight7.Text = toggleChannelGate(inhLight7.Text, 7)
        End If

    End Sub

    Private Sub inhLight8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inhLight8.Click

        If swLoaded Then
            inhLight8.Text = toggleChannelGate(inhLight8.Text, 8)
        End If

    End Sub

    Private Sub autoRefresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles autoRefresh.CheckedChanged

        ' Automatic refresh and the manual refresh button are mutually exclusive. The elapsed
        ' count restarts from zero each time automatic refresh is switched on.
        If autoRefresh.Checked = True Then
            refreshDisplay.Enabled = False

            elapseTime = 0
            Timer2.Start()

        Else
            refreshDisplay.Enabled = True
            Timer2.Stop()
        End If

    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click

        AboutBox.ShowDialog()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        ' Hide runs after Close so the window leaves the screen even if a closing handler cancels
        ' the close.
        Me.Close()
        Me.Hide()

    End Sub
End Class
