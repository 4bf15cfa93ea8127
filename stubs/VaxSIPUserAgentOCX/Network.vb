' Stand-in for the far side of the network of the VaxSIPUserAgentOCX stand-in: the other phones and
' the SIP proxy. Each line of standard input is one event, handed to the control on its UI thread;
' the tests hand their lines to Receive, the same routine:
'   call FROM        a call from FROM rings here (the control prints its call id)
'   cancel CALLID    the caller hangs up a call that is still ringing
'   hangup LINENO    the other party hangs up the call on line LINENO (0 is Line-1)
'   chat FROM TEXT   FROM sends the chat message TEXT
'   typing FROM      FROM is typing a chat message
'   status FROM TEXT a chat contact's status is now TEXT
Imports AxVAXSIPUSERAGENTOCXLib

Namespace VAXSIPUSERAGENTOCXLib

    Public Module Network

        Private s_oControl As AxVaxSIPUserAgentOCX
        Private s_oReader As Threading.Thread

        ' From the first Initialize on, standard input is read; each line goes to the control
        ' that was initialized last.
        Friend Sub Listen(ByVal oControl As AxVaxSIPUserAgentOCX)
            s_oControl = oControl
            If s_oReader IsNot Nothing Then Exit Sub
            s_oReader = New Threading.Thread(Sub()
                                                 Dim sLine As String = Console.ReadLine()
                                                 Do While sLine IsNot Nothing
                                                     Dim sEvent As String = sLine
                                                     s_oControl.BeginInvoke(New Action(Sub() Receive(s_oControl, sEvent)))
                                                     sLine = Console.ReadLine()
                                                 Loop
                                             End Sub)
            s_oReader.IsBackground = True
            s_oReader.Start()
        End Sub

        Public Sub Receive(ByVal oControl As AxVaxSIPUserAgentOCX, ByVal sLine As String)
            Dim arrayWord() As String = sLine.Trim().Split(New Char() {" "c}, 3, StringSplitOptions.RemoveEmptyEntries)
            If arrayWord.Length = 0 Then Exit Sub
            If Not oControl.IsInitialized Then
                Console.WriteLine("far side: offline, not delivered: {0}", sLine)
                Exit Sub
            End If
            Try
                Select Case arrayWord(0)
                    Case "call"
                        oControl.ReceiveCall(arrayWord(1))
                    Case "cancel"
                        oControl.ReceiveCancel(arrayWord(1))
                    Case "hangup"
                        oControl.ReceiveHangUp(CInt(arrayWord(1)))
                    Case "chat"
                        oControl.ReceiveChat(arrayWord(1), arrayWord(2))
                    Case "typing"
                        oControl.ReceiveTyping(arrayWord(1))
                    Case "status"
                        oControl.ReceiveStatus(arrayWord(1), arrayWord(2))
                    Case Else
                        Console.WriteLine("far side: unknown event: {0}", sLine)
                End Select
            Catch ex As Exception When TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is InvalidCastException
                Console.WriteLine("far side: incomplete event: {0}", sLine)
            End Try
        End Sub

    End Module

End Namespace
