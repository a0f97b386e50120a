Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own forms the way its start does, on one thread of their own, against an
''' instrument stand-in on the loopback.
''' </summary>
Friend Module Harness

    ''' <summary>
    ''' Runs body on a new STA thread, where the default form instances are made and used, then
    ''' closes the forms it opened.
    ''' </summary>
    Sub OnFormThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If Not open.InvokeRequired Then open.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    ''' <summary>
    ''' Points the program at a loopback port that nothing listens on yet.
    ''' </summary>
    Sub UseFreePort()
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        GFTDefaultPort = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
    End Sub

    Function StartInstrument(Optional ByVal identity As String = Instrument.DefaultIdentity) As Instrument
        UseFreePort()
        Dim unit As New Instrument(GFTDefaultPort, identity)
        unit.Start()
        Return unit
    End Function

    ''' <summary>
    ''' Shows the startup form's default instance; its Load runs the device search. The module's
    ''' flags start as they do when the program starts.
    ''' </summary>
    Function OpenMainForm() As mainForm
        swLoaded = False
        DUTconnectionState = False
        DataFault = False
        Dim form As mainForm = My.MyProject.Forms.mainForm
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Opens the main window and connects to the stand-in it found.
    ''' </summary>
    Function OpenAndConnect() As mainForm
        Dim form As mainForm = OpenMainForm()
        form.connectBttn.PerformClick()
        Return form
    End Function

    ''' <summary>
    ''' Raises one of a control's events through its protected On... method, as a user's action
    ''' would.
    ''' </summary>
    Sub Raise(ByVal target As Control, ByVal onEvent As String, Optional ByVal args As EventArgs = Nothing)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Sub Press(ByVal box As Control, ByVal key As Char)
        Raise(box, "OnKeyPress", New KeyPressEventArgs(key))
    End Sub

    ''' <summary>
    ''' Text entered into a box and committed with Enter.
    ''' </summary>
    Sub Type(ByVal box As Control, ByVal text As String)
        box.Text = text
        Press(box, ChrW(13))
    End Sub

    Sub Click(ByVal target As Control)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>
    ''' Pumps messages, as the idle program does, until done holds or ten seconds have passed.
    ''' </summary>
    Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse clock.Elapsed.TotalSeconds > 10
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Runs action on this thread 300 ms on, while the next step pumps messages: inside a modal
    ''' dialog or a search that the step opens.
    ''' </summary>
    Sub Soon(ByVal action As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   action()
                               End Sub
        timer.Start()
    End Sub

End Module
