' The start, the Help tab, the Clear button and the INI file.
Imports Project

Public Class StartTests

    ''' <summary>
    ''' The INI file sits beside the test binaries; tests delete it so that the next test begins
    ''' without one.
    ''' </summary>
    Private ReadOnly m_sIniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestPhone.ini")

    <Fact>
    Sub LoadListsLinesAndDevices()
        Using oForm As MainForm = OpenForm()
            ' The form lists two lines, and both consult combos get one entry per line.
            Assert.Equal({"Line-1", "Line-2"}, oForm.ListLines.Items.Cast(Of String)())
            Assert.Equal(2, oForm.ComboConsultLineA.Items.Count)
            Assert.Equal(2, oForm.ComboConsultLineB.Items.Count)
            Assert.NotEmpty(oForm.ComboAudioIn.Items)
            Assert.NotEmpty(oForm.ComboAudioOut.Items)
            Assert.NotEmpty(oForm.ComboMyChatStatus.Items)
            ' startupTimer runs right after the form is shown and must turn itself off within the
            ' 5000 ms that WaitFor allows.
            Assert.True(oForm.startupTimer.Enabled)
            WaitFor(Function() Not oForm.startupTimer.Enabled)
            Assert.False(oForm.startupTimer.Enabled)
        End Using
    End Sub

    <Fact>
    Sub HelpTabShowsPictureAndSteps()
        Using oForm As MainForm = OpenForm()
            ' The Help tab shows a picture, the form has an icon, and the steps mention the Code#
            ' and the 10-digit number.
            oForm.TabControl1.SelectedTab = oForm.TabPage2
            Assert.NotNull(oForm.PictureBox1.Image)
            Assert.NotNull(oForm.Icon)
            Assert.Contains("Code#", oForm.TextBox2.Text)
            Assert.Contains("10 digit", oForm.TextBox2.Text)
        End Using
    End Sub

    <Fact>
    Sub ClearEmptiesTheLog()
        Using oForm As MainForm = OpenForm()
            ' Going online with no code logs the prompt, so the log is not empty before Clear.
            oForm.BtnOnline.PerformClick()
            Assert.NotEmpty(oForm.ListStatusLog.Items)
            oForm.BtnClearLog.PerformClick()
            Assert.Empty(oForm.ListStatusLog.Items)
        End Using
    End Sub

    <Fact>
    Sub SaveThenLoadBringsBackCodeAndProxy()
        Try
            Using oForm As MainForm = OpenForm()
                oForm.TextBox1.Text = "4321"
                oForm.EditAccountSIPProxy.Text = "localhost"
                oForm.CheckRegisterToProxy.Checked = False
                ' Button1 saves the settings and Button2 loads them, so all three changed fields,
                ' the checkbox included, must come back.
                oForm.Button1.PerformClick()
                oForm.TextBox1.Text = ""
                oForm.EditAccountSIPProxy.Text = "elsewhere"
                oForm.CheckRegisterToProxy.Checked = True
                oForm.Button2.PerformClick()
                Assert.Equal("4321", oForm.TextBox1.Text)
                Assert.Equal("localhost", oForm.EditAccountSIPProxy.Text)
                Assert.False(oForm.CheckRegisterToProxy.Checked)
            End Using
            Using oForm As MainForm = OpenForm()
                ' A new form fills in the saved code by itself some time after being shown, so the
                ' test waits instead of reading it at once.
                WaitFor(Function() oForm.TextBox1.Text <> "")
                Assert.Equal("4321", oForm.TextBox1.Text)
            End Using
        Finally
            ' Finally removes the INI file so other tests never find these settings.
            File.Delete(m_sIniFile)
        End Try
    End Sub

    <Fact>
    Sub LoadWithoutFileIsLogged()
        ' Deleting the file first makes sure none exists; loading then only logs that and keeps
        ' the proxy that was typed.
        File.Delete(m_sIniFile)
        Using oForm As MainForm = OpenForm()
            oForm.EditAccountSIPProxy.Text = "localhost"
            oForm.Button2.PerformClick()
            Assert.Contains("No settings file", LogText(oForm))
            Assert.Equal("localhost", oForm.EditAccountSIPProxy.Text)
        End Using
    End Sub

End Class
