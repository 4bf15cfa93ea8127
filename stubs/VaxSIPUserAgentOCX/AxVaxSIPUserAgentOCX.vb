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

    Public Class AxVaxSIPUserAgentOCX
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The codes that GetVaxObjectError returns.
        Public Const ERROR_NOT_INITIALIZED As Integer = 1
        Public Const ERROR_PORT_IN_USE As Integer = 2
        Public Const ERROR_HOST_NOT_FOUND As Integer = 3
        Public Const ERROR_LINE_BUSY As Integer = 4
        Public Const ERROR_NO_CALL As Integer = 5

        Private Enum LineState
            Closed
            Idle
            Dialling
            Connected
        End Enum

        ' The stand-in's sound devices, the same for input and output.
        Private Shared ReadOnly s_arrayDevice() As String = {"USB Headset", "Built-in Audio"}

        Private m_oSocket As UdpClient
        Private m_sSIPProxy As String
        Private m_nError As Integer
        Private m_arrayLine() As LineState = {}
        Private m_nLastCallId As Integer
        Private ReadOnly m_oIncomingCalls As New Dictionary(Of String, String)
        Private m_bDoNotDisturb As Boolean
        Private m_sForwardTo As String

        Public Event OnTryingToRegister As EventHandler
        Public Event OnSuccessToRegister As EventHandler
        Public Event OnFailToRegister As EventHandler
        Public Event OnSuccessToConnect As _DVaxSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler
        Public Event OnFailToConnect As _DVaxSIPUserAgentOCXEvents_OnFailToConnectEventHandler
        Public Event OnDisconnectCall As _DVaxSIPUserAgentOCXEvents_OnDisconnectCallEventHandler
        Public Event OnIncomingCall As _DVaxSIPUserAgentOCXEvents_OnIncomingCallEventHandler
        Public Event OnCancelCall As _DVaxSIPUserAgentOCXEvents_OnCancelCallEventHandler

        ' The designer hands in the saved state of the ActiveX control; the stand-in has none.
        Public Property OcxState As AxHost.State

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
            Print("SetDoNotDisturb", Enable)
            m_bDoNotDisturb = Enable
            Return True
        End Function

        ' Forwards each incoming call to ToURI while Enable is set.
        Public Function SetForwardCall(ByVal Enable As Boolean, ByVal ToURI As String) As Boolean
            Print("SetForwardCall", Enable, ToURI)
            m_sForwardTo = If(Enable, ToURI, Nothing)
            Return True
        End Function

        ' A call from the far side: refused while Do Not Disturb is on, forwarded while forwarding
        ' is on, else it rings here under a new call id.
        Friend Sub ReceiveCall(ByVal sFrom As String)
            If m_bDoNotDisturb Then
                Console.WriteLine("VaxSIPUserAgentOCX: call from {0} refused, do not disturb", sFrom)
            ElseIf m_sForwardTo IsNot Nothing Then
                Console.WriteLine("VaxSIPUserAgentOCX: call from {0} forwarded to {1}", sFrom, m_sForwardTo)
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

    Public Delegate Sub _DVaxSIPUserAgentOCXEvents_OnCancelCallEventHandler(ByVal sender As Object, ByVal e As _DVaxSIPUserAgentOCXEvents_OnCancelCallEvent)

    Public Class _DVaxSIPUserAgentOCXEvents_OnCancelCallEvent
        Public callId As String

        Public Sub New(ByVal callId As String)
            Me.callId = callId
        End Sub
    End Class

End Namespace
