' Stand-in for the device's driver library ADwin.Driver, and for the device itself: no device is
' here, so a plain text file named by the environment variable ADWIN_DEVICE stands for it, one
' parameter a line (Par_10=1). It runs no ADbasic code.
Public Enum ProcessorType
    T9 = 9
End Enum

Public Enum FirstArrayIndex
    One = 1
End Enum

Public Class ADwinSystemException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class

Public Class ADwinSystem
    Public Property DeviceNumber As Integer
    Public ReadOnly Property Pars As New Parameters()

    Public ReadOnly Property Processes(ByVal number As Integer) As Process
        Get
            Return New Process()
        End Get
    End Property

    Public Sub Boot(ByVal processor As ProcessorType)
        DeviceFile()
    End Sub

    ' The device's file; where there is none, no device answers.
    Friend Shared Function DeviceFile() As String
        Dim path As String = Environment.GetEnvironmentVariable("ADWIN_DEVICE")
        If String.IsNullOrEmpty(path) OrElse Not IO.File.Exists(path) Then
            Throw New ADwinSystemException("No ADwin device: ADWIN_DEVICE names no device file.")
        End If
        Return path
    End Function
End Class

Public Class Process
    Public Sub Load(ByVal path As String)
        ADwinSystem.DeviceFile()
    End Sub

    Public Sub Start()
        ADwinSystem.DeviceFile()
    End Sub

    Public Sub [Stop]()
        ADwinSystem.DeviceFile()
    End Sub
End Class

Public Class Parameters
    ' Par_1 to Par_80, read anew from the device's file; a parameter it does not list reads 0.
    Public Function GetAsArray(ByVal first As FirstArrayIndex) As Integer()
        Dim pars(79 + first) As Integer
        For Each line As String In IO.File.ReadAllLines(ADwinSystem.DeviceFile())
            Dim parts() As String = line.Split("="c)
            If parts.Length = 2 Then pars(CInt(parts(0).Trim().Substring(4)) - 1 + first) = CInt(parts(1))
        Next
        Return pars
    End Function
End Class
