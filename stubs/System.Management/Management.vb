' Stand-in for Windows' WMI (System.Management), which Mono does not implement. Only the members
' BrotherPrint.PrintState_Check calls. It answers Win32_Printer from the printers this machine has
' (PrinterSettings.InstalledPrinters, CUPS's queues under Mono); a queue that CUPS has disabled
' reports WorkOffline true.
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Namespace System.Management

    Public Class ManagementScope
        Public ReadOnly Property Path As String

        Public Sub New(scopePath As String)
            Path = scopePath
        End Sub

        Public Sub Connect()
            ' Unlike WMI's Connect, which opens the namespace, this checks only the text of the
            ' path. Any path that does not end in root\cimv2 is refused.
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
            ' Unlike WMI, this answers only Win32_Printer and ignores any WHERE clause, so every
            ' installed printer is returned. Each printer carries just Name and WorkOffline, and
            ' the results come in a List rather than a ManagementObjectCollection.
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

        ' A disabled (cupsdisable) queue has the IPP printer-state 5, stopped. Asked of libcups, as
        ' Mono's PrinterSettings does, without starting a process.
        Private Shared Function DisabledQueues() As HashSet(Of String)
            Dim names As New HashSet(Of String)
            Dim dests As IntPtr
            Dim count As Integer = cupsGetDests(dests)
            For i As Integer = 0 To count - 1
                ' cups_dest_t: name, instance, is_default, num_options, options.
                Dim dest As IntPtr = IntPtr.Add(dests, i * (2 * IntPtr.Size + 8 + IntPtr.Size))
                Dim numOptions As Integer = Marshal.ReadInt32(dest, 2 * IntPtr.Size + 4)
                Dim options As IntPtr = Marshal.ReadIntPtr(dest, 2 * IntPtr.Size + 8)
                If Marshal.PtrToStringAnsi(cupsGetOption("printer-state", numOptions, options)) = "5" Then
                    names.Add(Marshal.PtrToStringAnsi(Marshal.ReadIntPtr(dest)))
                End If
            Next
            cupsFreeDests(count, dests)
            Return names
        End Function

        <DllImport("libcups.so.2")>
        Private Shared Function cupsGetDests(ByRef dests As IntPtr) As Integer
        End Function

        <DllImport("libcups.so.2")>
        Private Shared Sub cupsFreeDests(count As Integer, dests As IntPtr)
        End Sub

        <DllImport("libcups.so.2")>
        Private Shared Function cupsGetOption(name As String, count As Integer, options As IntPtr) As IntPtr
        End Function
    End Class

End Namespace
