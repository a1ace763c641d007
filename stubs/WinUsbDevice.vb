' Stand-in for the WinUSB driver and the USBxRS-I/F board, neither of which can be had here:
' DeviceManagement finds the one board, WinUsbDevice opens it and carries the commands and
' replies, and the board keeps its ports and settings across close and re-open. Input port n
' reads back output port n, and the A/D count of channel c is the D/A value last set at address
' c. Every command and reply is printed on standard output.
Public Class DeviceManagement
    Public Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName As String) As Boolean
        devicePathName = "USBxRS-I/F " & myGuid.ToString("B")
        Return True
    End Function
End Class

Public Class WinUsbDevice
    Public Structure DeviceInfo
        Public bulkInPipe As Byte
    End Structure

    Public myDevInfo As DeviceInfo

    Private Const Commands As String = "ET EC EO EI EN EF GB GA AF AL AB AS AI BL BC BR"
    Private DeviceOpen As Boolean
    Private ReadOnly Outputs(255) As Byte
    Private ReadOnly Settings As New Dictionary(Of String, String)
    Private ReadOnly Pending As New Queue(Of String)

    Public Function GetDeviceHandle(ByVal devicePathName As String) As Boolean
        DeviceOpen = True
        Return True
    End Function

    Public Sub InitializeDevice()
    End Sub

    Public Sub CloseDeviceHandle()
        DeviceOpen = False
    End Sub

    Public Function IsWindowsXpOrLater() As Boolean
        Return True
    End Function

    Public Function SendViaBulkTransfer(ByRef buffer() As Byte, ByRef bytesToWrite As UInt32) As Boolean
        If Not DeviceOpen Then Return False
        Dim command As String = System.Text.Encoding.ASCII.GetString(buffer, 0, CInt(bytesToWrite)).TrimEnd(ControlChars.Cr)
        Console.WriteLine("> " & command)
        For Each line In Answer(command)
            Console.WriteLine("< " & line)
            Pending.Enqueue(line & ControlChars.Cr)
        Next
        Return True
    End Function

    Public Sub ReadViaBulkTransfer(ByVal pipeID As Byte, ByVal bufferLength As UInt32, ByRef buffer() As Byte, ByRef bytesRead As UInt32, ByRef success As Boolean)
        success = DeviceOpen And Pending.Count > 0
        bytesRead = 0
        If Not success Then Return
        Dim reply() As Byte = System.Text.Encoding.ASCII.GetBytes(Pending.Dequeue())
        bytesRead = CUInt(Math.Min(reply.Length, buffer.Length))
        Array.Copy(reply, buffer, CInt(bytesRead))
    End Sub

    ' The board's reply lines: the command's two letters, a colon and the data in hex.
    Private Function Answer(ByVal command As String) As String()
        If command = "?" Then
            Return (Commands & " ?").Split(" "c).Concat({""}).ToArray()
        End If
        Dim name As String = UCase(Left(command, 2))
        Dim data As String = Mid(command, 3)
        If Len(command) < 2 OrElse Not Commands.Split(" "c).Contains(name) Then
            Return {command & " : unknown command"}
        End If
        Dim port As Integer = CInt(Val("&H" & Left(data, 2)))
        Try
            Return Apply(name, data, port)
        Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is IndexOutOfRangeException
            Return {command & " : bad port or bit"}
        End Try
    End Function

    Private Function Apply(ByVal name As String, ByVal data As String, ByVal port As Integer) As String()
        Select Case name
            Case "ET", "EC"
                Array.Clear(Outputs, 0, Outputs.Length)
            Case "EO"
                If Len(data) = 2 Then Return {name & ":" & Outputs(port).ToString("X2")}
                Outputs(port) = CByte(Val("&H" & Mid(data, 3, 2)))
            Case "EI"
                Return {name & ":" & Outputs(port).ToString("X2")}
            Case "EN"
                Outputs(port) = Outputs(port) Or CByte(1 << CInt(Val("&H" & Mid(data, 3, 1))))
            Case "EF"
                Outputs(port) = Outputs(port) And Not CByte(1 << CInt(Val("&H" & Mid(data, 3, 1))))
            Case "GB"
                Dim outs As String = ""
                For p = port To port + 7
                    outs &= Outputs(p).ToString("X2")
                Next
                ' The inputs of the block read back its outputs.
                Return {name & ":" & Left(data, 2) & outs & outs}
            Case "GA"
                Dim count As String = Nothing
                Settings.TryGetValue("AB" & (Outputs(&H20) And 7), count)
                Return {name & ":" & CInt(Val("&H" & count)).ToString("X4")}
            Case "AF", "AB"
                Settings(name & Left(data, 1)) = Mid(data, 2)
            Case Else
                Settings(name) = data
        End Select
        Return {name & ":"}
    End Function
End Class
