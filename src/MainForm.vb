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
    Friend WithEvents ListIncomingCallIds As System.Windows.Forms.ListBox
    Friend WithEvents ListIncomingCall As System.Windows.Forms.ListBox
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
    Friend WithEvents CheckRegisterToProxy As System.Windows.Forms.CheckBox
    Friend WithEvents EditAccountAuthLogin As System.Windows.Forms.TextBox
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
    Friend WithEvents TimerTick As System.Windows.Forms.Timer
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckG711U As System.Windows.Forms.CheckBox
    Friend WithEvents SliderMicVol As System.Windows.Forms.TrackBar
    Friend WithEvents MicProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SpkProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SliderSpkVol As System.Windows.Forms.TrackBar
    Friend WithEvents CheckCaptureSoundDevice As System.Windows.Forms.CheckBox
    Friend WithEvents EditTotalLine As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EditAccountSIPProxy As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckPlayDialTone As System.Windows.Forms.CheckBox
    Friend WithEvents CheckForceInbandDTMF As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnConsultTransfer As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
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
    Friend WithEvents startupTimer As System.Windows.Forms.Timer
    Friend WithEvents getipPush As System.Windows.Forms.Button
    Friend WithEvents PingCmd As System.Windows.Forms.Button
    Friend WithEvents controlCmd As System.Windows.Forms.Button
    Friend WithEvents audioDevices As System.Windows.Forms.Button
    Friend WithEvents SpeedTestCmd As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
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
    ''' &amp;H20000 is 131072. It is the only flag wider than a Short, so the Or of all four flags
    ''' is an Integer, which matches dwFlags.
    ''' </summary>
    Const SND_FILENAME As Integer = &H20000 '  name is a file name
    ''' <summary>
    ''' SND_LOOP has to be paired with SND_ASYNC. The loop keeps playing until another PlaySound
    ''' call replaces or stops it, so every path that ends a ring or dial tone must make that call.
    ''' </summary>
    Const SND_LOOP As Short = 8          '  loop the sound until next sndPlaySound
    Const SND_ASYNC As Short = 1         '  play asynchronously
    ''' <summary>
    ''' Without this flag, a missing file plays the system default sound instead of nothing.
    ''' </summary>
    Const SND_NODEFAULT As Short = 2     '  silence not default, if sound not found

    #End Region

    #Region "Member Variables"
    ''' <summary>
    ''' This count decides how many lines the per-line arrays below should cover.
    ''' </summary>
    Private m_nTotalLine As Integer
    Private m_bPlayDialTone As Boolean
    ''' <summary>
    ''' The per-line flag arrays stay Nothing until they are sized with ReDim. Indexing one before
    ''' that throws, and each line index must stay within the array bounds.
    ''' </summary>
    Private m_arrayMuteLineSPK() As Boolean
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

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SizeLines()
        For nDevice As Integer = 0 To VaxSIPUserAgentOCX.GetAudioInDevTotal() - 1
            ComboAudioIn.Items.Add(VaxSIPUserAgentOCX.GetAudioInDevName(nDevice))
        Next
        For nDevice As Integer = 0 To VaxSIPUserAgentOCX.GetAudioOutDevTotal() - 1
            ComboAudioOut.Items.Add(VaxSIPUserAgentOCX.GetAudioOutDevName(nDevice))
        Next
        ComboMyChatStatus.Items.AddRange(New Object() {"Online", "Away", "Busy", "Offline"})
        startupTimer.Start()
    End Sub

    Private Sub startupTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startupTimer.Tick
        startupTimer.Stop()
        If File.Exists(IniFileName()) Then Button2_Click(Button2, e)
    End Sub

    ''' <summary>
    ''' Sizes the per-line arrays to the number of lines in EditTotalLine and lists the lines.
    ''' </summary>
    Private Sub SizeLines()
        m_nTotalLine = Val(EditTotalLine.Text)
        ReDim m_arrayMuteLineSPK(m_nTotalLine - 1)
        ReDim m_arrayMuteLineMIC(m_nTotalLine - 1)
        ReDim m_arrayAllowListenConf(m_nTotalLine - 1)
        ReDim m_arrayAllowSpeakConf(m_nTotalLine - 1)
        ReDim m_arrayListenLeftSpk(m_nTotalLine - 1)
        ReDim m_arrayListenRightSpk(m_nTotalLine - 1)
        ListLines.Items.Clear()
        ComboConsultLineA.Items.Clear()
        ComboConsultLineB.Items.Clear()
        For nLine As Integer = 0 To m_nTotalLine - 1
            ListLines.Items.Add(LineName(nLine))
            ComboConsultLineA.Items.Add(LineName(nLine))
            ComboConsultLineB.Items.Add(LineName(nLine))
        Next
    End Sub

    Private Function LineName(ByVal nLine As Integer) As String
        Return "Line-" & (nLine + 1)
    End Function

    Private Sub AddToStatusLog(ByVal sText As String)
        ListStatusLog.Items.Add(sText)
        ListStatusLog.TopIndex = ListStatusLog.Items.Count - 1
    End Sub

    Private Sub BtnClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearLog.Click
        ListStatusLog.Items.Clear()
    End Sub

    Private Function IniFileName() As String
        Return Path.Combine(Application.StartupPath, "TestPhone.ini")
    End Function

    ''' <summary>
    ''' The controls whose values the INI file keeps, each under its own name: the Code# and the
    ''' account settings of Frame1.
    ''' </summary>
    Private Function IniControls() As Control()
        Return New Control() {TextBox1, EditAccountDisplayName, EditAccountUserName, EditAccountAuthLogin, EditAccountAuthPassword, EditAccountDomain, EditAccountSIPProxy, EditTotalLine, CheckRegisterToProxy, CheckCaptureSoundDevice}
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using oWriter As New StreamWriter(IniFileName())
            For Each oControl As Control In IniControls()
                If TypeOf oControl Is CheckBox Then
                    oWriter.WriteLine(oControl.Name & "=" & CType(oControl, CheckBox).Checked)
                Else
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
            Dim nEqual As Integer = sLine.IndexOf("="c)
            If nEqual > 0 Then oValues(sLine.Substring(0, nEqual)) = sLine.Substring(nEqual + 1)
        Next
        For Each oControl As Control In IniControls()
            If Not oValues.ContainsKey(oControl.Name) Then Continue For
            If TypeOf oControl Is CheckBox Then
                CType(oControl, CheckBox).Checked = CBool(oValues(oControl.Name))
            Else
                oControl.Text = oValues(oControl.Name)
            End If
        Next
        AddToStatusLog("Settings loaded from " & IniFileName())
    End Sub

    #End Region

End Class
