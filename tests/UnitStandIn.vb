Imports System.Diagnostics
Imports System.IO
Imports System.Threading

''' <summary>
''' The unit's stand-in (stubs/Device) on the far end of a socat pty pair whose near end is named
''' like a serial port, so that the program lists and opens it.
''' </summary>
Public Class UnitStandIn
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB8"
    Private ReadOnly FarEnd As String = Path.Combine(Path.GetTempPath(), "maximum-unit-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Pair As Process
    Private ReadOnly Device As Process

    Public Sub New(ParamArray args As String())
        If File.Exists(Port) Then File.Delete(Port)
        Pair = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " pty,raw,echo=0,link=" & FarEnd) With {.UseShellExecute = False})
        Dim limit As DateTime = DateTime.Now.AddSeconds(10)
        While Not (File.Exists(Port) And File.Exists(FarEnd)) And DateTime.Now < limit
            Thread.Sleep(20)
        End While
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceStandIn.exe")
        Device = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & FarEnd & " " & String.Join(" ", args)) With {.UseShellExecute = False})
        Thread.Sleep(500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each running As Process In {Device, Pair}
            If Not running.HasExited Then running.Kill()
            running.WaitForExit()
        Next
        If File.Exists(Port) Then File.Delete(Port)
    End Sub
End Class
