' Stand-in for the unit on the serial port (a device that can't be had here). It runs on the far
' end of a pty pair made by socat and answers the frames MainForm sends, holding the unit's state.
' Usage: mono DeviceStandIn.exe PTY [--td SERIAL] [--freq F] [--power P] [--shots N] [--fw VER] [--silent]
' --silent answers nothing, as a unit that is off.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text

Module Unit
    Private ReadOnly State As New Dictionary(Of String, String) From {
        {"td", "TD00000001"}, {"freq", "40000"}, {"power", "120"}, {"shots", "100"}, {"fw", "1.0.0"}}
    Private Silent As Boolean
    Private Settings As String = "0,0,0,0,0"

    Function Main(args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: DeviceStandIn PTY [--td SERIAL] [--freq F] [--power P] [--shots N] [--fw VER] [--silent]")
            Return 2
        End If
        For i As Integer = 1 To args.Length - 1
            If args(i) = "--silent" Then
                Silent = True
            ElseIf args(i).StartsWith("--") AndAlso i + 1 < args.Length Then
                State(args(i).Substring(2)) = args(i + 1)
                i += 1
            End If
        Next
        ' One stream each way: a FileStream that reads and writes shares one buffer.
        Using port As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite), reply As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
            Dim line As New StringBuilder
            Do
                Dim b As Integer = port.ReadByte()
                If b = -1 Then Return 0
                If b = 10 Or b = 13 Then
                    If line.Length > 0 Then
                        Dim frame As String = Answer(line.ToString())
                        line.Clear()
                        If frame IsNot Nothing And Not Silent Then
                            Dim bytes As Byte() = Encoding.ASCII.GetBytes(frame & vbLf)
                            reply.Write(bytes, 0, bytes.Length)
                            reply.Flush()
                        End If
                    End If
                Else
                    line.Append(ChrW(b))
                End If
            Loop
        End Using
    End Function

    ''' <summary>
    ''' "[command]" asks for a value, "[command value]" sets it; both are answered with the value.
    ''' </summary>
    Function Answer(frame As String) As String
        If Not (frame.StartsWith("[") And frame.EndsWith("]")) Then Return Nothing
        Dim body As String = frame.Substring(1, frame.Length - 2)
        Dim space As Integer = body.IndexOf(" "c)
        Dim command As String = If(space = -1, body, body.Substring(0, space))
        Dim value As String = If(space = -1, Nothing, body.Substring(space + 1))
        Select Case command
            Case "shotconf"
                If value IsNot Nothing Then State("shots") = value
                Return "[shotconf " & State("shots") & "]"
            Case "settdsn"
                Return "[settdsn " & State("td") & "]"
            Case "settdcnf"
                If value IsNot Nothing Then
                    Dim parts As String() = value.Split(","c)
                    State("freq") = parts(0)
                    State("power") = If(parts.Length > 1, parts(1), "")
                End If
                Return "[settdcnf " & State("freq") & "," & State("power") & "]"
            Case "dsfwver"
                Return "[dsfwver " & State("fw") & "]"
            Case "wrsconf1"
                If value IsNot Nothing Then
                    Dim parts As String() = value.Split(","c)
                    parts(0) = parts(0).ToLowerInvariant()
                    Settings = String.Join(",", parts)
                End If
                Return "[wrsconf1 " & Settings & "]"
            Case Else
                Return Nothing
        End Select
    End Function
End Module
