Imports VAXSIPUSERAGENTOCXLib
Imports System.Runtime.InteropServices
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer fields are declared WithEvents so Handles clauses can bind to them. Rename them
    ''' through the designer so the generated code and the handlers stay in step.
    ''' </summary>
    Friend WithEvents BtnHangUp As System.Windows.Forms.Button
    Friend WithEvents BtnDial As System.Windows.Forms.Button
    Friend WithEvents BtnDialPadNo As System.Windows.Forms.Button
    ''' <summary>
    ''' Runs parallel to ListIncomingCall: item i here is the call id of item i there.
    ''' OnIncomingCall appends to both lists, and RemoveIncomingCall removes from both, so the two
    ''' indexes stay matched.
    ''' </summary>
    Friend WithEvents ListIncomingCallIds As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Holds the display name of each ringing call. The index chosen here is the one used to look
    ''' up the call id in ListIncomingCallIds.
    ''' </summary>
    Friend WithEvents ListIncomingCall As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Read only when a call comes in. If it is checked, the looping ring.wav starts through
    ''' PlayTone.
    ''' </summary>
    Friend WithEvents CheckPlayRingTone As System.Windows.Forms.CheckBox
    Friend WithEvents BtnDialPad0 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPadStar As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad9 As System.Windows.Forms.Button
    Friend WithEvents BtnReject As System.Windows.Forms.Button
    Friend WithEvents BtnAccept As System.Windows.Forms.Button
    Friend WithEvents CheckSpkMute As System.Windows.Forms.CheckBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnClearLog As System.Windows.Forms.Button
    Friend WithEvents ListStatusLog As System.Windows.Forms.ListBox
    Friend WithEvents CheckMuteMic As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSaveToWaveFile As System.Windows.Forms.Button
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSpeakerVol As System.Windows.Forms.Label
    Friend WithEvents LabelMicVol As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Decides when the form shows as online. If checked, ShowOnline waits for OnSuccessToRegister;
    ''' if not, BtnOnline_Click calls ShowOnline at once.
    ''' </summary>
    Friend WithEvents CheckRegisterToProxy As System.Windows.Forms.CheckBox
    Friend WithEvents EditAccountAuthLogin As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its Text doubles as the online state. BtnOnline_Click goes offline only when Text is exactly
    ''' "Online", and any other text makes the click try to go online.
    ''' </summary>
    Friend WithEvents BtnOnline As System.Windows.Forms.Button
    Friend WithEvents EditAccountAuthPassword As System.Windows.Forms.TextBox
    Friend WithEvents EditAccountDomain As System.Windows.Forms.TextBox
    Friend WithEvents EditAccountDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents EditAccountUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update controls
    ''' directly. A long handler freezes the form and delays later ticks.
    ''' </summary>
    Friend WithEvents ProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents BtnDialPad8 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad7 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad6 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad5 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad4 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad3 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad2 As System.Windows.Forms.Button
    Friend WithEvents BtnDialPad1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Must hold exactly ten digits before BtnDial_Click dials it, and ToSIPUri turns it into the
    ''' called URI.
    ''' </summary>
    Friend WithEvents EditPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents EditSaveFileName As System.Windows.Forms.TextBox
    Friend WithEvents BtnTransferCall As System.Windows.Forms.Button
    Friend WithEvents BtnPlayPause As System.Windows.Forms.Button
    Friend WithEvents BtnPlayStop As System.Windows.Forms.Button
    Friend WithEvents EditTransferPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents Frame10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnPlayForward As System.Windows.Forms.Button
    Friend WithEvents BtnPlayRewind As System.Windows.Forms.Button
    Friend WithEvents BtnStartPlay As System.Windows.Forms.Button
    Friend WithEvents EditPlayFileName As System.Windows.Forms.TextBox
    Friend WithEvents Frame9 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSetPlayFile As System.Windows.Forms.Button
    Friend WithEvents CheckPlayListen As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckStartRecording As System.Windows.Forms.CheckBox
    Friend WithEvents ComboAudioIn As System.Windows.Forms.ComboBox
    Friend WithEvents ComboAudioOut As System.Windows.Forms.ComboBox
    Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Its SelectedIndex is the line number for hang up, DTMF, transfer and the per-line flag
    ''' checkboxes. SizeLines adds the items in line order, so item index equals line number.
    ''' </summary>
    Friend WithEvents ListLines As System.Windows.Forms.ListBox
    Friend WithEvents Frame12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckAGC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckDisturb As System.Windows.Forms.CheckBox
    Friend WithEvents CheckMicBoost As System.Windows.Forms.CheckBox
    Friend WithEvents CheckEchoCancel As System.Windows.Forms.CheckBox
    Friend WithEvents CheckG711A As System.Windows.Forms.CheckBox
    Friend WithEvents CheckiLBC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckGSM610 As System.Windows.Forms.CheckBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnResetRecordingBuffer As System.Windows.Forms.Button
    ''' <summary>
    ''' Drives the shared call-time countdown held in Label20. The single countdown covers every
    ''' line.
    ''' </summary>
    Friend WithEvents TimerTick As System.Windows.Forms.Timer
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckG711U As System.Windows.Forms.CheckBox
    Friend WithEvents SliderMicVol As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' The value must lie within the bar's Minimum to Maximum range, or setting it throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents MicProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SpkProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SliderSpkVol As System.Windows.Forms.TrackBar
    ''' <summary>
    ''' Passed as the last argument of Initialize when going online.
    ''' </summary>
    Friend WithEvents CheckCaptureSoundDevice As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Read with Val by SizeLines, so text that is not a number gives zero lines.
    ''' </summary>
    Friend WithEvents EditTotalLine As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Passed to Initialize. It is also the host that PingCmd pings and the name shown in the
    ''' registration log lines.
    ''' </summary>
    Friend WithEvents EditAccountSIPProxy As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckPlayDialTone As System.Windows.Forms.CheckBox
    Friend WithEvents CheckForceInbandDTMF As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnConsultTransfer As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' Item index is the line number, because SizeLines adds LineName(0), LineName(1) and so on in
    ''' order. BtnConsultTransfer passes SelectedIndex straight to JoinTwoLine.
    ''' </summary>
    Friend WithEvents ComboConsultLineB As System.Windows.Forms.ComboBox
    Friend WithEvents ComboConsultLineA As System.Windows.Forms.ComboBox
    Friend WithEvents CheckG729 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioVCNormal As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckForwardCall As System.Windows.Forms.CheckBox
    Friend WithEvents EditForwardCallPhoneNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Used as a one-shot delay. Load starts it, and its first Tick stops it before loading the
    ''' settings.
    ''' </summary>
    Friend WithEvents startupTimer As System.Windows.Forms.Timer
    Friend WithEvents getipPush As System.Windows.Forms.Button
    Friend WithEvents PingCmd As System.Windows.Forms.Button
    Friend WithEvents controlCmd As System.Windows.Forms.Button
    Friend WithEvents audioDevices As System.Windows.Forms.Button
    Friend WithEvents SpeedTestCmd As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    ''' <summary>
    ''' Holds the Code#. BtnOnline_Click refuses to go online while it is empty, then copies it into
    ''' both the user name and the auth login.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the seconds left as text. OnSuccessToConnect sets it to "30", and TimerTick_Tick
    ''' counts it down with Val.
    ''' </summary>
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the number of test calls left as text. BtnDial_Click refuses to dial at zero or below,
    ''' and lowers it by one after each accepted Connect.
    ''' </summary>
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label

    #Region "Constants"
    
    ''' <summary>
    ''' Declare binds to PlaySoundA, so the file name is marshalled as an ANSI string, and a path
    ''' with characters outside the system code page may not resolve. Pass 0 for hModule unless a
    ''' resource is played. Combine the flags below with Or, for example SND_FILENAME Or SND_ASYNC
    ''' Or SND_LOOP. The call returns False when the sound could not be played.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As String, ByVal hModule As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Stops the sound that plays. The name goes as a null pointer: Mono cannot pass Nothing
    ''' for the String above.
    ''' </summary>
    Private Declare Function PlaySound Lib "winmm.dll" Alias "PlaySoundA" (ByVal lpszName As IntPtr, ByVal hModule As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' &amp;H20000 is 131072. It is the only flag wider than a Short, so the Or of all four flags
    ''' is an Integer, which matches dwFlags.
    ''' </summary>
    Const SND_FILENAME As Integer = &H20000 '  name is a file name
    ''' <summary>
    ''' SND_LOOP has to be paired with SND_ASYNC. The loop keeps playing until another PlaySound
    ''' call replaces or stops it, so every path that ends a ring or dial tone must make that call.
    ''' </summary>
    Const SND_LOOP As Short = 8          '  loop the sound until next sndPlaySound
    ''' <summary>
    ''' The call returns at once while the sound plays on, which SND_LOOP requires.
    ''' </summary>
    Const SND_ASYNC As Short = 1         '  play asynchronously
    ''' <summary>
    ''' Without this flag, a missing file plays the system default sound instead of nothing.
    ''' </summary>
    Const SND_NODEFAULT As Short = 2     '  silence not default, if sound not found
    ''' <summary>
    ''' Passed to Initialize as the local port, together with the address from GetMyIP.
    ''' </summary>
    Const LISTEN_PORT As Integer = 5060  '  the SIP port the control listens on

    #End Region

    #Region "Member Variables"
    ''' <summary>
    ''' This count decides how many lines the per-line arrays below should cover.
    ''' </summary>
    Private m_nTotalLine As Integer
    ''' <summary>
    ''' True only while a dial tone started by BtnDial_Click is playing. StopDialTone checks it, so
    ''' hanging up or connecting does not silence a ring tone when no dial tone was started.
    ''' </summary>
    Private m_bPlayDialTone As Boolean
    ''' <summary>
    ''' The per-line flag arrays stay Nothing until they are sized with ReDim. Indexing one before
    ''' that throws, and each line index must stay within the array bounds.
    ''' </summary>
    Private m_arrayMuteLineSPK() As Boolean
    ''' <summary>
    ''' Each per-line array here is indexed by line number, like m_arrayMuteLineSPK.
    ''' CheckLineFlag_CheckedChanged writes them and ListLines_SelectedIndexChanged reads them back
    ''' into the checkboxes.
    ''' </summary>
    Private m_arrayMuteLineMIC() As Boolean
    Private m_arrayAllowListenConf() As Boolean
    Private m_arrayAllowSpeakConf() As Boolean
    Private m_arrayListenLeftSpk() As Boolean
    Private m_arrayListenRightSpk() As Boolean
    #End Region

    ''' <summary>
    ''' The debugger steps over this designer code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, and managed components must
        ' not be touched. components stays Nothing when the designer placed nothing that needs a
        ' container, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class must still run on both paths, so this call stays outside the If.
        MyBase.Dispose(disposing)
    End Sub

    #Region "Start and Settings"

    ''' <summary>
    ''' SizeLines must run first. It sets ListLines.SelectedIndex to 0, which raises
    ''' ListLines_SelectedIndexChanged, and that handler indexes the per-line arrays, which must
    ''' already be sized.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SizeLines()
        ' Device numbers run from 0 to total minus 1 and are added in order, so a combo index
        ' equals the device number later sent by SetAudioInDevice. A total of 0 adds nothing.
        For nDevice As Integer = 0 To VaxSIPUserAgentOCX.GetAudioInDevTotal() - 1
            ComboAudioIn.Items.Add(VaxSIPUserAgentOCX.GetAudioInDevName(nDevice))
        Next
        For nDevice As Integer = 0 To VaxSIPUserAgentOCX.GetAudioOutDevTotal() - 1
            ComboAudioOut.Items.Add(VaxSIPUserAgentOCX.GetAudioOutDevName(nDevice))
        Next
        ' The chosen item's text is sent as-is to ChatSetMyStatus, so these strings are what the
        ' control receives.
        ComboMyChatStatus.Items.AddRange(New Object() {"Online", "Away", "Busy", "Offline"})
        ' Loading the settings is deferred to the timer, so it runs from the message loop after
        ' Load has returned rather than inside it.
        startupTimer.Start()
    End Sub

    Private Sub startupTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startupTimer.Tick
        ' Stopping first makes this a single run even though the timer would keep ticking.
        startupTimer.Stop()
        ' The file check here means a missing file stays silent at start. A click on Button2
        ' without the file logs "No settings file" instead.
        If File.Exists(IniFileName()) Then Button2_Click(Button2, e)
    End Sub

    ''' <summary>
    ''' Sizes the per-line arrays to the number of lines in EditTotalLine and lists the lines.
    ''' </summary>
    Private Sub SizeLines()
        ' Val reads the leading number of the text. "3" gives 3, and arrays indexed 0 to 2. An
        ' empty or non-numeric text gives 0, so ReDim(-1) makes empty arrays and the loop below
        ' adds no lines.
        m_nTotalLine = Val(EditTotalLine.Text)
        ' ReDim without Preserve makes new arrays full of False. Every call, including the one
        ' made when going online, forgets the per-line mute, speaker and conference flags.
        ReDim m_arrayMuteLineSPK(m_nTotalLine - 1)
        ReDim m_arrayMuteLineMIC(m_nTotalLine - 1)
        ReDim m_arrayAllowListenConf(m_nTotalLine - 1)
        ReDim m_arrayAllowSpeakConf(m_nTotalLine - 1)
        ReDim m_arrayListenLeftSpk(m_nTotalLine - 1)
        ReDim m_arrayListenRightSpk(m_nTotalLine - 1)
        ' Clearing the list sets SelectedIndex to -1. The handlers that read the arrays return
        ' early on -1.
        ListLines.Items.Clear()
        ComboConsultLineA.Items.Clear()
        ComboConsultLineB.Items.Clear()
        For nLine As Integer = 0 To m_nTotalLine - 1
            ListLines.Items.Add(LineName(nLine))
            ComboConsultLineA.Items.Add(LineName(nLine))
            ComboConsultLineB.Items.Add(LineName(nLine))
        Next
        If m_nTotalLine > 0 Then ListLines.SelectedIndex = 0
    End Sub

    Private Function LineName(ByVal nLine As Integer) As String
        Return "Line-" & (nLine + 1)
    End Function

    Private Sub AddToStatusLog(ByVal sText As String)
        ListStatusLog.Items.Add(sText)
        ' Setting TopIndex to the last item scrolls the log so the newest entry stays in view.
        ListStatusLog.TopIndex = ListStatusLog.Items.Count - 1
    End Sub

    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click
        ListStatusLog.Items.Clear()
    End Sub

    Private Function IniFileName() As String
        ' The file is found next to the executable, not in the current directory, so a start from
        ' a shortcut with another working folder reads the same file.
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TestPhone.ini")
    End Function

    ''' <summary>
    ''' The controls whose values the INI file keeps, each under its own name: the Code# and the
    ''' account settings of Frame1.
    ''' </summary>
    Private Function IniControls() As Control()
        ' Each control's Name is its key in the file. Renaming a control orphans its saved value,
        ' and a control added here is saved and loaded with no other change.
        Return New Control() {TextBox1, EditAccountDisplayName, EditAccountUserName, EditAccountAuthLogin, EditAccountAuthPassword, EditAccountDomain, EditAccountSIPProxy, EditTotalLine, CheckRegisterToProxy, CheckCaptureSoundDevice}
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' StreamWriter with only a path replaces any existing file, so only the controls listed in
        ' IniControls survive a save.
        Using oWriter As New StreamWriter(IniFileName())
            For Each oControl As Control In IniControls()
                If TypeOf oControl Is CheckBox Then
                    ' Concatenating a Boolean writes "True" or "False", for example
                    ' "CheckRegisterToProxy=True". Button2_Click reads that back with CBool.
                    oWriter.WriteLine(oControl.Name & "=" & CType(oControl, CheckBox).Checked)
                Else
                    ' Each value is written on one line as Name=Text. The reader splits each line
                    ' at its first "=".
                    oWriter.WriteLine(oControl.Name & "=" & oControl.Text)
                End If
            Next
        End Using
        AddToStatusLog("Settings saved to " & IniFileName())
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not File.Exists(IniFileName()) Then
            AddToStatusLog("No settings file " & IniFileName())
            Exit Sub
        End If
        Dim oValues As New Dictionary(Of String, String)
        For Each sLine As String In File.ReadAllLines(IniFileName())
            ' Only the first "=" splits the line, so a value may itself contain "=".
            ' "EditAccountDomain=a=b" gives the key "EditAccountDomain" and the value "a=b".
            Dim nEqual As Integer = sLine.IndexOf("="c)
            ' nEqual > 0 skips lines with no "=" and lines that start with "=". When a key
            ' repeats, the later line wins because the dictionary entry is overwritten.
            If nEqual > 0 Then oValues(sLine.Substring(0, nEqual)) = sLine.Substring(nEqual + 1)
        Next
        For Each oControl As Control In IniControls()
            ' A key missing from the file leaves that control as it was, so an older file with
            ' fewer entries still loads.
            If Not oValues.ContainsKey(oControl.Name) Then Continue For
            If TypeOf oControl Is CheckBox Then
                ' CBool accepts "True", "False" or a number. Any other text throws
                ' InvalidCastException here, after the controls before it have already been set.
                CType(oControl, CheckBox).Checked = CBool(oValues(oControl.Name))
            Else
                oControl.Text = oValues(oControl.Name)
            End If
        Next
        AddToStatusLog("Settings loaded from " & IniFileName())
    End Sub

    #End Region

    #Region "Account and Calls"

    Private Sub BtnOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOnline.Click
        ' The button's own text is the state. After ShowOnline it reads "Online", so this click
        ' goes offline instead.
        If BtnOnline.Text = "Online" Then
            GoOffline()
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            AddToStatusLog("Enter your Code# first")
            Exit Sub
        End If
        ' The Code# overwrites both fields, so a user name or login loaded from the INI file is
        ' replaced before Initialize sees it.
        EditAccountUserName.Text = TextBox1.Text
        EditAccountAuthLogin.Text = TextBox1.Text
        ' Initialize receives the current field values and the address from GetMyIP. On failure
        ' nothing else is set up and the control's error code is logged.
        If Not VaxSIPUserAgentOCX.Initialize(VaxSIPUserAgentOCX.GetMyIP(), LISTEN_PORT, EditAccountUserName.Text, EditAccountAuthLogin.Text, EditAccountAuthPassword.Text, EditAccountDisplayName.Text, EditAccountDomain.Text, EditAccountSIPProxy.Text, CheckCaptureSoundDevice.Checked) Then
            AddToStatusLog("Cannot go online, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
            Exit Sub
        End If
        ' The lines are sized again from EditTotalLine as it reads now, so a changed line count
        ' takes effect here. The per-line flags are reset to False.
        SizeLines()
        VaxSIPUserAgentOCX.OpenLines(m_nTotalLine)
        ' Every codec is cleared first, so only the boxes checked now stay selected. With no box
        ' checked, none is selected.
        VaxSIPUserAgentOCX.DeselectAllVoiceCodec()
        ' Each codec's number is its position in this array: G711A is 0, G711U 1, GSM610 2, iLBC
        ' 3, G729 4. Reordering the array changes the numbers sent to SelectVoiceCodec.
        Dim arrayCodec() As CheckBox = {CheckG711A, CheckG711U, CheckGSM610, CheckiLBC, CheckG729}
        For nCodec As Integer = 0 To arrayCodec.Length - 1
            If arrayCodec(nCodec).Checked Then VaxSIPUserAgentOCX.SelectVoiceCodec(nCodec)
        Next
        ' The handler is reused to push all five Frame5 settings after Initialize. The sender is
        ' ignored.
        CheckOtherSettings_CheckedChanged(sender, e)
        ' When registering, the form shows online only from OnSuccessToRegister. On failure,
        ' OnFailToRegister uninitializes and the button text stays off "Online".
        If CheckRegisterToProxy.Checked Then
            VaxSIPUserAgentOCX.RegisterToProxy(3600)
        Else
            ShowOnline()
        End If
    End Sub

    Private Sub ShowOnline()
        ' This text is the state that BtnOnline_Click tests on the next click.
        BtnOnline.Text = "Online"
        BtnDial.Visible = True
        BtnHangUp.Visible = True
        ' Starts the microphone and speaker level meters. They are refreshed only while online.
        ProgressTimer.Start()
        AddToStatusLog("Online")
    End Sub

    Private Sub GoOffline()
        ' Registration is dropped before the control is shut down. Both steps run even when
        ' registration was never used.
        VaxSIPUserAgentOCX.UnRegisterToProxy()
        VaxSIPUserAgentOCX.UnInitialize()
        BtnOnline.Text = "Offline"
        BtnDial.Visible = False
        BtnHangUp.Visible = False
        ProgressTimer.Stop()
        ' The Tick handler is called once by hand after the timer stops, refreshing the meters a
        ' final time.
        ProgressTimer_Tick(ProgressTimer, EventArgs.Empty)
        ' StopCountdown hides Label20 and stops TimerTick only when no line reports connected.
        StopCountdown()
        ListIncomingCall.Items.Clear()
        ListIncomingCallIds.Items.Clear()
        ' A null name with flags 0 stops whatever PlaySound is playing, whether ring or dial tone.
        PlaySound(IntPtr.Zero, 0, 0)
        ' The dial-tone flag is cleared directly because the sound was already stopped above.
        m_bPlayDialTone = False
        AddToStatusLog("Offline")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnTryingToRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnTryingToRegister
        AddToStatusLog("Registering to " & EditAccountSIPProxy.Text)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnSuccessToRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnSuccessToRegister
        AddToStatusLog("Registered to " & EditAccountSIPProxy.Text)
        ' This is the only path to ShowOnline when CheckRegisterToProxy is checked.
        ShowOnline()
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToRegister(ByVal sender As Object, ByVal e As System.EventArgs) Handles VaxSIPUserAgentOCX.OnFailToRegister
        AddToStatusLog("Cannot register to " & EditAccountSIPProxy.Text & ", error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        ' The control is shut down again. Since ShowOnline was not called, BtnOnline's text is
        ' unchanged and the next click retries going online.
        VaxSIPUserAgentOCX.UnInitialize()
    End Sub

    ''' <summary>
    ''' Frame5's settings, sent to the control when one changes and when going online.
    ''' </summary>
    Private Sub CheckOtherSettings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForceInbandDTMF.CheckedChanged, CheckAGC.CheckedChanged, CheckDisturb.CheckedChanged, CheckMicBoost.CheckedChanged, CheckEchoCancel.CheckedChanged
        ' Every change sends all five settings, not only the box that changed. That lets
        ' BtnOnline_Click reuse this handler to send them all at once.
        VaxSIPUserAgentOCX.SetForceInbandDTMF(CheckForceInbandDTMF.Checked)
        VaxSIPUserAgentOCX.SetAGC(CheckAGC.Checked)
        VaxSIPUserAgentOCX.SetDoNotDisturb(CheckDisturb.Checked)
        VaxSIPUserAgentOCX.SetMicBoost(CheckMicBoost.Checked)
        VaxSIPUserAgentOCX.SetEchoNoiseCancellation(CheckEchoCancel.Checked)
    End Sub

    Private Sub CheckForwardCall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForwardCall.CheckedChanged, EditForwardCallPhoneNo.TextChanged
        ' This runs on every keystroke in the number box as well as on the checkbox. The URI is
        ' built from the domain text current at that moment.
        VaxSIPUserAgentOCX.SetForwardCall(CheckForwardCall.Checked, ToSIPUri(EditForwardCallPhoneNo.Text))
    End Sub

    Private Function ToSIPUri(ByVal sPhoneNo As String) As String
        ' With the number "1234" and the domain text D, the result is "sip:1234@" followed by D.
        ' An empty domain leaves the URI ending in "@".
        Return "sip:" & sPhoneNo & "@" & EditAccountDomain.Text
    End Function

    ''' <summary>
    ''' The selected line when it is free, else the first free line, else -1.
    ''' </summary>
    Private Function FreeLine() As Integer
        ' The user's choice wins when that line is free. SelectedIndex -1 is skipped before
        ' IsLineBusy is called.
        If ListLines.SelectedIndex >= 0 AndAlso Not VaxSIPUserAgentOCX.IsLineBusy(ListLines.SelectedIndex) Then Return ListLines.SelectedIndex
        For nLine As Integer = 0 To m_nTotalLine - 1
            If Not VaxSIPUserAgentOCX.IsLineBusy(nLine) Then Return nLine
        Next
        ' The function logs the failure itself, so callers only test for -1.
        AddToStatusLog("All lines are busy")
        Return -1
    End Function

    Private Sub BtnDial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDial.Click
        ' Like with ten "#" matches exactly ten digits. "5551234567" passes, while "555-123-4567"
        ' and an eleven-digit number fail.
        If Not EditPhoneNo.Text Like "##########" Then
            AddToStatusLog("Enter a 10 digit number to call")
            Exit Sub
        End If
        ' Val of an empty or non-numeric label is 0, which also blocks dialling.
        If Val(Label21.Text) <= 0 Then
            AddToStatusLog("No test calls remaining")
            Exit Sub
        End If
        Dim nLine As Integer = FreeLine()
        If nLine = -1 Then Exit Sub
        ' Connect reports only whether the call was started. The outcome arrives later as
        ' OnSuccessToConnect or OnFailToConnect.
        If Not VaxSIPUserAgentOCX.Connect(nLine, ToSIPUri(EditPhoneNo.Text)) Then
            AddToStatusLog(LineName(nLine) & ": cannot dial, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
            Exit Sub
        End If
        ' One test call is used up once Connect accepts the call, even if OnFailToConnect follows.
        Label21.Text = Val(Label21.Text) - 1
        ' Selecting the dialled line makes hang up, DTMF and transfer act on it. It also reloads
        ' that line's flags into the checkboxes.
        ListLines.SelectedIndex = nLine
        AddToStatusLog(LineName(nLine) & ": dialling " & EditPhoneNo.Text)
        ' The flag records whether PlaySound started. With SND_NODEFAULT a missing dialtone.wav
        ' gives False, so StopDialTone then does nothing.
        If CheckPlayDialTone.Checked Then m_bPlayDialTone = PlayTone("dialtone.wav")
    End Sub

    Private Function PlayTone(ByVal sFileName As String) As Boolean
        ' The flags combine to &H20000 + 8 + 1 + 2, which is &H2000B or 131083. The Short
        ' constants widen to Integer in the Or, and the file is looked up next to the executable.
        Return PlaySound(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sFileName), 0, SND_FILENAME Or SND_ASYNC Or SND_LOOP Or SND_NODEFAULT)
    End Function

    Private Sub StopDialTone()
        ' Only a dial tone that this form started is stopped. The flag is reset either way.
        If m_bPlayDialTone Then PlaySound(IntPtr.Zero, 0, 0)
        m_bPlayDialTone = False
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnSuccessToConnect(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent) Handles VaxSIPUserAgentOCX.OnSuccessToConnect
        ' The dial tone stops as soon as the far end answers.
        StopDialTone()
        AddToStatusLog(LineName(e.lineNo) & ": connected")
        ' Every connect restarts the one shared countdown at 30, including a second call on
        ' another line.
        Label20.Text = "30"
        Label20.Visible = True
        TimerTick.Start()
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToConnect(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent) Handles VaxSIPUserAgentOCX.OnFailToConnect
        ' A failed call also ends the dial tone. The countdown is untouched because it was never
        ' started for this call.
        StopDialTone()
        AddToStatusLog(LineName(e.lineNo) & ": call failed, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnDisconnectCall(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent) Handles VaxSIPUserAgentOCX.OnDisconnectCall
        AddToStatusLog(LineName(e.lineNo) & ": the other party hung up")
        StopDialTone()
        ' The countdown stops only if no other line is still connected.
        StopCountdown()
    End Sub

    Private Sub BtnHangUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHangUp.Click
        HangUpLine(ListLines.SelectedIndex)
    End Sub

    Private Sub HangUpLine(ByVal nLine As Integer)
        ' Disconnect returns False when the line has no call, which is logged instead of treated
        ' as an error.
        If VaxSIPUserAgentOCX.Disconnect(nLine) Then
            AddToStatusLog(LineName(nLine) & ": hung up")
        Else
            AddToStatusLog(LineName(nLine) & ": no call to hang up")
        End If
        ' The dial tone and countdown are handled after every hang-up, so an unanswered outgoing
        ' call also ends its dial tone.
        StopDialTone()
        StopCountdown()
    End Sub

    ''' <summary>
    ''' Counts the call time down once a second; at 0 the connected calls are hung up.
    ''' </summary>
    Private Sub TimerTick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTick.Tick
        ' The label is the counter, for example "30" becomes 29. At 0, every connected line is
        ' hung up, and HangUpLine's StopCountdown then stops this timer once no line reports
        ' connected.
        Label20.Text = Val(Label20.Text) - 1
        If Val(Label20.Text) > 0 Then Exit Sub
        ' If a line still reports connected after HangUpLine, the timer keeps running. The next
        ' tick counts to -1 and tries again.
        For nLine As Integer = 0 To m_nTotalLine - 1
            If VaxSIPUserAgentOCX.IsLineConnected(nLine) Then HangUpLine(nLine)
        Next
    End Sub

    ''' <summary>
    ''' Stops the countdown once no call is connected.
    ''' </summary>
    Private Sub StopCountdown()
        For nLine As Integer = 0 To m_nTotalLine - 1
            ' One connected line is enough to keep the countdown running for it.
            If VaxSIPUserAgentOCX.IsLineConnected(nLine) Then Exit Sub
        Next
        TimerTick.Stop()
        Label20.Visible = False
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnIncomingCall(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent) Handles VaxSIPUserAgentOCX.OnIncomingCall
        ' Name and id are appended together so their indexes match.
        ListIncomingCall.Items.Add(e.displayName)
        ListIncomingCallIds.Items.Add(e.callId)
        AddToStatusLog("Incoming call from " & e.displayName)
        ' PlayTone's result is not kept and m_bPlayDialTone is not set, so StopDialTone leaves the
        ' ring alone. RemoveIncomingCall stops it once the last call is gone.
        If CheckPlayRingTone.Checked Then PlayTone("ring.wav")
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnCancelCall(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnCancelCallEvent) Handles VaxSIPUserAgentOCX.OnCancelCall
        ' The call is found by its id. The same index then gives its display name in
        ' ListIncomingCall.
        Dim nCall As Integer = ListIncomingCallIds.Items.IndexOf(e.callId)
        AddToStatusLog(ListIncomingCall.Items(nCall) & " hung up before the call was answered")
        RemoveIncomingCall(nCall)
    End Sub

    ''' <summary>
    ''' The selected incoming call, or the only one, else -1.
    ''' </summary>
    Private Function SelectedIncomingCall() As Integer
        ' With nothing selected, a single waiting call is taken. With two calls and no selection,
        ' the user is asked to choose and -1 is returned.
        If ListIncomingCall.SelectedIndex = -1 AndAlso ListIncomingCall.Items.Count = 1 Then Return 0
        If ListIncomingCall.SelectedIndex = -1 Then AddToStatusLog("Select an incoming call")
        Return ListIncomingCall.SelectedIndex
    End Function

    Private Sub RemoveIncomingCall(ByVal nCall As Integer)
        ' Both lists lose the same index, so their pairing holds for the calls that remain.
        ListIncomingCall.Items.RemoveAt(nCall)
        ListIncomingCallIds.Items.RemoveAt(nCall)
        ' The ring stops only when no call is still waiting, so a second caller keeps it going.
        If ListIncomingCall.Items.Count = 0 Then PlaySound(IntPtr.Zero, 0, 0)
    End Sub

    Private Sub BtnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAccept.Click
        Dim nCall As Integer = SelectedIncomingCall()
        If nCall = -1 Then Exit Sub
        Dim nLine As Integer = FreeLine()
        If nLine = -1 Then Exit Sub
        ' The call id comes from the parallel list, and the call is answered on the line FreeLine
        ' chose.
        If VaxSIPUserAgentOCX.AcceptCall(nLine, ListIncomingCallIds.Items(nCall)) Then
            ListLines.SelectedIndex = nLine
            AddToStatusLog(LineName(nLine) & ": answered " & ListIncomingCall.Items(nCall))
        Else
            AddToStatusLog("Cannot answer " & ListIncomingCall.Items(nCall) & ", error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
        ' The call leaves the waiting lists whether answering succeeded or not.
        RemoveIncomingCall(nCall)
    End Sub

    Private Sub BtnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReject.Click
        Dim nCall As Integer = SelectedIncomingCall()
        If nCall = -1 Then Exit Sub
        ' RejectCall's result is not checked, and the call is removed from the lists either way.
        VaxSIPUserAgentOCX.RejectCall(ListIncomingCallIds.Items(nCall))
        AddToStatusLog("Rejected the call from " & ListIncomingCall.Items(nCall))
        RemoveIncomingCall(nCall)
    End Sub

    #End Region

    #Region "In a Call"

    ''' <summary>
    ''' The selected line when a call is connected on it, else -1, logged with what could not be done.
    ''' </summary>
    Private Function ConnectedLine(ByVal sAction As String) As Integer
        Dim nLine As Integer = ListLines.SelectedIndex
        ' SelectedIndex is passed as is, and only a connected line is returned.
        If VaxSIPUserAgentOCX.IsLineConnected(nLine) Then Return nLine
        AddToStatusLog(LineName(nLine) & ": no call to " & sAction)
        Return -1
    End Function

    Private Sub BtnDialPad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDialPad0.Click, BtnDialPad1.Click, BtnDialPad2.Click, BtnDialPad3.Click, BtnDialPad4.Click, BtnDialPad5.Click, BtnDialPad6.Click, BtnDialPad7.Click, BtnDialPad8.Click, BtnDialPad9.Click, BtnDialPadStar.Click, BtnDialPadNo.Click
        ' The button's Text is used both in the log message and as the DTMF digit sent. Text is
        ' read late-bound from the Object sender.
        Dim nLine As Integer = ConnectedLine("send " & sender.Text & " to")
        If nLine <> -1 Then VaxSIPUserAgentOCX.DigitDTMF(nLine, sender.Text)
    End Sub

    Private Sub BtnTransferCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTransferCall.Click
        Dim nLine As Integer = ConnectedLine("transfer")
        If nLine = -1 Then Exit Sub
        ' TransferCall's return is not checked. The outcome arrives as OnCallTransferAccepted or
        ' OnFailToTransfer.
        VaxSIPUserAgentOCX.TransferCall(nLine, ToSIPUri(EditTransferPhoneNo.Text))
        AddToStatusLog(LineName(nLine) & ": transferring to " & EditTransferPhoneNo.Text)
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnCallTransferAccepted(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent) Handles VaxSIPUserAgentOCX.OnCallTransferAccepted
        AddToStatusLog(LineName(e.lineNo) & ": transfer accepted")
        ' After a transfer the countdown stops once no line remains connected.
        StopCountdown()
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnFailToTransfer(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent) Handles VaxSIPUserAgentOCX.OnFailToTransfer
        AddToStatusLog(LineName(e.lineNo) & ": transfer failed, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
    End Sub

    Private Sub BtnConsultTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConsultTransfer.Click
        ' This also catches two empty combos, where both indexes are -1.
        If ComboConsultLineA.SelectedIndex = ComboConsultLineB.SelectedIndex Then
            AddToStatusLog("Choose two different lines to join")
            Exit Sub
        End If
        ' Combo indexes equal line numbers because SizeLines fills both combos in line order.
        If VaxSIPUserAgentOCX.JoinTwoLine(ComboConsultLineA.SelectedIndex, ComboConsultLineB.SelectedIndex) Then
            AddToStatusLog(ComboConsultLineA.Text & " and " & ComboConsultLineB.Text & " joined")
            StopCountdown()
        Else
            AddToStatusLog("Cannot join " & ComboConsultLineA.Text & " and " & ComboConsultLineB.Text & ", error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected line's flags. Their CheckedChanged finds each flag as stored, so
    ''' nothing is sent again.
    ''' </summary>
    Private Sub ListLines_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLines.SelectedIndexChanged
        Dim nLine As Integer = ListLines.SelectedIndex
        ' Clearing ListLines in SizeLines raises this with -1, before the arrays have entries.
        If nLine = -1 Then Exit Sub
        CheckMuteLineMIC.Checked = m_arrayMuteLineMIC(nLine)
        CheckMuteLineSPK.Checked = m_arrayMuteLineSPK(nLine)
        CheckLeftSpkListen.Checked = m_arrayListenLeftSpk(nLine)
        CheckRightSpkListen.Checked = m_arrayListenRightSpk(nLine)
        CheckAllowListenConf.Checked = m_arrayAllowListenConf(nLine)
        CheckAllowSpeakConf.Checked = m_arrayAllowSpeakConf(nLine)
    End Sub

    ''' <summary>
    ''' Stores a changed flag for the selected line and tells the control.
    ''' </summary>
    Private Sub CheckLineFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteLineMIC.CheckedChanged, CheckMuteLineSPK.CheckedChanged, CheckLeftSpkListen.CheckedChanged, CheckRightSpkListen.CheckedChanged, CheckAllowListenConf.CheckedChanged, CheckAllowSpeakConf.CheckedChanged
        Dim nLine As Integer = ListLines.SelectedIndex
        If nLine = -1 Then Exit Sub
        ' Checked is read late-bound from the Object sender, so the same handler serves all six
        ' boxes.
        Dim bOn As Boolean = sender.Checked
        ' Each branch needs both the matching box and a changed value. A repeat of the stored
        ' value falls through every branch and nothing is sent.
        If sender Is CheckMuteLineMIC AndAlso m_arrayMuteLineMIC(nLine) <> bOn Then
            m_arrayMuteLineMIC(nLine) = bOn
            VaxSIPUserAgentOCX.MuteLineMIC(nLine, bOn)
        ElseIf sender Is CheckMuteLineSPK AndAlso m_arrayMuteLineSPK(nLine) <> bOn Then
            m_arrayMuteLineSPK(nLine) = bOn
            VaxSIPUserAgentOCX.MuteLineSPK(nLine, bOn)
        ElseIf sender Is CheckLeftSpkListen AndAlso m_arrayListenLeftSpk(nLine) <> bOn Then
            m_arrayListenLeftSpk(nLine) = bOn
            VaxSIPUserAgentOCX.ListenOnLeftSpeaker(nLine, bOn)
        ElseIf sender Is CheckRightSpkListen AndAlso m_arrayListenRightSpk(nLine) <> bOn Then
            m_arrayListenRightSpk(nLine) = bOn
            VaxSIPUserAgentOCX.ListenOnRightSpeaker(nLine, bOn)
        ElseIf sender Is CheckAllowListenConf AndAlso m_arrayAllowListenConf(nLine) <> bOn Then
            m_arrayAllowListenConf(nLine) = bOn
            VaxSIPUserAgentOCX.AllowConfListen(nLine, bOn)
        ElseIf sender Is CheckAllowSpeakConf AndAlso m_arrayAllowSpeakConf(nLine) <> bOn Then
            m_arrayAllowSpeakConf(nLine) = bOn
            VaxSIPUserAgentOCX.AllowConfSpeak(nLine, bOn)
        End If
    End Sub

    Private Sub CheckStartConf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStartConf.CheckedChanged
        ' On failure the checkbox keeps the state the user set, even though the conference did not
        ' change.
        If VaxSIPUserAgentOCX.EnableConference(CheckStartConf.Checked) Then
            AddToStatusLog(If(CheckStartConf.Checked, "Conference started", "Conference ended"))
        Else
            AddToStatusLog("Cannot change the conference, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
    End Sub

    #End Region

    #Region "Sound"

    ''' <summary>
    ''' The sliders go from their Minimum to their Maximum; the control's volume from 0 to 255.
    ''' </summary>
    Private Sub SliderSpkVol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderSpkVol.ValueChanged
        ' Integer division scales the slider to 0 to 255. With Maximum 10, a Value of 5 gives 1275
        ' \ 10, which is 127.
        VaxSIPUserAgentOCX.SetSpkVolume(SliderSpkVol.Value * 255 \ SliderSpkVol.Maximum)
    End Sub

    Private Sub SliderMicVol_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SliderMicVol.ValueChanged
        ' Same scaling as the speaker slider: Value 10 of Maximum 10 gives 255.
        VaxSIPUserAgentOCX.SetMicVolume(SliderMicVol.Value * 255 \ SliderMicVol.Maximum)
    End Sub

    Private Sub CheckSpkMute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSpkMute.CheckedChanged
        VaxSIPUserAgentOCX.MuteSpk(CheckSpkMute.Checked)
    End Sub

    Private Sub CheckMuteMic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMuteMic.CheckedChanged
        VaxSIPUserAgentOCX.MuteMic(CheckMuteMic.Checked)
    End Sub

    Private Sub ProgressTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick
        ' These levels must fit each bar's Minimum to Maximum range for the assignment to succeed.
        SpkProgBar.Value = VaxSIPUserAgentOCX.GetSpkSoundLevel()
        MicProgBar.Value = VaxSIPUserAgentOCX.GetMicSoundLevel()
    End Sub

    Private Sub ComboAudioIn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAudioIn.SelectedIndexChanged
        ' The combo index is the device number, since Load adds devices in order. Clearing the
        ' combo would send -1.
        VaxSIPUserAgentOCX.SetAudioInDevice(ComboAudioIn.SelectedIndex)
    End Sub

    Private Sub ComboAudioOut_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboAudioOut.SelectedIndexChanged
        VaxSIPUserAgentOCX.SetAudioOutDevice(ComboAudioOut.SelectedIndex)
    End Sub

    Private Sub CheckStartRecording_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckStartRecording.CheckedChanged
        If CheckStartRecording.Checked Then
            ' Recording starts and stops with the checkbox state, and each change is logged.
            VaxSIPUserAgentOCX.StartRecording()
            AddToStatusLog("Recording started")
        Else
            VaxSIPUserAgentOCX.StopRecording()
            AddToStatusLog("Recording stopped")
        End If
    End Sub

    Private Sub BtnResetRecordingBuffer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnResetRecordingBuffer.Click
        ' Clears the recording held by the control. Nothing is written to disk here.
        VaxSIPUserAgentOCX.ResetRecording()
        AddToStatusLog("Recording emptied")
    End Sub

    Private Sub BtnSaveToWaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveToWaveFile.Click
        If EditSaveFileName.Text = "" Then
            AddToStatusLog("Enter the .wav file to save the recording to")
        ElseIf VaxSIPUserAgentOCX.SaveRecordingToWaveFile(EditSaveFileName.Text) Then
            AddToStatusLog("Recording saved to " & EditSaveFileName.Text)
        Else
            AddToStatusLog("Cannot save the recording to " & EditSaveFileName.Text & ", error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
    End Sub

    Private Sub BtnSetPlayFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetPlayFile.Click
        ' A False return is logged as a missing file, whatever the control's reason was.
        If VaxSIPUserAgentOCX.SetPlayWaveFile(EditPlayFileName.Text) Then
            AddToStatusLog("Wave file to play: " & EditPlayFileName.Text)
        Else
            AddToStatusLog("No such wave file: " & EditPlayFileName.Text)
        End If
    End Sub

    Private Sub BtnStartPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartPlay.Click
        ' Playback of the file chosen with BtnSetPlayFile is started. This and the next four
        ' buttons pass straight to the control without checking a result.
        VaxSIPUserAgentOCX.PlayWaveStart()
    End Sub

    Private Sub BtnPlayPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayPause.Click
        VaxSIPUserAgentOCX.PlayWavePause()
    End Sub

    Private Sub BtnPlayStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayStop.Click
        VaxSIPUserAgentOCX.PlayWaveStop()
    End Sub

    Private Sub BtnPlayForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayForward.Click
        VaxSIPUserAgentOCX.PlayWaveForward()
    End Sub

    Private Sub BtnPlayRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlayRewind.Click
        VaxSIPUserAgentOCX.PlayWaveRewind()
    End Sub

    Private Sub CheckPlayListen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPlayListen.CheckedChanged
        ' Sends the checkbox state straight to the control's wave playback.
        VaxSIPUserAgentOCX.PlayWaveListen(CheckPlayListen.Checked)
    End Sub

    Private Sub RadioVC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioVCNormal.CheckedChanged, RadioVCTeen.CheckedChanged, RadioVCGrandpa.CheckedChanged, RadioVCHouseHold.CheckedChanged, RadioVCHelium.CheckedChanged, RadioVCChipmunk.CheckedChanged
        ' Unchecking also raises CheckedChanged, so only the newly checked button sends. Its array
        ' position is the voice changer number: Normal 0, Teen 1, Grandpa 2, HouseHold 3, Helium
        ' 4, Chipmunk 5.
        If sender.Checked Then VaxSIPUserAgentOCX.SetVoiceChanger(Array.IndexOf(New RadioButton() {RadioVCNormal, RadioVCTeen, RadioVCGrandpa, RadioVCHouseHold, RadioVCHelium, RadioVCChipmunk}, sender))
    End Sub

    #End Region

    #Region "Chat"

    Private Sub ComboMyChatStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMyChatStatus.SelectedIndexChanged
        ' The item text itself is sent, for example "Away".
        VaxSIPUserAgentOCX.ChatSetMyStatus(ComboMyChatStatus.Text)
    End Sub

    Private Sub BtnAddChatContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddChatContact.Click
        If VaxSIPUserAgentOCX.ChatAddContact(EditChatContact.Text) Then
            ' A new contact is listed by name alone until OnChatContactStatus adds its status.
            ListChatContact.Items.Add(EditChatContact.Text)
        Else
            AddToStatusLog("Cannot add the chat contact " & EditChatContact.Text & ", error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
    End Sub

    Private Sub BtnRemoveChatContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRemoveChatContact.Click
        If VaxSIPUserAgentOCX.ChatRemoveContact(EditChatContact.Text) Then
            ' The index is found by user name, so the entry matches with or without a status
            ' suffix.
            ListChatContact.Items.RemoveAt(ChatContactIndex(EditChatContact.Text))
        Else
            AddToStatusLog(EditChatContact.Text & " is not a chat contact")
        End If
    End Sub

    ''' <summary>
    ''' A contact is listed by user name, followed by the status once one is known.
    ''' </summary>
    Private Function ChatContactIndex(ByVal sUserName As String) As Integer
        For nIndex As Integer = 0 To ListChatContact.Items.Count - 1
            ' " (" is appended to both sides before the ordinal, case-sensitive comparison. For
            ' "ab", "ab (Away) (" and "ab (" both start with "ab (", but "abc (" does not.
            If (ListChatContact.Items(nIndex).ToString() & " (").StartsWith(sUserName & " (", StringComparison.Ordinal) Then Return nIndex
        Next
        Return -1
    End Function

    Private Sub BtnSendChatMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSendChatMsg.Click
        ' Both fields are needed before anything is sent.
        If EditSendChatUserName.Text = "" OrElse EditSendChatMsg.Text = "" Then
            AddToStatusLog("Enter the user name and the message to send")
        ElseIf VaxSIPUserAgentOCX.ChatSendMessage(EditSendChatUserName.Text, EditSendChatMsg.Text) Then
            ListChatMsg.Items.Add("Me to " & EditSendChatUserName.Text & ": " & EditSendChatMsg.Text)
            ' Only a sent message clears the box, so a failed one stays there to retry.
            EditSendChatMsg.Text = ""
        Else
            AddToStatusLog("Cannot send the message, error " & VaxSIPUserAgentOCX.GetVaxObjectError())
        End If
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatRecvMsg(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEvent) Handles VaxSIPUserAgentOCX.OnChatRecvMsg
        ListChatMsg.Items.Add(e.userName & ": " & e.message)
        ' A received message ends the typing notice shown by OnChatRecvTyping.
        LabelChatTyping.Text = ""
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatRecvTyping(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEvent) Handles VaxSIPUserAgentOCX.OnChatRecvTyping
        LabelChatTyping.Text = e.userName & " is typing"
    End Sub

    Private Sub VaxSIPUserAgentOCX_OnChatContactStatus(ByVal sender As Object, ByVal e As AxVAXSIPUSERAGENTOCXLib._DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent) Handles VaxSIPUserAgentOCX.OnChatContactStatus
        ' The entry becomes the name plus status, for example "ab (Busy)". ChatContactIndex still
        ' finds it by name.
        ListChatContact.Items(ChatContactIndex(e.userName)) = e.userName & " (" & e.status & ")"
    End Sub

    #End Region

    #Region "Checklist"

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Switches to the second tab, where the requirements are shown.
        TabControl1.SelectedTab = TabPage2
        AddToStatusLog("The system requirements are on the Help tab")
    End Sub

    Private Sub SpeedTestCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedTestCmd.Click
        ' Process.Start hands the address to the shell, which opens the default browser.
        StartProgram("https://www.speedtest.net/", "")
    End Sub

    ''' <summary>
    ''' Pings the SIP proxy four times, a second at most each.
    ''' </summary>
    Private Sub PingCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingCmd.Click
        ' Each Send waits up to 1000 ms on the UI thread, so four timeouts hold the form for about
        ' four seconds.
        Using oPing As New Net.NetworkInformation.Ping()
            For nPing As Integer = 1 To 4
                Try
                    ' A timeout comes back as a status other than Success rather than as an
                    ' exception.
                    Dim oReply As Net.NetworkInformation.PingReply = oPing.Send(EditAccountSIPProxy.Text, 1000)
                    If oReply.Status = Net.NetworkInformation.IPStatus.Success Then
                        ' Address and RoundtripTime are read only on Success.
                        AddToStatusLog("Reply from " & EditAccountSIPProxy.Text & " (" & oReply.Address.ToString() & "): time=" & oReply.RoundtripTime & "ms")
                    Else
                        AddToStatusLog("Ping " & EditAccountSIPProxy.Text & ": " & oReply.Status.ToString())
                    End If
                Catch ex As Exception When TypeOf ex Is Net.NetworkInformation.PingException OrElse TypeOf ex Is Net.Sockets.SocketException OrElse TypeOf ex Is ArgumentException
                    ' Host name lookups that fail and empty hosts throw. GetBaseException shows
                    ' the innermost cause, for example the socket error under a PingException.
                    AddToStatusLog("Ping " & EditAccountSIPProxy.Text & " failed: " & ex.GetBaseException().Message)
                End Try
            Next
        End Using
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Opens the Windows User Account Control settings program.
        StartProgram("UserAccountControlSettings.exe", "")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens the firewall applet of the Control Panel.
        StartProgram("control", "firewall.cpl")
    End Sub

    Private Sub audioDevices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles audioDevices.Click
        ' Opens the Sound applet, where playback and recording devices are set.
        StartProgram("control", "mmsys.cpl")
    End Sub

    Private Sub controlCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlCmd.Click
        ' Opens the Control Panel itself.
        StartProgram("control", "")
    End Sub

    Private Sub StartProgram(ByVal sFileName As String, ByVal sArguments As String)
        ' Trim drops the trailing space when there are no arguments, so "control " is logged as
        ' "control".
        Dim sWhat As String = (sFileName & " " & sArguments).Trim()
        Try
            ' Only Win32Exception is caught, which is what Process.Start raises when the program
            ' cannot be found or started.
            Process.Start(sFileName, sArguments)
            AddToStatusLog("Opened " & sWhat)
        Catch ex As System.ComponentModel.Win32Exception
            AddToStatusLog("Cannot open " & sWhat & ": " & ex.Message)
        End Try
    End Sub

    Private Sub getipPush_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles getipPush.Click
        ' Shows the same address that BtnOnline_Click passes to Initialize.
        AddToStatusLog("Your IP address: " & VaxSIPUserAgentOCX.GetMyIP())
    End Sub

    #End Region

End Class
