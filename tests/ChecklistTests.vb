' The checklist buttons.
Imports Project

Public Class ChecklistTests

    <Fact>
    Sub PingLogsEachReplyOrFailure()
        Using oForm As MainForm = OpenForm()
            oForm.EditAccountSIPProxy.Text = "localhost"
            ' Ping sends four echoes to the proxy host and logs one reply line for each, showing
            ' the address localhost resolved to.
            oForm.PingCmd.PerformClick()
            Assert.Equal(4, oForm.ListStatusLog.Items.Cast(Of String)().Count(Function(s) s.StartsWith("Reply from localhost (127.0.0.1): time=")))
            ' The log is cleared first, so the count below covers only the second ping.
            oForm.BtnClearLog.PerformClick()
            oForm.EditAccountSIPProxy.Text = "no-such-host.invalid"
            ' An unresolvable host still gives four lines, one failure for each attempt.
            oForm.PingCmd.PerformClick()
            Assert.Equal(4, oForm.ListStatusLog.Items.Cast(Of String)().Count(Function(s) s.StartsWith("Ping no-such-host.invalid failed: ")))
        End Using
    End Sub

    <Fact>
    Sub GetYourIPLogsThisComputersAddress()
        Using oForm As MainForm = OpenForm()
            ' A new form starts with an empty log, so item 0 is the IP line, and the rest of that
            ' line must parse as an IP address.
            oForm.getipPush.PerformClick()
            Dim sLine As String = oForm.ListStatusLog.Items(0)
            Assert.StartsWith("Your IP address: ", sLine)
            Assert.True(Net.IPAddress.TryParse(sLine.Substring("Your IP address: ".Length), Nothing))
        End Using
    End Sub

    <Fact>
    Sub ButtonsOpenWhatTheyNameOrLogWhyNot()
        ' PATH belongs to the whole process, so it is saved here and put back in Finally.
        Dim sPath As String = Environment.GetEnvironmentVariable("PATH")
        Try
            Using oForm As MainForm = OpenForm()
                ' Button5 switches to the Help tab.
                oForm.Button5.PerformClick()
                Assert.Same(oForm.TabPage2, oForm.TabControl1.SelectedTab)
                ' With PATH pointing nowhere the control command cannot be found, so the firewall
                ' panel does not open and the reason is logged.
                Environment.SetEnvironmentVariable("PATH", "/nonexistent")
                oForm.Button4.PerformClick()
                Assert.Contains("Cannot open control firewall.cpl: ", LogText(oForm))
                ' Putting stubs/bin, found four levels up from the test binaries, at the front of
                ' PATH lets the control command be found, and opening the panel is logged.
                Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/bin")) & Path.PathSeparator & sPath)
                oForm.Button4.PerformClick()
                Assert.Contains("Opened control firewall.cpl", LogText(oForm))
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", sPath)
        End Try
    End Sub

End Class
