' Stand-in for the VaxSIPUserAgentOCX ActiveX control, the SIP stack and sound device of Test Phone,
' in the shape AxImp gives its Windows Forms wrapper. There is no COM here: this class keeps the
' state that MainForm's calls imply and prints each call to standard output. It holds only the
' members that MainForm calls.
Namespace AxVAXSIPUSERAGENTOCXLib

    Public Class AxVaxSIPUserAgentOCX
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The stand-in's sound devices, the same for input and output.
        Private Shared ReadOnly s_arrayDevice() As String = {"USB Headset", "Built-in Audio"}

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

        Private Sub Print(ByVal sName As String, ByVal ParamArray arrayArg() As Object)
            Console.WriteLine("VaxSIPUserAgentOCX.{0}({1})", sName, String.Join(", ", arrayArg))
        End Sub

    End Class

End Namespace
