' Stand-in for the VaxSIPUserAgentOCX ActiveX control, the SIP stack and sound device of Test Phone,
' in the shape AxImp gives its Windows Forms wrapper. There is no COM here: this class keeps the
' state that MainForm's calls imply, prints each call to standard output and raises its events on
' the UI thread after the call returns. Initialize binds the UDP listen port; registering and
' dialling resolve the host of the proxy or of the URI. The far side of the network is
' VAXSIPUSERAGENTOCXLib.Network. It holds only the members that MainForm calls.
Imports System.Net
Imports System.Net.Sockets
Imports VAXSIPUSERAGENTOCXLib

Namespace AxVAXSIPUSERAGENTOCXLib

    ''' <summary>
    ''' This class inherits Control, not AxHost as an AxImp wrapper does, so no ActiveX instance is
    ''' ever created. Unlike the generated wrapper's methods, which throw
    ''' AxHost.InvalidActiveXStateException while the control is not yet created, these methods run
    ''' and print at any time.
    ''' </summary>
    Public Class AxVaxSIPUserAgentOCX
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The codes that GetVaxObjectError returns.
        Private Const ERROR_NOT_INITIALIZED As Integer = 1
        Private Const ERROR_PORT_IN_USE As Integer = 2
        Private Const ERROR_HOST_NOT_FOUND As Integer = 3
        Private Const ERROR_LINE_BUSY As Integer = 4
        Private Const ERROR_NO_CALL As Integer = 5
        Private Const ERROR_FILE As Integer = 6
        Private Const ERROR_CONTACT As Integer = 7

        Private Enum LineState
            Closed
            Idle
            Dialling
            Connected
        End Enum

        ' The stand-in's sound devices, the same for input and output.
        Private Shared ReadOnly s_arrayDevice() As String = {"USB Headset", "Built-in Audio"}
        Private Shared ReadOnly s_oRandom As New Random()

        Private m_oSocket As UdpClient
        Private m_sSIPProxy As String
        Private m_nError As Integer
        Private m_arrayLine() As LineState = {}
        Private m_nLastCallId As Integer
        Private ReadOnly m_oIncomingCalls As New Dictionary(Of String, String)
        ' What the setting calls set, under the name of the call (and the line, for a line's).
        Private ReadOnly m_oSettings As New Dictionary(Of String, Object) From {{"SetSpkVolume", 255}, {"SetMicVolume", 255}}
        Private m_bCaptureSoundDevice As Boolean
        Private ReadOnly m_oCodecs As New HashSet(Of Integer)
        Private m_tsRecorded As TimeSpan
        Private m_dtRecordingSince As Date?
        Private m_sPlayFile As String
        Private m_nPlayPosition As Integer
        Private ReadOnly m_oChatContacts As New HashSet(Of String)

        Public Event OnTryingToRegister As EventHandler
        Public Event OnSuccessToRegister As EventHandler
        Public Event OnFailToRegister As EventHandler
        Public Event OnSuccessToConnect As _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler
        Public Event OnFailToConnect As _DVaxSIPUserAgentOCXEvents_OnFailToConnectEventHandler
        Public Event OnDisconnectCall As _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEventHandler
        Public Event OnIncomingCall As _DVaxSIPUserAgentOCXEvents_OnIncomingCallEventHandler
        Public Event OnCancelCall As _DVaxSIPUserAgentOCXEvents_OnCancelCallEventHandler
        Public Event OnCallTransferAccepted As _DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler
        Public Event OnFailToTransfer As _DVaxSIPUserAgentOCXEvents_OnFailToTransferEventHandler
        Public Event OnChatRecvMsg As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEventHandler
        Public Event OnChatRecvTyping As _DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEventHandler
        Public Event OnChatContactStatus As _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEventHandler

        ' The designer hands in the saved state of the ActiveX control; the stand-in has none.
        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' BeginInit and EndInit have empty bodies here, whereas AxHost uses this pair to finish
        ''' the designer's initialization of the ActiveX control.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Function GetAudioInDevTotal() As Integer
            Print("GetAudioInDevTotal")
            Return s_arrayDevice.Length
        End Function

        Public Function GetAudioInDevName(ByVal DeviceId As Integer) As String
            Print("GetAudioInDevName", DeviceId)
            Return s_arrayDevice(DeviceId)
        End Function

        Public Function GetAudioOutDevTotal() As Integer
            Print("GetAudioOutDevTotal")
            Return s_arrayDevice.Length
        End Function

        Public Function GetAudioOutDevName(ByVal DeviceId As Integer) As String
            Print("GetAudioOutDevName", DeviceId)
            Return s_arrayDevice(DeviceId)
        End Function

        ' This machine's first IPv4 address, or the loopback address when it has none.
        Public Function GetMyIP() As String
            Print("GetMyIP")
            For Each oAddress As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                If oAddress.AddressFamily = AddressFamily.InterNetwork Then Return oAddress.ToString()
            Next
            Return IPAddress.Loopback.ToString()
        End Function

        Public Function GetVaxObjectError() As Integer
            Print("GetVaxObjectError")
            Return m_nError
        End Function

        Public Function Initialize(ByVal ListenIP As String, ByVal ListenPort As Integer, ByVal UserName As String, ByVal Login As String, ByVal Password As String, ByVal DisplayName As String, ByVal Domain As String, ByVal SIPProxy As String, ByVal CaptureSoundDevice As Boolean) As Boolean
            Print("Initialize", ListenIP, ListenPort, UserName, Login, DisplayName, Domain, SIPProxy, CaptureSoundDevice)
            ' Mono lets sockets share an address unless told otherwise.
            Dim oSocket As New UdpClient(AddressFamily.InterNetwork) With {.ExclusiveAddressUse = True}
            Try
                oSocket.Client.Bind(New IPEndPoint(IPAddress.Parse(ListenIP), ListenPort))
            Catch ex As SocketException
                oSocket.Close()
                Return Fail(ERROR_PORT_IN_USE)
            End Try
            m_oSocket = oSocket
            m_sSIPProxy = SIPProxy
            m_bCaptureSoundDevice = CaptureSoundDevice
            Network.Listen(Me)
            Return True
        End Function

        Public Sub UnInitialize()
            Print("UnInitialize")
            If m_oSocket IsNot Nothing Then m_oSocket.Close()
            m_oSocket = Nothing
            m_arrayLine = New LineState() {}
            m_oIncomingCalls.Clear()
        End Sub

        Friend ReadOnly Property IsInitialized As Boolean
            Get
                Return m_oSocket IsNot Nothing
            End Get
        End Property

        Public Function OpenLines(ByVal TotalLine As Integer) As Boolean
            Print("OpenLines", TotalLine)
            If Not IsInitialized Then Return Fail(ERROR_NOT_INITIALIZED)
            m_arrayLine = Enumerable.Repeat(LineState.Idle, TotalLine).ToArray()
            Return True
        End Function

        Public Function DeselectAllVoiceCodec() As Boolean
            Print("DeselectAllVoiceCodec")
            m_oCodecs.Clear()
            Return True
        End Function

        ' 0 G711 A-law, 1 G711 U-law, 2 GSM 6.10, 3 iLBC, 4 G729.
        Public Function SelectVoiceCodec(ByVal CodecNo As Integer) As Boolean
            Print("SelectVoiceCodec", CodecNo)
            m_oCodecs.Add(CodecNo)
            Return True
        End Function

        Public Function RegisterToProxy(ByVal Expire As Integer) As Boolean
            Print("RegisterToProxy", Expire)
            If Not IsInitialized Then Return Fail(ERROR_NOT_INITIALIZED)
            Post(Sub() RaiseEvent OnTryingToRegister(Me, EventArgs.Empty))
            Resolve(m_sSIPProxy, Sub(bFound)
                                     If Not IsInitialized Then Exit Sub
                                     If bFound Then
                                         RaiseEvent OnSuccessToRegister(Me, EventArgs.Empty)
                                     Else
                                         m_nError = ERROR_HOST_NOT_FOUND
                                         RaiseEvent OnFailToRegister(Me, EventArgs.Empty)
                                     End If
                                 End Sub)
            Return True
        End Function

        Public Function UnRegisterToProxy() As Boolean
            Print("UnRegisterToProxy")
            Return IsInitialized OrElse Fail(ERROR_NOT_INITIALIZED)
        End Function

        Public Function IsLineBusy(ByVal LineNo As Integer) As Boolean
            Return GetLine(LineNo) <> LineState.Idle
        End Function

        Public Function IsLineConnected(ByVal LineNo As Integer) As Boolean
            Return GetLine(LineNo) = LineState.Connected
        End Function

        Public Function Connect(ByVal LineNo As Integer, ByVal ToURI As String) As Boolean
            Print("Connect", LineNo, ToURI)
            If IsLineBusy(LineNo) Then Return Fail(ERROR_LINE_BUSY)
            m_arrayLine(LineNo) = LineState.Dialling
            Resolve(ToURI, Sub(bFound)
                               If GetLine(LineNo) <> LineState.Dialling Then Exit Sub
                               If bFound Then
                                   m_arrayLine(LineNo) = LineState.Connected
                                   RaiseEvent OnSuccessToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent(LineNo))
                               Else
                                   m_arrayLine(LineNo) = LineState.Idle
                                   m_nError = ERROR_HOST_NOT_FOUND
                                   RaiseEvent OnFailToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent(LineNo))
                               End If
                           End Sub)
            Return True
        End Function

        Public Function Disconnect(ByVal LineNo As Integer) As Boolean
            Print("Disconnect", LineNo)
            If GetLine(LineNo) < LineState.Dialling Then Return Fail(ERROR_NO_CALL)
            m_arrayLine(LineNo) = LineState.Idle
            Return True
        End Function

        Public Function AcceptCall(ByVal LineNo As Integer, ByVal CallId As String) As Boolean
            Print("AcceptCall", LineNo, CallId)
            If IsLineBusy(LineNo) Then Return Fail(ERROR_LINE_BUSY)
            If Not m_oIncomingCalls.Remove(CallId) Then Return Fail(ERROR_NO_CALL)
            m_arrayLine(LineNo) = LineState.Connected
            Post(Sub() RaiseEvent OnSuccessToConnect(Me, New _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent(LineNo)))
            Return True
        End Function

        Public Function RejectCall(ByVal CallId As String) As Boolean
            Print("RejectCall", CallId)
            Return m_oIncomingCalls.Remove(CallId) OrElse Fail(ERROR_NO_CALL)
        End Function

        Public Function SetDoNotDisturb(ByVal Enable As Boolean) As Boolean
            Return Store("SetDoNotDisturb", Enable)
        End Function

        ' Forwards each incoming call to ToURI while Enable is set.
        Public Function SetForwardCall(ByVal Enable As Boolean, ByVal ToURI As String) As Boolean
            Return Store("SetForwardCall", If(Enable, ToURI, Nothing))
        End Function

        Public Function SetForceInbandDTMF(ByVal Enable As Boolean) As Boolean
            Return Store("SetForceInbandDTMF", Enable)
        End Function

        Public Function SetAGC(ByVal Enable As Boolean) As Boolean
            Return Store("SetAGC", Enable)
        End Function

        Public Function SetEchoNoiseCancellation(ByVal Enable As Boolean) As Boolean
            Return Store("SetEchoNoiseCancellation", Enable)
        End Function

        Public Function SetMicBoost(ByVal Enable As Boolean) As Boolean
            Return Store("SetMicBoost", Enable)
        End Function

        Public Function SetAudioInDevice(ByVal DeviceId As Integer) As Boolean
            Return Store("SetAudioInDevice", s_arrayDevice(DeviceId))
        End Function

        Public Function SetAudioOutDevice(ByVal DeviceId As Integer) As Boolean
            Return Store("SetAudioOutDevice", s_arrayDevice(DeviceId))
        End Function

        ' Volumes go from 0 to 255.
        Public Function SetSpkVolume(ByVal Volume As Integer) As Boolean
            Return Store("SetSpkVolume", Volume)
        End Function

        Public Function SetMicVolume(ByVal Volume As Integer) As Boolean
            Return Store("SetMicVolume", Volume)
        End Function

        Public Function MuteSpk(ByVal Mute As Boolean) As Boolean
            Return Store("MuteSpk", Mute)
        End Function

        Public Function MuteMic(ByVal Mute As Boolean) As Boolean
            Return Store("MuteMic", Mute)
        End Function

        ' 0 Normal, 1 Teen boy, 2 Grandpa drunk, 3 Household robot, 4 Helium inhaled, 5 Chipmunk.
        Public Function SetVoiceChanger(ByVal VoiceChange As Integer) As Boolean
            Return Store("SetVoiceChanger", VoiceChange)
        End Function

        ' The stand-in hears no sound device: while a call is connected, the levels (0 to 100) wander
        ' below the volume. They are asked for many times a second, so they are not printed.
        Public Function GetSpkSoundLevel() As Integer
            Return SoundLevel(CInt(m_oSettings("SetSpkVolume")), IsOn("MuteSpk"))
        End Function

        Public Function GetMicSoundLevel() As Integer
            Return SoundLevel(CInt(m_oSettings("SetMicVolume")), IsOn("MuteMic") OrElse Not m_bCaptureSoundDevice)
        End Function

        Private Function SoundLevel(ByVal nVolume As Integer, ByVal bMuted As Boolean) As Integer
            If bMuted OrElse Not m_arrayLine.Contains(LineState.Connected) Then Return 0
            Return s_oRandom.Next(nVolume * 100 \ 255 + 1)
        End Function

        Public Function MuteLineMIC(ByVal LineNo As Integer, ByVal Mute As Boolean) As Boolean
            Return StoreForLine("MuteLineMIC", LineNo, Mute)
        End Function

        Public Function MuteLineSPK(ByVal LineNo As Integer, ByVal Mute As Boolean) As Boolean
            Return StoreForLine("MuteLineSPK", LineNo, Mute)
        End Function

        Public Function ListenOnLeftSpeaker(ByVal LineNo As Integer, ByVal Enable As Boolean) As Boolean
            Return StoreForLine("ListenOnLeftSpeaker", LineNo, Enable)
        End Function

        Public Function ListenOnRightSpeaker(ByVal LineNo As Integer, ByVal Enable As Boolean) As Boolean
            Return StoreForLine("ListenOnRightSpeaker", LineNo, Enable)
        End Function

        Public Function AllowConfListen(ByVal LineNo As Integer, ByVal Allow As Boolean) As Boolean
            Return StoreForLine("AllowConfListen", LineNo, Allow)
        End Function

        Public Function AllowConfSpeak(ByVal LineNo As Integer, ByVal Allow As Boolean) As Boolean
            Return StoreForLine("AllowConfSpeak", LineNo, Allow)
        End Function

        ' The conference takes in the connected lines that are allowed to listen or to speak in it.
        Public Function EnableConference(ByVal Enable As Boolean) As Boolean
            Print("EnableConference", Enable)
            If Not IsInitialized Then Return Fail(ERROR_NOT_INITIALIZED)
            If Enable Then
                Dim arrayLineNo = Enumerable.Range(0, m_arrayLine.Length).Where(Function(nLine) IsLineConnected(nLine) AndAlso (IsOn("AllowConfListen " & nLine) OrElse IsOn("AllowConfSpeak " & nLine)))
                Console.WriteLine("VaxSIPUserAgentOCX: conference of lines {0}", String.Join(", ", arrayLineNo))
            End If
            Return True
        End Function

        Public Function DigitDTMF(ByVal LineNo As Integer, ByVal Digit As String) As Boolean
            Print("DigitDTMF", LineNo, Digit)
            If Not IsLineConnected(LineNo) Then Return Fail(ERROR_NO_CALL)
            Console.WriteLine("VaxSIPUserAgentOCX: line {0} sends {1} {2}", LineNo, Digit, If(IsOn("SetForceInbandDTMF"), "in band", "out of band"))
            Return True
        End Function

        ' A blind transfer: once the host of ToURI is found, the other party is sent there and the
        ' line is free again.
        Public Function TransferCall(ByVal LineNo As Integer, ByVal ToURI As String) As Boolean
            Print("TransferCall", LineNo, ToURI)
            If Not IsLineConnected(LineNo) Then Return Fail(ERROR_NO_CALL)
            Resolve(ToURI, Sub(bFound)
                               If Not IsLineConnected(LineNo) Then Exit Sub
                               If bFound Then
                                   m_arrayLine(LineNo) = LineState.Idle
                                   RaiseEvent OnCallTransferAccepted(Me, New _DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent(LineNo))
                               Else
                                   m_nError = ERROR_HOST_NOT_FOUND
                                   RaiseEvent OnFailToTransfer(Me, New _DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent(LineNo))
                               End If
                           End Sub)
            Return True
        End Function

        ' A consult transfer: the other parties of both lines now talk to each other, and both
        ' lines here are free again.
        Public Function JoinTwoLine(ByVal LineNoA As Integer, ByVal LineNoB As Integer) As Boolean
            Print("JoinTwoLine", LineNoA, LineNoB)
            If Not IsLineConnected(LineNoA) OrElse Not IsLineConnected(LineNoB) Then Return Fail(ERROR_NO_CALL)
            m_arrayLine(LineNoA) = LineState.Idle
            m_arrayLine(LineNoB) = LineState.Idle
            Return True
        End Function

        Public Function StartRecording() As Boolean
            Print("StartRecording")
            If m_dtRecordingSince Is Nothing Then m_dtRecordingSince = Date.Now
            Return True
        End Function

        Public Function StopRecording() As Boolean
            Print("StopRecording")
            m_tsRecorded = RecordedTime()
            m_dtRecordingSince = Nothing
            Return True
        End Function

        Public Function ResetRecording() As Boolean
            Print("ResetRecording")
            m_tsRecorded = TimeSpan.Zero
            If m_dtRecordingSince IsNot Nothing Then m_dtRecordingSince = Date.Now
            Return True
        End Function

        Private Function RecordedTime() As TimeSpan
            If m_dtRecordingSince Is Nothing Then Return m_tsRecorded
            Return m_tsRecorded + (Date.Now - m_dtRecordingSince.Value)
        End Function

        ' The stand-in hears nothing, so the recording is silence as long as the time recorded,
        ' written as a wave file of 8 kHz, 16 bit mono samples.
        Public Function SaveRecordingToWaveFile(ByVal FileName As String) As Boolean
            Print("SaveRecordingToWaveFile", FileName)
            Dim nBytes As Integer = CInt(RecordedTime().TotalSeconds * 8000) * 2
            Try
                Using oWriter As New IO.BinaryWriter(IO.File.Create(FileName))
                    oWriter.Write("RIFF".ToCharArray())
                    oWriter.Write(36 + nBytes)
                    oWriter.Write("WAVEfmt ".ToCharArray())
                    oWriter.Write(16)
                    oWriter.Write(1S)
                    oWriter.Write(1S)
                    oWriter.Write(8000)
                    oWriter.Write(16000)
                    oWriter.Write(2S)
                    oWriter.Write(16S)
                    oWriter.Write("data".ToCharArray())
                    oWriter.Write(nBytes)
                    oWriter.Write(New Byte(nBytes - 1) {})
                End Using
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is ArgumentException
                Return Fail(ERROR_FILE)
            End Try
            Return True
        End Function

        Public Function SetPlayWaveFile(ByVal FileName As String) As Boolean
            Print("SetPlayWaveFile", FileName)
            If Not IO.File.Exists(FileName) Then Return Fail(ERROR_FILE)
            m_sPlayFile = FileName
            m_nPlayPosition = 0
            Return True
        End Function

        Public Function PlayWaveStart() As Boolean
            Return MovePlay("PlayWaveStart", m_nPlayPosition)
        End Function

        Public Function PlayWavePause() As Boolean
            Return MovePlay("PlayWavePause", m_nPlayPosition)
        End Function

        Public Function PlayWaveStop() As Boolean
            Return MovePlay("PlayWaveStop", 0)
        End Function

        Public Function PlayWaveForward() As Boolean
            Return MovePlay("PlayWaveForward", m_nPlayPosition + 5000)
        End Function

        Public Function PlayWaveRewind() As Boolean
            Return MovePlay("PlayWaveRewind", Math.Max(0, m_nPlayPosition - 5000))
        End Function

        ' Lets the user hear the wave file that plays into the call.
        Public Function PlayWaveListen(ByVal Enable As Boolean) As Boolean
            Return Store("PlayWaveListen", Enable)
        End Function

        Private Function MovePlay(ByVal sName As String, ByVal nPosition As Integer) As Boolean
            Print(sName)
            If m_sPlayFile Is Nothing Then Return Fail(ERROR_FILE)
            m_nPlayPosition = nPosition
            Console.WriteLine("VaxSIPUserAgentOCX: {0} at {1} ms", m_sPlayFile, nPosition)
            Return True
        End Function

        Public Function ChatSetMyStatus(ByVal Status As String) As Boolean
            Return Store("ChatSetMyStatus", Status)
        End Function

        Public Function ChatAddContact(ByVal UserName As String) As Boolean
            Print("ChatAddContact", UserName)
            Return (UserName <> "" AndAlso m_oChatContacts.Add(UserName)) OrElse Fail(ERROR_CONTACT)
        End Function

        Public Function ChatRemoveContact(ByVal UserName As String) As Boolean
            Print("ChatRemoveContact", UserName)
            Return m_oChatContacts.Remove(UserName) OrElse Fail(ERROR_CONTACT)
        End Function

        Public Function ChatSendMessage(ByVal UserName As String, ByVal Message As String) As Boolean
            Print("ChatSendMessage", UserName, Message)
            Return IsInitialized OrElse Fail(ERROR_NOT_INITIALIZED)
        End Function

        Friend Sub ReceiveChat(ByVal sUserName As String, ByVal sMessage As String)
            RaiseEvent OnChatRecvMsg(Me, New _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEvent(sUserName, sMessage))
        End Sub

        Friend Sub ReceiveTyping(ByVal sUserName As String)
            RaiseEvent OnChatRecvTyping(Me, New _DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEvent(sUserName))
        End Sub

        ' Only the status of a contact reaches this phone.
        Friend Sub ReceiveStatus(ByVal sUserName As String, ByVal sStatus As String)
            If m_oChatContacts.Contains(sUserName) Then
                RaiseEvent OnChatContactStatus(Me, New _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent(sUserName, sStatus))
            Else
                Console.WriteLine("VaxSIPUserAgentOCX: {0} is not a chat contact", sUserName)
            End If
        End Sub

        Private Function Store(ByVal sName As String, ByVal oValue As Object) As Boolean
            Print(sName, oValue)
            m_oSettings(sName) = oValue
            Return True
        End Function

        Private Function StoreForLine(ByVal sName As String, ByVal nLine As Integer, ByVal bValue As Boolean) As Boolean
            Print(sName, nLine, bValue)
            If GetLine(nLine) = LineState.Closed Then Return Fail(ERROR_LINE_BUSY)
            m_oSettings(sName & " " & nLine) = bValue
            Return True
        End Function

        Private Function IsOn(ByVal sName As String) As Boolean
            Dim oValue As Object = Nothing
            Return m_oSettings.TryGetValue(sName, oValue) AndAlso CBool(oValue)
        End Function

        ' A call from the far side: refused while Do Not Disturb is on, forwarded while forwarding
        ' is on, else it rings here under a new call id.
        Friend Sub ReceiveCall(ByVal sFrom As String)
            Dim oForwardTo As Object = Nothing
            If IsOn("SetDoNotDisturb") Then
                Console.WriteLine("VaxSIPUserAgentOCX: call from {0} refused, do not disturb", sFrom)
            ElseIf m_oSettings.TryGetValue("SetForwardCall", oForwardTo) AndAlso oForwardTo IsNot Nothing Then
                Console.WriteLine("VaxSIPUserAgentOCX: call from {0} forwarded to {1}", sFrom, oForwardTo)
            Else
                m_nLastCallId += 1
                Dim sCallId As String = CStr(m_nLastCallId)
                m_oIncomingCalls(sCallId) = sFrom
                Console.WriteLine("VaxSIPUserAgentOCX: call {0} from {1} is ringing", sCallId, sFrom)
                RaiseEvent OnIncomingCall(Me, New _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent(sCallId, sFrom))
            End If
        End Sub

        Friend Sub ReceiveCancel(ByVal sCallId As String)
            If m_oIncomingCalls.Remove(sCallId) Then RaiseEvent OnCancelCall(Me, New _DVaxSIPUserAgentOCXEvents_OnCancelCallEvent(sCallId))
        End Sub

        Friend Sub ReceiveHangUp(ByVal nLine As Integer)
            If GetLine(nLine) < LineState.Dialling Then Exit Sub
            m_arrayLine(nLine) = LineState.Idle
            RaiseEvent OnDisconnectCall(Me, New _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent(nLine))
        End Sub

        Private Function GetLine(ByVal nLine As Integer) As LineState
            If nLine < 0 OrElse nLine >= m_arrayLine.Length Then Return LineState.Closed
            Return m_arrayLine(nLine)
        End Function

        ' Looks up the host of a SIP URI or proxy off the UI thread, then hands the answer to
        ' oAnswer on the UI thread.
        Private Sub Resolve(ByVal sURI As String, ByVal oAnswer As Action(Of Boolean))
            Dim sHost As String = sURI.Substring(sURI.IndexOf("@"c) + 1).Split(":"c, ";"c)(0)
            Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                       Dim bFound As Boolean
                                                       Try
                                                           bFound = Dns.GetHostAddresses(sHost).Length > 0
                                                       Catch ex As Exception
                                                           Console.WriteLine("VaxSIPUserAgentOCX: {0}: {1}", sHost, ex.Message)
                                                       End Try
                                                       Post(Sub() oAnswer(bFound))
                                                   End Sub)
        End Sub

        Private Sub Post(ByVal oAction As Action)
            BeginInvoke(oAction)
        End Sub

        Private Function Fail(ByVal nError As Integer) As Boolean
            Console.WriteLine("VaxSIPUserAgentOCX: error {0}", nError)
            m_nError = nError
            Return False
        End Function

        Private Sub Print(ByVal sName As String, ByVal ParamArray arrayArg() As Object)
            Console.WriteLine("VaxSIPUserAgentOCX.{0}({1})", sName, String.Join(", ", arrayArg))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso m_oSocket IsNot Nothing Then m_oSocket.Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEvent
        Public lineNo As Integer

        Public Sub New(ByVal lineNo As Integer)
            Me.lineNo = lineNo
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnFailToConnectEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnFailToConnectEvent
        Public lineNo As Integer

        Public Sub New(ByVal lineNo As Integer)
            Me.lineNo = lineNo
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEvent
        Public lineNo As Integer

        Public Sub New(ByVal lineNo As Integer)
            Me.lineNo = lineNo
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnIncomingCallEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnIncomingCallEvent
        Public callId As String
        Public displayName As String

        Public Sub New(ByVal callId As String, ByVal displayName As String)
            Me.callId = callId
            Me.displayName = displayName
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent
        Public lineNo As Integer

        Public Sub New(ByVal lineNo As Integer)
            Me.lineNo = lineNo
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnFailToTransferEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnFailToTransferEvent
        Public lineNo As Integer

        Public Sub New(ByVal lineNo As Integer)
            Me.lineNo = lineNo
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnChatRecvMsgEvent
        Public userName As String
        Public message As String

        Public Sub New(ByVal userName As String, ByVal message As String)
            Me.userName = userName
            Me.message = message
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnChatRecvTypingEvent
        Public userName As String

        Public Sub New(ByVal userName As String)
            Me.userName = userName
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnChatContactStatusEvent
        Public userName As String
        Public status As String

        Public Sub New(ByVal userName As String, ByVal status As String)
            Me.userName = userName
            Me.status = status
        End Sub
    End Class

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnCancelCallEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnCancelCallEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnCancelCallEvent
        Public callId As String

        Public Sub New(ByVal callId As String)
            Me.callId = callId
        End Sub
    End Class

End Namespace
