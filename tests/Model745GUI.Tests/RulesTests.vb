''' <summary>
''' The rules that the jobs rest on: which replies are taken, how a value is cut out of a reply,
''' and how a reply is shown.
''' </summary>
Public Class RulesTests

    ''' <summary>
    ''' Each mode is paired with one reply it accepts and one it refuses, and a refused reply gives
    ''' "FAULT". Numbers must be in range: AMPL takes 5000 and refuses 1999, WIDTH takes 1 and
    ''' refuses 100001, PERIOD P takes 1000 and refuses 999. Words must be among the choices, so LSS
    ''' passes and SS1 fails. STAT TRIG takes 15 digits but not 14, and RUN, which is not a query,
    ''' gives FAULT.
    ''' </summary>
    <Theory>
    <InlineData("BTRIG?", "BTRIG LSS", "LSS")>
    <InlineData("BTRIG?", "BTRIG SS1", "FAULT")>
    <InlineData("TRIG? T", "TRIG T1,INH", "INH")>
    <InlineData("TRIG? T", "TRIG T1,ABC", "FAULT")>
    <InlineData("TPRESC?", "TPRESC 1000000", "1000000")>
    <InlineData("TPRESC?", "TPRESC 0", "FAULT")>
    <InlineData("GGLOBAL?", "GGLOBAL CH", "CH")>
    <InlineData("GGLOBAL?", "GGLOBAL CHANNEL", "FAULT")>
    <InlineData("POLAR?", "POLAR F_E", "F_E")>
    <InlineData("POLAR?", "POLAR F", "FAULT")>
    <InlineData("STRIG?", "STRIG 100", "100")>
    <InlineData("STRIG?", "STRIG 5001", "FAULT")>
    <InlineData("BPULSE?", "BPULSE 2", "2")>
    <InlineData("BPULSE?", "BPULSE 1", "FAULT")>
    <InlineData("ABSDELAY? T", "ABSDELAY T1,350", "350")>
    <InlineData("ABSDELAY? T", "ABSDELAY T1,-1", "FAULT")>
    <InlineData("PERIOD? PB", "PERIOD PB,2000000000", "2000000000")>
    <InlineData("PERIOD? PB", "PERIOD PB,0", "FAULT")>
    <InlineData("FREQ? F", "FREQ F1,1000000", "1000000")>
    <InlineData("FREQ? F", "FREQ F1,1000001", "FAULT")>
    <InlineData("PERIOD? P", "PERIOD P1,1000", "1000")>
    <InlineData("PERIOD? P", "PERIOD P1,999", "FAULT")>
    <InlineData("AMPL? T", "AMPL T1,5000", "5000")>
    <InlineData("AMPL? T", "AMPL T1,1999", "FAULT")>
    <InlineData("AMPL? T", "AMPL T1,ABC", "FAULT")>
    <InlineData("WIDTH? T", "WIDTH T0,1", "1")>
    <InlineData("WIDTH? T", "WIDTH T0,100001", "FAULT")>
    <InlineData("__CKF_?", "__CKF_ 80.00", "80.00")>
    <InlineData("__CKF_?", "__CKF_ 9", "FAULT")>
    <InlineData("CLKEXT?", "CLKEXT CLK10", "CLK10")>
    <InlineData("CLKEXT?", "CLKEXT CLK20", "FAULT")>
    <InlineData("GCHAN? T", "GCHAN T1,ON", "ON")>
    <InlineData("GCHAN? T", "GCHAN T1,1", "FAULT")>
    <InlineData("STAT? CLK", "STAT CLK,EXTERNAL", "EXTERNAL")>
    <InlineData("STAT? CLK", "STAT CLK,EXT", "FAULT")>
    <InlineData("STAT? TRIG", "STAT TRIG,111111111000000", "111111111000000")>
    <InlineData("STAT? TRIG", "STAT TRIG,11111111100000", "FAULT")>
    <InlineData("STAT? PLL", "STAT PLL,1", "1")>
    <InlineData("STAT? PLL", "STAT PLL,X", "FAULT")>
    <InlineData("IP?", "IP 127.0.0.1", "127.0.0.1")>
    <InlineData("IP?", "IP 127.0.0", "FAULT")>
    <InlineData("RUN", "RUN", "FAULT")>
    Sub RepliesAreTakenOnlyInRangeOrFromTheChoices(ByVal mode As String, ByVal reply As String, ByVal expected As String)
        Assert.Equal(expected, Valid745Response(mode, reply))
    End Sub

    ''' <summary>
    ''' FWVer is module state that Valid745Response reads; the assembly turns off parallel test
    ''' runs, so setting it here cannot race with other tests.
    ''' </summary>
    <Fact>
    Sub DelayRepliesGiveTheDelayBelowFirmware26AndTheReferenceFrom26()
        FWVer = 2.5
        Assert.Equal("700", Valid745Response("DELAY? T", "DELAY T1,T0,700"))
        FWVer = 2.6
        ' From 2.6 the same reply gives the reference channel instead, and a reply with only two
        ' fields is refused.
        Assert.Equal("T2", Valid745Response("DELAY? T", "DELAY T1,T2,700"))
        Assert.Equal("FAULT", Valid745Response("DELAY? T", "DELAY T1,700"))
    End Sub

    <Fact>
    Sub DelayRepliesWithoutANumberAreRefusedAtOnce()
        FWVer = 2.5
        For Each mode As String In {"DELAY? T", "ABSDELAY? T"}
            ' Each call runs on a task and gets five seconds, so a check that never returns on a
            ' reply with no number fails the test instead of hanging it.
            Dim reading As Task(Of String) = Task.Run(Function() Valid745Response(mode, "TRIG T1,IN1"))
            Assert.True(reading.Wait(5000), mode)
            Assert.Equal("FAULT", reading.Result)
        Next
    End Sub

    <Theory>
    <InlineData("TRIG T1,IN1", True, "IN1")>
    <InlineData("TPRESC 10", False, "10")>
    <InlineData("NOSEPARATOR", True, "NOSEPARATOR")>
    Sub ValuesAreCutAfterTheFirstSeparator(ByVal reply As String, ByVal comma As Boolean, ByVal expected As String)
        ' With comma True the value starts after the first comma, otherwise after the first space;
        ' a reply with no separator comes back whole.
        Assert.Equal(expected, ExtractValues(reply, comma))
    End Sub

    <Theory>
    <InlineData("127.0.0.1", True)>
    <InlineData("127.0.0", False)>
    <InlineData("127.0.0.256", False)>
    <InlineData("127.0.x.1", False)>
    Sub AnAddressIsFourOctets(ByVal address As String, ByVal expected As Boolean)
        ' An address needs four dot-separated parts, each a number from 0 to 255; three parts, 256
        ' or a letter all fail.
        Assert.Equal(expected, IsValidIPAddress(address))
    End Sub

    <Fact>
    Sub GateModeAndPolarityRepliesAreShownByName()
        OnFormThread(Sub()
                         Dim unit As Instrument = StartInstrument()
                         Dim form As mainForm = OpenMainForm()
                         ' connectIP opens the socket directly, without going through the Connect
                         ' button.
                         Assert.True(connectIP(form.DUTWinsock1, "127.0.0.1", GFTDefaultPort))
                         Dim shown As New List(Of String)
                         For Each reply As String In {"ON", "CH", "OFF", "XX"}
                             ' changeGateMode shows each reply by name: ON as GLOBAL, CH as
                             ' CHANNEL, OFF as OFF, and the unknown XX also as OFF.
                             unit.Settings("GGLOBAL") = reply
                             shown.Add(changeGateMode(""))
                         Next
                         shown.Add(changePolarity("RISING"))
                         shown.Add(changePolarity("FALLING"))
                         unit.Settings.Remove("POLAR")
                         shown.Add(changePolarity("RISING"))
                         Assert.Equal({"GLOBAL", "CHANNEL", "OFF", "OFF", "RISING", "FALLING", "FALLING"}, shown)
                     End Sub)
    End Sub

End Class
