''' <summary>
''' Checks the main window's start-up, Help &gt; About and File &gt; Exit, with each test running
''' its steps through OnFormThread and calling UseFreePort before OpenMainForm. With no instrument
''' present, the window must be visible but show no device.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartSearchesAndFindsNoDeviceWithoutAnInstrument()
        OnFormThread(Sub()
                         UseFreePort()
                         Dim form As mainForm = OpenMainForm()
                         Assert.True(form.Visible)
                         ' The title and the empty device list together are what show that no
                         ' device was found.
                         Assert.Equal("No Device Connected", form.Text)
                         Assert.Equal(0, form.deviceList.Items.Count)
                     End Sub)
    End Sub

    <Fact>
    Sub HelpAboutShowsTheProgramsTitleAndVersion()
        OnFormThread(Sub()
                         UseFreePort()
                         Dim form As mainForm = OpenMainForm()
                         Dim shown As String = ""
                         ' The action is queued before the menu click because shown is checked
                         ' right after PerformClick returns, so the action must read the labels
                         ' and press OK by then.
                         Soon(Sub()
                                             Dim about As AboutBox = My.MyProject.Forms.AboutBox
                                             shown = about.titleLabel.Text & " " & about.versionLabel.Text
                                             about.okBttn.PerformClick()
                                         End Sub)
                         form.AboutToolStripMenuItem1.PerformClick()
                         ' The title and version label texts are joined by one space, so a change
                         ' to either label's wording breaks this match.
                         Assert.Equal("Model 745 GUI Version 1.0.0.0", shown)
                     End Sub)
    End Sub

    <Fact>
    Sub FileExitClosesTheMainWindow()
        OnFormThread(Sub()
                         UseFreePort()
                         Dim form As mainForm = OpenMainForm()
                         form.ExitToolStripMenuItem.PerformClick()
                         ' Exit must both hide and dispose the form.
                         Assert.False(form.Visible)
                         Assert.True(form.IsDisposed)
                     End Sub)
    End Sub

End Class
