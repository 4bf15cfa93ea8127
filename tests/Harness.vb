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

    Function LogText(ByVal oForm As MainForm) As String
        Return String.Join(vbLf, oForm.ListStatusLog.Items.Cast(Of Object)())
    End Function

End Module
