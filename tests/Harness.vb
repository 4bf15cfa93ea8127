' Opens MainForm as the program does and pumps its messages until what a test waits for is there.
Imports Project

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Harness

    Function OpenForm() As MainForm
        Dim oForm As New MainForm()
        oForm.Show()
        Application.DoEvents()
        Return oForm
    End Function

    Sub WaitFor(ByVal oCondition As Func(Of Boolean), Optional ByVal nMilliseconds As Integer = 5000)
        Dim dtEnd As Date = Date.Now.AddMilliseconds(nMilliseconds)
        Do Until oCondition() OrElse Date.Now > dtEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
    End Sub

    ' Opens MainForm and takes it online to the SIP proxy on this machine.
    Function OpenOnline() As MainForm
        Dim oForm As MainForm = OpenForm()
        oForm.TextBox1.Text = "1234"
        oForm.EditAccountSIPProxy.Text = "localhost"
        oForm.EditAccountDomain.Text = "localhost"
        oForm.BtnOnline.PerformClick()
        WaitFor(Function() oForm.BtnOnline.Text = "Online")
        Return oForm
    End Function

    ' Dials a number on the next free line and waits until the call is connected.
    Sub Dial(ByVal oForm As MainForm, ByVal sPhoneNo As String)
        Dim nLog As Integer = oForm.ListStatusLog.Items.Count
        oForm.EditPhoneNo.Text = sPhoneNo
        oForm.BtnDial.PerformClick()
        WaitFor(Function() oForm.ListStatusLog.Items.Cast(Of String)().Skip(nLog).Any(Function(s) s.EndsWith("connected")))
    End Sub

    ' The sound that the winmm stand-in loops now, empty when none.
    Declare Function PlayingSound Lib "winmm.dll" () As IntPtr

    Function Playing() As String
        Return Runtime.InteropServices.Marshal.PtrToStringAnsi(PlayingSound())
    End Function

    ' What the control stand-in prints while oAction runs.
    Function Traced(ByVal oAction As Action) As String
        Dim oOut As TextWriter = Console.Out
        Using oWriter As New StringWriter()
            Console.SetOut(oWriter)
            Try
                oAction()
            Finally
                Console.SetOut(oOut)
            End Try
            Return oWriter.ToString()
        End Using
    End Function

    Function LogText(ByVal oForm As MainForm) As String
        Return String.Join(vbLf, oForm.ListStatusLog.Items.Cast(Of Object)())
    End Function

End Module
