' The dial pad, transfers, the lines' sound flags, the conference, volume, devices,
' recording, playing a wave file and the voice changer.
Imports Project

Public Class InCallTests

    <Fact>
    Sub DialPadSendsDigitsOnTheSelectedLine()
        Using oForm As MainForm = OpenOnline()
            Dial(oForm, "5551234567")
            ' By default a key press sends its digit out of band on the selected line, and the
            ' trace shows DigitDTMF followed by the control's own line.
            Assert.Contains("DigitDTMF(0, 5)" & vbLf & "VaxSIPUserAgentOCX: line 0 sends 5 out of band", Traced(AddressOf oForm.BtnDialPad5.PerformClick))
            ' Ticking CheckForceInbandDTMF makes the # key go in band instead.
            oForm.CheckForceInbandDTMF.Checked = True
            Assert.Contains("line 0 sends # in band", Traced(AddressOf oForm.BtnDialPadNo.PerformClick))
            ' Line-2 has no call, so the star key sends no DigitDTMF and only logs that.
            oForm.ListLines.SelectedIndex = 1
            Assert.DoesNotContain("DigitDTMF", Traced(AddressOf oForm.BtnDialPadStar.PerformClick))
            Assert.Contains("Line-2: no call to send * to", LogText(oForm))
        End Using
    End Sub

    <Fact>
    Sub BlindTransferIsAcceptedOrFails()
        Using oForm As MainForm = OpenOnline()
            ' With no call yet, the transfer is refused and logged.
            oForm.BtnTransferCall.PerformClick()
            Assert.Contains("Line-1: no call to transfer", LogText(oForm))
            Dial(oForm, "5551234567")
            oForm.EditTransferPhoneNo.Text = "5559998888"
            ' The transfer target is sip:number@domain, using the account domain, which is
            ' localhost here.
            Assert.Contains("TransferCall(0, sip:5559998888@localhost)", Traced(AddressOf oForm.BtnTransferCall.PerformClick))
            WaitFor(Function() LogText(oForm).Contains("Line-1: transfer accepted"))
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
            Assert.False(oForm.Label20.Visible)
            Dial(oForm, "5551234567")
            ' Changing the domain after dialling makes the transfer target unresolvable, so the
            ' transfer fails with error 3 and the call stays connected.
            oForm.EditAccountDomain.Text = "no-such-host.invalid"
            oForm.BtnTransferCall.PerformClick()
            WaitFor(Function() LogText(oForm).Contains("Line-1: transfer failed"))
            Assert.Contains("Line-1: transfer failed, error 3", LogText(oForm))
            Assert.True(oForm.VaxSIPUserAgentOCX.IsLineConnected(0))
        End Using
    End Sub

    <Fact>
    Sub ConsultTransferJoinsTwoDifferentLines()
        Using oForm As MainForm = OpenOnline()
            Dial(oForm, "5551234567")
            Dial(oForm, "5557654321")
            ' Both combos point at Line-2, so JoinTwoLine is never called and the reason is
            ' logged.
            oForm.ComboConsultLineA.SelectedIndex = 1
            oForm.ComboConsultLineB.SelectedIndex = 1
            Assert.DoesNotContain("JoinTwoLine", Traced(AddressOf oForm.BtnConsultTransfer.PerformClick))
            Assert.Contains("Choose two different lines", LogText(oForm))
            ' Line-1 joined with Line-2 frees both lines and hides the countdown.
            oForm.ComboConsultLineA.SelectedIndex = 0
            oForm.BtnConsultTransfer.PerformClick()
            Assert.Contains("Line-1 and Line-2 joined", LogText(oForm))
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(0))
            Assert.False(oForm.VaxSIPUserAgentOCX.IsLineBusy(1))
            Assert.False(oForm.Label20.Visible)
        End Using
    End Sub

    <Fact>
    Sub LineFlagsAreKeptApartPerLine()
        Using oForm As MainForm = OpenOnline()
            oForm.ListLines.SelectedIndex = 0
            ' Ticking a line's box sends that flag for the selected line at once.
            Assert.Contains("MuteLineMIC(0, True)", Traced(Sub() oForm.CheckMuteLineMIC.Checked = True))
            Assert.Contains("ListenOnRightSpeaker(0, True)", Traced(Sub() oForm.CheckRightSpkListen.Checked = True))
            ' Changing the selected line only reloads the boxes from that line's stored flags and
            ' sends nothing, so the trace is empty.
            Assert.Equal("", Traced(Sub() oForm.ListLines.SelectedIndex = 1))
            Assert.False(oForm.CheckMuteLineMIC.Checked)
            Assert.False(oForm.CheckRightSpkListen.Checked)
            Assert.Contains("AllowConfSpeak(1, True)", Traced(Sub() oForm.CheckAllowSpeakConf.Checked = True))
            Assert.Equal("", Traced(Sub() oForm.ListLines.SelectedIndex = 0))
            Assert.True(oForm.CheckMuteLineMIC.Checked)
            Assert.True(oForm.CheckRightSpkListen.Checked)
            Assert.False(oForm.CheckAllowSpeakConf.Checked)
        End Using
    End Sub

    <Fact>
    Sub ConferenceTakesTheAllowedLines()
        Using oForm As MainForm = OpenOnline()
            Dial(oForm, "5551234567")
            Dial(oForm, "5557654321")
            oForm.ListLines.SelectedIndex = 1
            oForm.CheckAllowListenConf.Checked = True
            Assert.Contains("conference of lines 1" & vbLf, Traced(Sub() oForm.CheckStartConf.Checked = True))
            Assert.Contains("Conference started", LogText(oForm))
            ' Unticking the box ends the conference and logs that.
            oForm.CheckStartConf.Checked = False
            Assert.Contains("Conference ended", LogText(oForm))
        End Using
    End Sub

    <Fact>
    Sub VolumeAndMuteShowInTheLevels()
        Using oForm As MainForm = OpenOnline()
            ' The speaker slider at its maximum must send 255, and the microphone slider at half
            ' its maximum (integer division rounds down) must send 127.
            Assert.Contains("SetSpkVolume(255)", Traced(Sub() oForm.SliderSpkVol.Value = oForm.SliderSpkVol.Maximum))
            Assert.Contains("SetMicVolume(127)", Traced(Sub() oForm.SliderMicVol.Value = oForm.SliderMicVol.Maximum \ 2))
            Dial(oForm, "5551234567")
            ' The level bars only move once a call is connected, and at half volume the microphone
            ' bar must stay between 1 and 50.
            WaitFor(Function() oForm.SpkProgBar.Value > 0 AndAlso oForm.MicProgBar.Value > 0)
            Assert.True(oForm.SpkProgBar.Value > 0)
            Assert.InRange(oForm.MicProgBar.Value, 1, 50)
            oForm.CheckSpkMute.Checked = True
            oForm.CheckMuteMic.Checked = True
            WaitFor(Function() oForm.SpkProgBar.Value = 0 AndAlso oForm.MicProgBar.Value = 0)
            ' Waiting on a condition that is never true just pumps messages for 200 ms, to check
            ' that both bars stay at 0 while muted.
            WaitFor(Function() False, 200)
            Assert.Equal(0, oForm.SpkProgBar.Value)
            Assert.Equal(0, oForm.MicProgBar.Value)
        End Using
    End Sub

    <Fact>
    Sub DevicesAndSoundProcessingAreSent()
        Using oForm As MainForm = OpenForm()
            ' Each combo sends the name of the device chosen in it.
            Assert.Contains("SetAudioInDevice(Built-in Audio)", Traced(Sub() oForm.ComboAudioIn.SelectedIndex = 1))
            Assert.Contains("SetAudioOutDevice(USB Headset)", Traced(Sub() oForm.ComboAudioOut.SelectedIndex = 0))
            Assert.Contains("SetAGC(True)", Traced(Sub() oForm.CheckAGC.Checked = True))
            Assert.Contains("SetEchoNoiseCancellation(True)", Traced(Sub() oForm.CheckEchoCancel.Checked = True))
            Assert.Contains("SetMicBoost(True)", Traced(Sub() oForm.CheckMicBoost.Checked = True))
        End Using
    End Sub

    <Fact>
    Sub RecordingIsSavedAsWaveFile()
        ' A GUID in the name keeps the file unique, and Finally deletes it even if an assert
        ' fails.
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "recording-" & Guid.NewGuid().ToString() & ".wav")
        Try
            Using oForm As MainForm = OpenOnline()
                ' With no file name, saving only logs the prompt.
                oForm.BtnSaveToWaveFile.PerformClick()
                Assert.Contains("Enter the .wav file", LogText(oForm))
                oForm.CheckStartRecording.Checked = True
                ' About a quarter of a second of sound is recorded between the two clicks.
                Threading.Thread.Sleep(250)
                oForm.CheckStartRecording.Checked = False
                oForm.EditSaveFileName.Text = sFile
                oForm.BtnSaveToWaveFile.PerformClick()
                Assert.Contains("Recording saved to " & sFile, LogText(oForm))
                Dim arrayByte() As Byte = File.ReadAllBytes(sFile)
                ' The header must read "RIFF" at byte 0, "WAVEfmt " at byte 8 and "data" at byte
                ' 36.
                Assert.Equal("RIFFWAVEfmt data", Text.Encoding.ASCII.GetString(arrayByte, 0, 4) & Text.Encoding.ASCII.GetString(arrayByte, 8, 8) & Text.Encoding.ASCII.GetString(arrayByte, 36, 4))
                ' The 32-bit little-endian value at byte 40 is the data size, and it must equal
                ' the file length minus the 44-byte header.
                Assert.Equal(arrayByte.Length - 44, BitConverter.ToInt32(arrayByte, 40))
                ' The 250 ms recording must give between 3200 and 16000 bytes of data.
                Assert.InRange(arrayByte.Length - 44, 3200, 16000)
                ' After a reset, saving writes the 44-byte header and no data.
                oForm.BtnResetRecordingBuffer.PerformClick()
                oForm.BtnSaveToWaveFile.PerformClick()
                Assert.Equal(44, New FileInfo(sFile).Length)
            End Using
        Finally
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Sub PlayFileMustExistAndIsControlled()
        Using oForm As MainForm = OpenOnline()
            oForm.EditPlayFileName.Text = "no-such-file.wav"
            ' A missing file is only logged, and starting playback then makes the control report
            ' error 6.
            oForm.BtnSetPlayFile.PerformClick()
            Assert.Contains("No such wave file: no-such-file.wav", LogText(oForm))
            Assert.Contains("error 6", Traced(AddressOf oForm.BtnStartPlay.PerformClick))
            oForm.EditPlayFileName.Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ring.wav")
            oForm.BtnSetPlayFile.PerformClick()
            Assert.Contains("Wave file to play: ", LogText(oForm))
            ' Start plays from 0 ms and Forward jumps to 5000 ms.
            Assert.Contains("ring.wav at 0 ms", Traced(AddressOf oForm.BtnStartPlay.PerformClick))
            Assert.Contains("ring.wav at 5000 ms", Traced(AddressOf oForm.BtnPlayForward.PerformClick))
            Assert.Contains("PlayWavePause()", Traced(AddressOf oForm.BtnPlayPause.PerformClick))
            ' Rewind goes back to 0 ms, and Stop also returns to 0 ms even after a Forward.
            Assert.Contains("ring.wav at 0 ms", Traced(AddressOf oForm.BtnPlayRewind.PerformClick))
            oForm.BtnPlayForward.PerformClick()
            Assert.Contains("ring.wav at 0 ms", Traced(AddressOf oForm.BtnPlayStop.PerformClick))
            Assert.Contains("PlayWaveListen(True)", Traced(Sub() oForm.CheckPlayListen.Checked = True))
        End Using
    End Sub

    <Fact>
    Sub VoiceChangerSendsTheChosenVoice()
        Using oForm As MainForm = OpenForm()
            ' Helium sends voice 4 and Normal sends 0.
            Assert.Contains("SetVoiceChanger(4)", Traced(Sub() oForm.RadioVCHelium.Checked = True))
            Assert.Contains("SetVoiceChanger(0)", Traced(Sub() oForm.RadioVCNormal.Checked = True))
        End Using
    End Sub

End Class
