' Prints one text on up to three Brother label printers through a b-PAC document, and lists the
' installed printers in a grid. Each label's settings sit in parallel public arrays indexed by
' PrintList: active flag, printer name, template path, and template object names. Callers must
' fill these arrays before calling PrintRun. PrintRun takes the labels in enum order; each active
' label needs its printer online, checked through WMI, then gets its template opened, filled and
' printed once.
Imports bpac
Imports System.Management
Imports System.Drawing.Printing

Module BrotherPrint
    'Form_Enabled -------------------------------------------------------------------------------------------------
    Public PrintActive(PrintList.maxPrint - 1) As Boolean
    ''' <summary>
    ''' maxPrint is the label count, not a label, so arrays declared with maxPrint - 1 hold slots 0
    ''' to 2.
    ''' </summary>
    Public Enum PrintList
        BoxCode
        Warranty
        ProdLabel
        maxPrint
    End Enum
    Public PrintName(PrintList.maxPrint - 1) As String
    Public PrintAddress(PrintList.maxPrint - 1) As String
    Public PrintUseCode(PrintList.maxPrint - 1) As String
    Public PrintUseText(PrintList.maxPrint - 1) As String
    ''' <summary>
    ''' A single object name, used only by the ProdLabel template.
    ''' </summary>
    Public PrintUseDate As String
    Public PrintUseCkb(PrintList.maxPrint - 1) As CheckBox
    Public PrintUseTxb(PrintList.maxPrint - 1) As TextBox
    Public PrintUseZip(PrintList.maxPrint - 1) As TextBox
    ''' <summary>
    ''' Returns True only when a Win32_Printer's Name equals the argument exactly, case included,
    ''' and its WorkOffline is not true; a name with no match returns False.
    ''' </summary>
    Private Function PrintState_Check(printer As String) As Boolean
        Dim mgmtScope As New ManagementScope("\root\cimv2")
        mgmtScope.Connect()

        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_Printer")

        Dim printerInfo As String = String.Empty

        For Each current As ManagementObject In searcher.Get()
            printerInfo = current("Name").ToString()
            If (printerInfo.Equals(printer)) Then
                If (current("WorkOffline").ToString().ToLower().Equals("true")) Then
                    Return False
                Else
                    Return True
                End If
            End If
        Next

        Return False
    End Function
    Public Sub PrintRun(PrintText As String)
        Try
            Dim doc As New bpac.Document
            Dim PrintListNum As Integer

            ' Labels print in enum order, and each failure exits. Labels printed before a failure
            ' stay printed, and later ones are skipped.
            For PrintListNum = 0 To PrintList.maxPrint - 1
                If PrintActive(PrintListNum) = True Then
                    If PrintState_Check(PrintName(PrintListNum)) = True Then
                        doc.Open(PrintAddress(PrintListNum))
                        If doc.SetPrinter(PrintName(PrintListNum), True) = True Then
                            ' The warranty label fills only its text object.
                            Select Case PrintListNum
                                Case PrintList.BoxCode
                                    doc.GetObject(PrintUseCode(PrintListNum)).Text = PrintText
                                    doc.GetObject(PrintUseText(PrintListNum)).Text = PrintText
                                Case PrintList.Warranty
                                    doc.GetObject(PrintUseText(PrintListNum)).Text = PrintText
                                Case PrintList.ProdLabel
                                    doc.GetObject(PrintUseCode(PrintListNum)).Text = PrintText
                                    doc.GetObject(PrintUseText(PrintListNum)).Text = PrintText
                                    ' Writes the current four-digit year, a dot, then the
                                    ' two-digit month.
                                    doc.GetObject(PrintUseDate).Text = Format(Now, "yyyy") & "." & Format(Now, "MM")
                                Case Else
                                    MsgBox("잘못된 경로입니다. (라벨 인쇄)", vbCritical)
                                    Exit Sub
                            End Select
                            ' Start, one copy, end. Then Close frees the template so the same
                            ' document can open the next label's file.
                            doc.StartPrint("", PrintOptionConstants.bpoDefault)
                            doc.PrintOut(1, PrintOptionConstants.bpoDefault)
                            doc.EndPrint()
                            doc.Close()
                        Else
                            MsgBox("인쇄 중 경로 이탈 오류 발생", vbCritical)
                            Exit Sub
                        End If
                    Else
                        MsgBox(PrintName(PrintListNum) & "의 연결 문제 발생" & vbCrLf & "연결을 확인하여 주십시오.", vbCritical)
                        Exit Sub
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any exception also stops the remaining labels.
            MsgBox("인쇄 중 오류 발생 !" & vbCrLf & ex.Message, vbCritical)
        End Try
    End Sub
    Public Sub List_Refresh(ApplyDgv As DataGridView)
        ' Copies the installed printer names and sorts them as strings. Clearing the grid first
        ' keeps repeated refreshes from adding duplicate rows.
        Dim PrinterList As New ArrayList(PrinterSettings.InstalledPrinters)
        PrinterList.Sort()
        ApplyDgv.Rows.Clear()
        For PrintNum As Integer = 0 To PrinterList.Count - 1
            ApplyDgv.Rows.Add(PrinterList(PrintNum).ToString)
        Next
    End Sub
End Module
