' Stand-in for Brother's b-PAC label-printer SDK (a Windows COM library that can't be had here).
' Only the members BrotherPrint calls. It plays the printer plainly: each printed label appends
' one line (printer, template, each object with its text, copies) to a text file, named by the
' environment variable BPAC_PRINT_LOG or bpac-print.log beside the program.
Imports System.Collections.Generic
Imports System.IO

Namespace bpac

    Public Enum PrintOptionConstants
        bpoDefault = 0
    End Enum

    Public Class TextObject
        Public Property Text As String = String.Empty
    End Class

    Public Class Document
        Private Template As String
        Private Printer As String
        Private ReadOnly Objects As New Dictionary(Of String, TextObject)
        Private Copies As Integer

        ' Fails, as b-PAC does, when the template file does not exist.
        Public Function Open(path As String) As Boolean
            Objects.Clear()
            Template = Nothing
            If String.IsNullOrEmpty(path) OrElse Not File.Exists(path) Then Return False
            Template = path
            Return True
        End Function

        Public Function SetPrinter(name As String, fitPage As Boolean) As Boolean
            If Template Is Nothing OrElse String.IsNullOrEmpty(name) Then Return False
            Printer = name
            Return True
        End Function

        Public Function GetObject(name As String) As TextObject
            If Not Objects.ContainsKey(name) Then Objects(name) = New TextObject
            Return Objects(name)
        End Function

        Public Function StartPrint(docName As String, options As PrintOptionConstants) As Boolean
            Copies = 0
            Return Template IsNot Nothing
        End Function

        Public Function PrintOut(copyCount As Integer, options As PrintOptionConstants) As Boolean
            If Template Is Nothing Then Return False
            Copies += copyCount
            Return True
        End Function

        Public Function EndPrint() As Boolean
            If Template Is Nothing OrElse Copies = 0 Then Return False
            Dim line As New List(Of String) From {"printer=" & Printer, "template=" & Template}
            For Each pair In Objects
                line.Add(pair.Key & "=" & pair.Value.Text)
            Next
            line.Add("copies=" & Copies)
            Dim logPath As String = Environment.GetEnvironmentVariable("BPAC_PRINT_LOG")
            If String.IsNullOrEmpty(logPath) Then logPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bpac-print.log")
            SyncLock GetType(Document)
                File.AppendAllText(logPath, String.Join(vbTab, line) & Environment.NewLine)
            End SyncLock
            Return True
        End Function

        Public Sub Close()
            Template = Nothing
            Objects.Clear()
        End Sub
    End Class

End Namespace
