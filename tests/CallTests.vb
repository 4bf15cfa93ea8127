' Going online and offline, dialling, hanging up and incoming calls.
Imports Project
Imports VAXSIPUSERAGENTOCXLib

Public Class CallTests

    <Fact>
    Sub OnlineRegistersAndOfflineBringsBackTheStart()
        ' OpenOnline has already set the code to 1234 and the proxy and domain to localhost,
        ' clicked Online and waited for the button to read "Online", so the form starts this test
        ' registered.
        Using oForm As MainForm = OpenOnline()
            ' The two log entries must be next to each other and in this order, because LogText
            ' joins the list items with a line feed.
            Assert.Contains("Registering to localhost" & vbLf & "Registered to localhost", LogText(oForm))
            Assert.True(oForm.BtnDial.Visible)
            Assert.True(oForm.BtnHangUp.Visible)
            ' Both account fields must hold the Code# that OpenOnline typed into TextBox1.
            Assert.Equal("1234", oForm.EditAccountUserName.Text)
            Assert.Equal("1234", oForm.EditAccountAuthLogin.Text)
            ' Clicking the same button again takes the form back offline and hides the call
            ' buttons.
            oForm.BtnOnline.PerformClick()
            Assert.Equal("Offline", oForm.BtnOnline.Text)
            Assert.False(oForm.BtnDial.Visible)
            Assert.False(oForm.BtnHangUp.Visible)
        End Using
    End Sub

    <Fact>
    Sub OnlineNeedsCodeAndFreePortAndKnownProxy()
        Using oForm As MainForm = OpenForm()
            ' TextBox1 is still empty here, so the click only logs the prompt for the code.
            oForm.BtnOnline.PerformClick()
            Assert.Contains("Enter your Code#", LogText(oForm))
            oForm.TextBox1.Text = "1234"
            ' The UDP socket holds port 5060 on the address the control reports as its own while
            ' Online is clicked, and the test expects that click to log error 2; the Using block
            ' releases the port straight after.
            Using oSocket As New Net.Sockets.UdpClient(New Net.IPEndPoint(Net.IPAddress.Parse(oForm.VaxSIPUserAgentOCX.GetMyIP()), 5060))
                oForm.BtnOnline.PerformClick()
            End Using
            Assert.Contains("Cannot go online, error 2", LogText(oForm))
            ' Names in the reserved .invalid domain never resolve, and the registration failure is
            ' logged later, which is why the test waits for it before asserting.
            oForm.EditAccountSIPProxy.Text = "no-such-host.invalid"
            oForm.BtnOnline.PerformClick()
            WaitFor(Function() LogText(oForm).Contains("Cannot register"))
            Assert.Contains("Cannot register to no-such-host.invalid, error 3", LogText(oForm))
            ' After a failed registration the button reads Offline again and Dial stays hidden.
            Assert.Equal("Offline", oForm.BtnOnline.Text)
            Assert.False(oForm.BtnDial.Visible)
            ' Switching back to localhost shows that an earlier failure does not stop a later
            ' registration.
            oForm.EditAccountSIPProxy.Text = "localhost"
            oForm.BtnOnline.PerformClick()
            WaitFor(Function() oForm.BtnOnline.Text = "Online")
            Assert.Equal("Online", oForm.BtnOnline.Text)
        End Using
    End Sub

    <Fact>
    Sub DialConnectsWithDialToneAndCountsDown()
        Using oForm As MainForm = OpenOnline()
            oForm.EditPhoneNo.Text = "5551234567"
            ' The dial tone starts as soon as Dial is clicked, before the call connects.
            oForm.BtnDial.PerformClick()
            Assert.EndsWith("dialtone.wav", Playing())
            Assert.Contains("Line-1: dialling 5551234567", LogText(oForm))
            ' Label21 counts the test calls left: one call leaves 19 and two leave 18 (see
            ' DialWithEveryLineBusyIsLogged), so each call that starts uses one.
            Assert.Equal("19", oForm.Label21.Text)
            WaitFor(Function() LogText(oForm).Contains("Line-1: connected"))
            ' Once the call connects, Playing() returns an empty string because the dial tone has
            ' stopped.
            Assert.Equal("", Playing())
            Assert.True(oForm.Label20.Visible)
            ' Label20 shows a countdown that starts at 30 when the call connects.
            Assert.Equal("30", oForm.Label20.Text)
            Network.Receive(oForm.VaxSIPUserAgentOCX, "hangup 0")
            Assert.Contains("Line-1: the other party hung up", LogText(oForm))
            Assert.False(oForm.Label20.Visible)
        End Using
    End Sub

    <Fact>
    Sub DialRefusesBadNumberAndNoCallsLeft()
        Using oForm As MainForm = OpenOnline()
            ' The number has ten characters but one of them is not a digit, so the check needs ten
            ' digits and not only a length of ten.
            oForm.EditPhoneNo.Text = "555123456a"
            oForm.BtnDial.PerformClick()
            Assert.Contains("Enter a 10 digit number", LogText(oForm))
            oForm.EditPhoneNo.Text = "5551234567"
            oForm.Label21.Text = "0"
            oForm.BtnDial.PerformClick()
            Assert.Contains("No test calls remaining", LogText(oForm))
            Assert.Equal("0", oForm.Label21.Text)
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
        End Using
    End Sub

    <Fact>
    Sub DialWithEveryLineBusyIsLogged()
        Using oForm As MainForm = OpenOnline()
            ' Dial waits for a new log line ending in "connected", so the two calls fill Line-1
            ' and then Line-2.
            Dial(oForm, "5551234567")
            Dial(oForm, "5557654321")
            Assert.Contains("Line-2: connected", LogText(oForm))
            ' With both lines busy a third click is refused, and Label21 stays at 18, so the
            ' refused dial uses no test call.
            oForm.BtnDial.PerformClick()
            Assert.Contains("All lines are busy", LogText(oForm))
            Assert.Equal("18", oForm.Label21.Text)
        End Using
    End Sub

    <Fact>
    Sub DialToneStopsWhenTheCallFailsOrIsHungUpWhileDialling()
        Using oForm As MainForm = OpenOnline()
            ' With an unresolvable domain the call fails, and that failure is logged later, so the
            ' test waits for it.
            oForm.EditAccountDomain.Text = "no-such-host.invalid"
            oForm.EditPhoneNo.Text = "5551234567"
            oForm.BtnDial.PerformClick()
            WaitFor(Function() LogText(oForm).Contains("call failed"))
            Assert.Contains("Line-1: call failed, error 3", LogText(oForm))
            Assert.Equal("", Playing())
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
            ' This dial starts the tone again, and a hang-up from the far side before the call
            ' completes must stop it as well.
            oForm.BtnDial.PerformClick()
            Assert.EndsWith("dialtone.wav", Playing())
            Network.Receive(oForm.VaxSIPUserAgentOCX, "hangup 0")
            Assert.Equal("", Playing())
        End Using
    End Sub

    <Fact>
    Sub CountdownHangsUpAtZero()
        Using oForm As MainForm = OpenOnline()
            Dial(oForm, "5551234567")
            ' Setting Label20 to 2 shortens the countdown, so it should reach zero within the 4000
            ' ms wait; the call is then hung up, Label20 is hidden and TimerTick is disabled.
            oForm.Label20.Text = "2"
            WaitFor(Function() Not oForm.Label20.Visible, 4000)
            Assert.Contains("Line-1: hung up", LogText(oForm))
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
            Assert.False(oForm.TimerTick.Enabled)
        End Using
    End Sub

    <Fact>
    Sub HangUpEndsTheSelectedCall()
        Using oForm As MainForm = OpenOnline()
            Dial(oForm, "5551234567")
            ' Nothing else has been chosen in ListLines, so Hang Up acts on Line-1.
            oForm.BtnHangUp.PerformClick()
            Assert.Contains("Line-1: hung up", LogText(oForm))
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
            Assert.False(oForm.Label20.Visible)
            ' A second click finds no call on that line and only logs that.
            oForm.BtnHangUp.PerformClick()
            Assert.Contains("Line-1: no call to hang up", LogText(oForm))
        End Using
    End Sub

    <Fact>
    Sub IncomingCallsRingAndAreAnsweredOrRejected()
        Using oForm As MainForm = OpenOnline()
            ' An incoming call adds the caller's number to ListIncomingCall and one id to
            ' ListIncomingCallIds, and starts ring.wav.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550001111")
            Assert.Equal({"5550001111"}, oForm.ListIncomingCall.Items.Cast(Of String)())
            Assert.Equal(1, oForm.ListIncomingCallIds.Items.Count)
            Assert.EndsWith("ring.wav", Playing())
            oForm.BtnAccept.PerformClick()
            Assert.Empty(oForm.ListIncomingCall.Items)
            Assert.Empty(oForm.ListIncomingCallIds.Items)
            Assert.Equal("", Playing())
            WaitFor(Function() LogText(oForm).Contains("Line-1: connected"))
            Assert.True(oForm.VaxSIPUserAgentOCX.IsLineConnected(0))
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550002222")
            oForm.BtnReject.PerformClick()
            Assert.Contains("Rejected the call from 5550002222", LogText(oForm))
            Assert.Empty(oForm.ListIncomingCall.Items)
            Assert.Equal("", Playing())
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(1))
        End Using
    End Sub

    <Fact>
    Sub CancelledCallLeavesListsAndStopsRingOnlyWhenNoneRings()
        Using oForm As MainForm = OpenOnline()
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550001111")
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550002222")
            ' The first call is cancelled by its id, read from index 0 of the id list, and only
            ' that caller leaves the list.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "cancel " & oForm.ListIncomingCallIds.Items(0))
            Assert.Equal({"5550002222"}, oForm.ListIncomingCall.Items.Cast(Of String)())
            ' The ring keeps playing because one call is still waiting.
            Assert.EndsWith("ring.wav", Playing())
            ' Cancelling the last waiting call empties both lists and stops the ring.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "cancel " & oForm.ListIncomingCallIds.Items(0))
            Assert.Empty(oForm.ListIncomingCall.Items)
            Assert.Empty(oForm.ListIncomingCallIds.Items)
            Assert.Equal("", Playing())
        End Using
    End Sub

    <Fact>
    Sub DoNotDisturbAndForwardingKeepCallsFromRinging()
        Using oForm As MainForm = OpenOnline()
            ' With Do Not Disturb on, the call is never listed.
            oForm.CheckDisturb.Checked = True
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550001111")
            Assert.Empty(oForm.ListIncomingCall.Items)
            oForm.CheckDisturb.Checked = False
            oForm.EditForwardCallPhoneNo.Text = "5559998888"
            ' With forwarding on to a number, the call is not listed either.
            oForm.CheckForwardCall.Checked = True
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550001111")
            Assert.Empty(oForm.ListIncomingCall.Items)
            oForm.CheckForwardCall.Checked = False
            ' With both options off, the same caller is listed as a single entry.
            Network.Receive(oForm.VaxSIPUserAgentOCX, "call 5550001111")
            Assert.Single(oForm.ListIncomingCall.Items)
        End Using
    End Sub

End Class
