' Stand-in for Windows' WMI (System.Management), which Mono does not implement. Only the members
' BrotherPrint.PrintState_Check calls. It answers Win32_Printer from the printers this machine has
' (PrinterSettings.InstalledPrinters, CUPS's queues under Mono); a queue that CUPS has disabled
' (lpstat -p) reports WorkOffline true.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Drawing.Printing

Namespace System.Management

    Public Class ManagementScope
        Public ReadOnly Property Path As String

        Public Sub New(scopePath As String)
            Path = scopePath
        End Sub

        Public Sub Connect()
            If Not Path.ToLowerInvariant().EndsWith("root\cimv2") Then
                Throw New InvalidOperationException("Invalid namespace: " & Path)
            End If
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly Properties As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(values As Dictionary(Of String, Object))
            For Each pair In values
                Properties(pair.Key) = pair.Value
            Next
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If Not Properties.ContainsKey(propertyName) Then
                    Throw New ArgumentException("Not found: " & propertyName)
                End If
                Return Properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly Query As String

        Public Sub New(queryString As String)
            Query = queryString
        End Sub

        Public Function [Get]() As List(Of ManagementObject)
            If Not Query.ToLowerInvariant().Contains("from win32_printer") Then
                Throw New NotSupportedException("Only Win32_Printer is answered: " & Query)
            End If
            Dim disabled As HashSet(Of String) = DisabledQueues()
            Dim result As New List(Of ManagementObject)
            For Each name As String In PrinterSettings.InstalledPrinters
                result.Add(New ManagementObject(New Dictionary(Of String, Object) From {
                    {"Name", name}, {"WorkOffline", disabled.Contains(name)}}))
            Next
            Return result
        End Function

        ' lpstat -p prints "printer NAME disabled since ..." for each queue CUPS has disabled.
        Private Shared Function DisabledQueues() As HashSet(Of String)
            Dim names As New HashSet(Of String)
            Try
                Dim info As New ProcessStartInfo("lpstat", "-p") With {
                    .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                info.EnvironmentVariables("LANG") = "C"
                Using lpstat As Process = Process.Start(info)
                    Dim output As String = lpstat.StandardOutput.ReadToEnd()
                    lpstat.WaitForExit()
                    For Each line As String In output.Split(ControlChars.Lf)
                        Dim words As String() = line.Split(" "c)
                        If words.Length > 2 AndAlso words(0) = "printer" AndAlso words(2) = "disabled" Then names.Add(words(1))
                    Next
                End Using
            Catch ex As ComponentModel.Win32Exception
                ' Without lpstat no queue is known to be disabled.
            End Try
            Return names
        End Function
    End Class

End Namespace
