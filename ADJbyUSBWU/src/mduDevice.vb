' Wraps a WinUSB connection to a single device located by interface GUID, and builds a text
' command protocol on top of it. Each command is an ASCII string ended with a carriage return and
' sent by bulk transfer. The reply is read into the shared string gRcv and parsed by fixed
' character positions as hex fields. OpenFlag records whether a handle is open; writes and
' UsbSndGetRep check it, and a failed write closes the handle. UsbSndGetRep sends, polls for a
' reply through UsbGetRep, and after a first timeout reopens the device once before ending the
' program through TimeOutMessage. OutTbl mirrors the last output values per port so bit changes
' and the AD range can be computed locally.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Module mduDevice
    '**************************************************************************************************
    '* PROGRAM NAME: mduDevice
    '*
    '**************************************************************************************************
    '
    ' DESCRIPTION:
    ' This module provides methods to set up a connection with a USB device.
    '
    '**************************************************************************************************
    '                               IMPLEMENTATION OF GENERAL DESIGN
    '**************************************************************************************************
    '
    '               Implementation notes regarding this module:
    '
    ' Purpose: 
    ' This module provides methods to set up a connection with a USB device.
    '

    Public Declare Function GetLastError Lib "kernel32" () As Integer
    Public Declare Function timeGetTime Lib "winmm.dll" () As Integer
    Public Declare Function GetKeyboardType Lib "user32" (ByVal nTypeFlag As Integer) As Integer
    Public Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer
    '
    '
    Public Const WINUSB_DEMO_GUID_STRING As String = "{3838B59C-294E-45a1-84BC-88E184E81620}"
    '
    Public Const INVALID_HANDLE_VALUE As Short = -1
    ''' <summary>
    ''' Win32 error code compared with GetLastError in CheckInvalidHandle to decide whether the
    ''' handle must be closed.
    ''' </summary>
    Public Const ERROR_INVALID_HANDLE As Short = 6
    '
    '
    Public deviceNotificationHandle As System.IntPtr
    ''' <summary>
    ''' Cleared at the start of UsbSndGetRep and set True after the first reply wait, whether or not
    ''' a reply arrived.
    ''' </summary>
    Public IomFlg As Boolean
    Public UerrN As Integer
    ''' <summary>
    ''' Counts reopen retries made by UsbSndGetRep; nothing in this module resets it.
    ''' </summary>
    Public UerrR As Integer
    Public ExtIoF As Short
    Public VerStr As String
    '
    Public gRcv As String
    '
    Public flg As Short
    ''' <summary>
    ''' Status shared by USB_Open and UsbGetRep: 0 means success, 1 means failure or timeout.
    ''' </summary>
    Public erf As Short
    '
    Public myDeviceManagement As New DeviceManagement
    Public myWinUsbDevice As New WinUsbDevice
    Public OpenFlag As Boolean = False
    ''' <summary>
    ''' Elements 0 to 40; PortInit and AllOutClear zero 0 to 39, and GetOutTblNo maps a port number
    ''' to its element.
    ''' </summary>
    Public OutTbl(40) As Short

    ''' <summary>
    ''' Start tick for the busy wait in WaitH.
    ''' </summary>
    Private TimB As Integer
    '
    Public Function FindMyDevice() As Boolean

        Dim deviceFound As Boolean ' True if myDeviceManagement.FindDeviceFromGuid finds a device
        Dim deviceHandleObtained As Boolean ' True if GetDeviceHandle obtains a device handle

        ' Set myDevicePathName to "" so that the first call to GetDeviceHandle 
        ' searches for a device path name.

        Dim mydevicepathname As String = ""
        '
        '
        Try

            ' When a handle is already open the search is skipped and True is returned, so
            ' repeated calls are harmless.
            If (OpenFlag = False) Then
                ' The Following code assumes only one device per interface GUID.

                ' 1. Get a handle to a device.
                ' 2. Find the endpoints.
                ' 3. Re-find the endpoints after each reset/suspend/resume operation.

                ' To perform these steps, call these methods in the following order:
                ' 1. FindDeviceFromGuid - Finds at most one device with a specified GUID.
                ' 2. GetDeviceHandle - get a handle to access the device
                ' 3. InitializeDevice - Calls functions to create a WinUsbInterfaceHandle.

                ' Create a guid object from WINUSB_DEMO_GUID_STRING.
                Dim guid As New Guid(WINUSB_DEMO_GUID_STRING)

                ' STEP 1.
                ' The first call to FindDeviceFromGuid searches for a device path
                ' on the system with the specified GUID and
                ' returns myDevicePathname if found.
                deviceFound = myDeviceManagement.FindDeviceFromGuid(guid, mydevicepathname)

                If (deviceFound = True) Then

                    ' STEP 2.
                    ' Try to get the handle.
                    deviceHandleObtained = myWinUsbDevice.GetDeviceHandle(mydevicepathname)

                    If (deviceHandleObtained) Then

                        OpenFlag = True
                    Else '  If Not (deviceHandleObtained) Then

                        ' Closing after a failed open makes the next FindMyDevice call start a
                        ' fresh search.
                        OpenFlag = False

                        ' If more than one device exists and either the vender ID or product ID
                        ' are not unique, explicitly closing the handle will force
                        ' the device manager to be called again.

                        myWinUsbDevice.CloseDeviceHandle()
                    End If 'if (deviceHandleObtained)
                End If ' if (deviceFound == true)

                ' STEP 3.
                If (OpenFlag) Then
                    ' Only runs once a handle exists, since interface setup needs the open handle.
                    myWinUsbDevice.InitializeDevice()

                Else ' If (OpenFlag = False)
                    ' The user is told here; the caller only sees False.
                    MessageBox.Show("Device not found.")
                End If ' if (OpenFlag)
            End If
            '
            '
            Return OpenFlag
            '
            '
        Catch ex As Exception
            '
            '
            Throw
            '
            '
        End Try
        '
        '
    End Function
    '
    Public Function Check_OS_XpOrLater() As Boolean

        Dim myIsWindowsXpOrLater As Boolean
        '
        '
        Try
            ' STEP 1.
            ' Is the operating system Windows XP or later?
            myIsWindowsXpOrLater = myWinUsbDevice.IsWindowsXpOrLater()

            ' A False result is both shown to the user and returned, so callers need not show
            ' their own message.
            If (myIsWindowsXpOrLater = False) Then
                MessageBox.Show("The operating system is not Windows XP or later." + vbCr + vbLf + _
                        "The WinUsb driver requires Windows XP or later.")
            End If

            '
            '        
            Return myIsWindowsXpOrLater
            '
            '
        Catch ex As Exception
            '
            '
            Throw
            '
            '
        End Try
        '
        '
    End Function
    '
    Public Function SendDataViaTransfer(ByVal senddata As String) As Boolean

        Dim dataAreaBytes As Byte() ' Array of bytes to write to the device.
        '
        '
        Dim buffer As String = ""
        Dim enc As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        Dim numBytes As UInt32
        '
        '
        buffer = senddata + vbCr
        ' ASCIIEncoding replaces any non-ASCII character with a question mark before sending.
        dataAreaBytes = enc.GetBytes(buffer)

        ' The byte count includes the added carriage return, e.g. "ET" sends 3 bytes.
        numBytes = Convert.ToUInt32(dataAreaBytes.Length)
        '
        '
        '
        Return myWinUsbDevice.SendViaBulkTransfer(dataAreaBytes, numBytes)
        '
        '
    End Function
    '
    Public Function ReadDataViaBulkTransfer() As Boolean

        Dim functionReturnValue As Boolean

        ' A 64-byte buffer, so at most 64 reply characters are captured by one read.
        Dim dataAreaBytes(63) As Byte ' Array of bytes to read from the device.
        '
        '
        Dim bytesTransferred As UInt32 ' Number of bytes transferred.
        ' Each read waits only 50 ms; UsbGetRep repeats reads until its own deadline.
        Dim timeoutmillisec As UInt32 = 50 ' Time for WinusbWithRead method to timeout and return false.
        Dim bytestr As String
        Dim LenStr As Integer
        Dim i As Integer = 0
        Dim enc As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        '
        '
        myWinUsbDevice.ReadViaBulkTransfer(myWinUsbDevice.myDevInfo.bulkInPipe, _
                            timeoutmillisec, _
                            dataAreaBytes, _
                            bytesTransferred, _
                            functionReturnValue)


        If functionReturnValue Then
            ' Display the bytes that were read.
            gRcv = enc.GetString(dataAreaBytes)
            LenStr = gRcv.Length
            For i = 1 To LenStr
                If Mid(gRcv, i, 1) = vbCr Then
                    gRcv = Left(gRcv, i)
                    Exit For
                End If
            Next

        Else
            ' Clearing gRcv on failure means parsers see no leftover text from an earlier reply.
            gRcv = ""
        End If
        '
        '
        Return functionReturnValue
        '
        '
    End Function
    Public Sub CheckInvalidHandle()
        ' Only the invalid-handle code closes the device; any other code is shown to the user and
        ' leaves OpenFlag unchanged.
        If (GetLastError() = ERROR_INVALID_HANDLE) Then
            OpenFlag = False
            myWinUsbDevice.CloseDeviceHandle()
            OpenFlag = False
        Else
            MsgBox("Error code: " & Str(GetLastError()))
        End If
        '
    End Sub
    '
    Public Sub USB_Open()
        ' erf mirrors the result so callers can test either value.
        OpenFlag = FindMyDevice()
        If OpenFlag Then
            erf = 0
        Else
            erf = 1
        End If

    End Sub
    '
    Public Sub USB_Close()
        '
        If OpenFlag = False Then
            ' Closing twice is harmless because of this check.
            Exit Sub
        End If
        myWinUsbDevice.CloseDeviceHandle()
        OpenFlag = False
    End Sub

    ''' <summary>
    ''' Nothing is sent when no handle is open; a failed send closes the handle, so later
    ''' UsbSndGetRep calls return -1.
    ''' </summary>
    Public Sub USB_Write(ByVal WrtMes As String)
        Dim Ret As Boolean
        If OpenFlag Then
            Ret = SendDataViaTransfer(WrtMes)
            If Ret = False Then
                USB_Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The read status is dropped; a failed read yields an empty string through gRcv.
    ''' </summary>
    Public Function USB_Read() As String
        Dim ret As Boolean
        ret = ReadDataViaBulkTransfer()
        Return gRcv
    End Function


    ''' <summary>
    ''' Sends "ET", then zeros the mirror; a nonzero flg (timeout or closed device) goes to
    ''' TimeOutMessage, which ends the program.
    ''' </summary>
    Public Sub PortInit(ByRef Dmy As Short)

        Dim trp As Short
        flg = UsbSndGetRep("ET", 0)
        If flg Then TimeOutMessage()
        '
        For trp = 0 To 39
            OutTbl(trp) = 0
        Next trp
        '
    End Sub

    Public Sub AllOutClear()
        Dim trp As Short
        flg = UsbSndGetRep("EC", 0)
        If flg Then TimeOutMessage()
        '
        For trp = 0 To 39
            OutTbl(trp) = 0
        Next trp
        '
    End Sub
    Public Sub PortOut(ByRef pt As Short, ByRef DT As Short)
        ' Command is "EO", two hex digits of port and two of data, e.g. pt=3, DT=165 gives
        ' "EO03A5"; the mirror entry for the port is then updated.
        flg = UsbSndGetRep("EO" & Right("00" & Hex(pt), 2) & Right("0" & Hex(DT), 2), 0)
        If flg Then TimeOutMessage()
        OutTbl(GetOutTblNo(pt)) = DT
    End Sub

    Public Function PortQinp(ByRef pt As Short) As Short
        Sleep(1)
        ' "EO" with only a port number reads the port back; characters 4 and 5 of the reply are
        ' taken as one hex byte, e.g. "3F" gives 63.
        flg = UsbSndGetRep("EO" & Right("0" & Hex(pt), 2), 0)
        If flg Then TimeOutMessage()
        PortQinp = CShort(Val("&H" & Mid(gRcv, 4, 2)))

    End Function

    Public Sub BitOn(ByRef pt As Short, ByRef bt As Short)
        Dim Tno As Short
        ' Bits above 7 are ignored without sending anything.
        If bt > 7 Then
            Exit Sub
        End If
        ' Command is "EN", two hex digits of port and one of bit, e.g. pt=2, bt=5 gives "EN025",
        ' and bit value 32 is ORed into the mirror.
        flg = UsbSndGetRep("EN" & Right("0" & Hex(pt), 2) & Hex(bt), 0)
        If flg <> 0 Then TimeOutMessage()
        Tno = GetOutTblNo(pt)
        OutTbl(Tno) = OutTbl(Tno) Or 2 ^ bt

    End Sub

    Public Sub BitOff(ByRef pt As Short, ByRef bt As Short)
        Dim Tno As Short
        If bt > 7 Then
            Exit Sub
        End If
        flg = UsbSndGetRep("EF" & Right("0" & Hex(pt), 2) & Hex(bt), 0)
        If flg <> 0 Then TimeOutMessage()
        Tno = GetOutTblNo(pt)
        ' And Not clears only the chosen bit, e.g. bt=5 clears value 32 and keeps the rest.
        OutTbl(Tno) = OutTbl(Tno) And Not (2 ^ bt)
    End Sub

    Public Function PortIinp(ByRef pt As Short) As Short
        ' When ShutDownf is set the function returns 0 without sending.
        If ShutDownf Then Exit Function
        Sleep(1)
        flg = UsbSndGetRep("EI" & Right("0" & Hex(pt), 2), 0)
        If flg Then TimeOutMessage()
        PortIinp = CShort(Val("&H" & Mid(gRcv, 4, 2)))
    End Function

    Public Sub LineCurrent(ByRef CUR As Short)
        flg = UsbSndGetRep("BL" & Right("0" & Hex(Curt), 2), 0)
        If flg Then TimeOutMessage()
    End Sub

    '### 2003.09.18 ADD START FOR AC Switch #############################################
    Public Sub Click(ByRef CLK As Integer)
        '### 2003.09.18 ADD END   FOR AC Switch #############################################
        flg = UsbSndGetRep("BC" & Right("00000" & Hex(CLK), 6), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContRelay(ByRef RY As Short)
        flg = UsbSndGetRep("BR" & Right("000" & Hex(Rydt), 4), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContBellDA(ByRef DA As Short)
        ' Three hex digits, e.g. DA=500 gives "AB1F4".
        flg = UsbSndGetRep("AB" & Right("00" & Hex(DA), 3), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContSigSW(ByRef SW As Short)
        flg = UsbSndGetRep("AS" & Right("0" & Hex(SW), 2), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContDirect(ByRef DI As Short)
        flg = UsbSndGetRep("AI" & Right("000" & Hex(AgDir), 4), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContLevel(ByRef db As Short)
        ' Four hex digits; a negative Short gives its two's-complement form, e.g. -1 gives
        ' "ALFFFF".
        flg = UsbSndGetRep("AL" & Right("000" & Hex(db), 4), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ContFreq(ByRef OS As Short, ByRef FQ As Short)
        ' OS is not padded, e.g. OS=1, FQ=1000 gives "AF103E8".
        flg = UsbSndGetRep("AF" & Hex(OS) & Right("000" & Hex(FQ), 4), 0)
        If flg Then TimeOutMessage()
    End Sub

    Public Sub ExchgLine(ByRef lef As Short, ByRef XL As String)
        ' Only the low hex digit of lef is sent; XL is appended unchanged.
        flg = UsbSndGetRep("FX" & Right(Hex(lef), 1) & XL, 0)
        If flg Then TimeOutMessage()
    End Sub

    ''' <summary>
    ''' Returns -1 when the bit is set and 0 otherwise; with no declared type the result is an
    ''' Object.
    ''' </summary>
    Public Function TestQbit(ByRef pt As Short, ByRef BX As Short)
        Dim Catpt As Short
        '
        Catpt = PortQinp(pt)
        ' E.g. a port value of 36 with BX=2 masks to 4, which is nonzero, so the result is -1.
        If Catpt And (2 ^ BX) Then
            Catpt = -1
        Else
            Catpt = 0
        End If
        TestQbit = Catpt

    End Function

    Public Function TestIbit(ByRef pt As Short, ByRef BX As Short) As Short
        Dim Catpt As Short
        Catpt = PortIinp(pt)
        If Catpt And (2 ^ BX) Then
            Catpt = -1
        Else
            Catpt = 0
        End If
        Return Catpt
    End Function

    Public Sub GetIOBlockData(ByRef blk As Short)
        Dim Trg As Short
        Dim Llen As Short
        Dim slt As Short
        Dim itj As Short
        Dim rv As Short
        If ShutDownf Then Exit Sub
        ' The status is not checked; on failure gRcv is empty and every parsed value becomes 0.
        rv = UsbSndGetRep("GB" & Right("0" & Hex(blk), 2), 0)
        Llen = 0
        For slt = 0 To 1
            For itj = 0 To 7
                ' Sixteen two-digit hex bytes start at character 6; slot 0 takes characters 6 to
                ' 21 and slot 1 takes 22 to 37.
                DTiom(itj, slt) = CShort(Val("&H" & Mid(gRcv, 6 + Llen, 2)))
                Llen = Llen + 2
            Next itj
        Next slt
    End Sub

    Public Function GetADL() As Short
        Dim IString As Short
        IString = UsbSndGetRep("GA", 0)
        ' Four hex digits give 0 to 65535, but CShort raises OverflowException for any value above
        ' 32767.
        GetADL = CShort(Val("&H" & Mid(gRcv, 4, 4)))
    End Function
    '
    Public Function GetAD(ByRef dbfl As Short) As Single
        Dim ADL As Single
        Dim Rng As Single
        ADL = GetADL()
        ' Bits 3 and 4 of the mirror entry for port 32 (element 22) select a range k from 0 to 3,
        ' giving 10, 1, 0.1 or 0.01. For example, an entry of 16 gives 16\8=2, so the range is
        ' 0.1.
        Rng = 10 / 10 ^ ((OutTbl(GetOutTblNo(32)) \ 8) And 3)
        If dbfl Then
            ' In dB mode the range becomes 20·log10, e.g. 1 gives 0 and a raw 123 gives 12.3 dB;
            ' in linear mode a range of 10 becomes 0.1, so 123 gives 12.3.
            Rng = 20 * (Math.Log(Rng) / Math.Log(10))
            ADL = ADL / 10 + Rng
        Else
            Rng = Rng / 100
            ADL = ADL * Rng
        End If
        GetAD = ADL
    End Function

    Public Function GetADS(ByRef dbfl As Boolean, ByRef kan As Double) As Single
        Dim ADL As Single
        Dim Rng As Single
        ' kan scales the raw reading before the same range conversion as GetAD.
        ADL = GetADL() * kan
        Rng = 10 / 10 ^ ((OutTbl(GetOutTblNo(32)) \ 8) And 3)
        If dbfl Then
            Rng = 20 * (Math.Log(Rng) / Math.Log(10))
            ADL = ADL / 10 + Rng
        Else
            Rng = Rng / 100
            ADL = ADL * Rng
        End If
        GetADS = ADL
    End Function

    Public Sub GetADmulti(ByRef mask As Short, ByRef tmh As Short, ByRef dbfl As Short)
        '
        Dim itj As Short
        Dim TS As Short
        Dim VL As Short
        Dim Ivlue As Single
        Dim rv As Short
        '
        itj = 0
        For TS = 0 To 7
            ' Counts the set bits among the low eight of mask; the count stretches the reply
            ' timeout.
            If CBool(mask And ((2 ^ TS))) Then
                itj = itj + 1
            End If
        Next TS
        ' E.g. tmh=5, mask=7 gives 3 channels and tout=20; UsbSndGetRep appends "14", sending
        ' "GA050714" and waiting 1400 ms.
        rv = UsbSndGetRep("GA" & Right("0" & Hex(tmh), 2) & Right("0" & Hex(mask), 2), tmh * (itj + 1))
        '
        '
        Ivlue = (10 / 10 ^ ((OutTbl(GetOutTblNo(32)) \ 8) And 3))
        If dbfl Then
            Ivlue = 20 * (Math.Log(Ivlue) / Math.Log(10))
        Else
            Ivlue = Ivlue / 100
        End If
        ' All eight channels are parsed from character 4 on, whatever the mask; a nonzero dbfl
        ' selects dB.
        For itj = 0 To 7
            VL = CShort(Val("&H" & Mid(gRcv, 4 + itj * 2, 2)))
            If dbfl Then
                ADvalue(itj) = VL / 10 + Ivlue
            Else
                ADvalue(itj) = VL * Ivlue
            End If
        Next itj

    End Sub

    Public Function GetDpWid(ByRef Po As Short, ByRef Bo As Short, ByRef Pol As Short, ByRef tout As Short) As Short
        GetDpWid = UsbSndGetRep("GW1" & Right("0" & Hex(Po), 2) & Right(Hex(Bo), 1) & Right(Hex(Pol), 1), tout)
        ' The result is the hex digit at character 4, replacing the UsbSndGetRep status; DpWid
        ' takes characters 5 to 8.
        GetDpWid = CShort(Val("&H" & Mid(gRcv, 4, 1)))
        DpWid = CShort(Val("&H" & Mid(gRcv, 5, 4)))
    End Function

    Public Function GetCpcWid(ByRef Po As Short, ByRef Bo As Short, ByRef Pol As Short, ByRef CpW As Short, ByRef tout As Short) As Short
        '
        GetCpcWid = UsbSndGetRep("GW3" & Right("0" & Hex(Po), 2) & Right(Hex(Bo), 1) & Right(Hex(Pol), 1) & Right("0" & Hex(CpW), 2), tout)
        ' Same reply layout as GetDpWid, with CpcWid taken from characters 5 to 8.
        GetCpcWid = CShort(Val("&H" & Mid(gRcv, 4, 1)))
        CpcWid = CShort(Val("&H" & Mid(gRcv, 5, 4)))
    End Function

    Public Function GetBelWid(ByRef Po As Short, ByRef Bo As Short, ByRef tout As Short) As Short
        GetBelWid = UsbSndGetRep("GP1" & Right("0" & Hex(Po), 2) & Right(Hex(Bo), 1), tout)
        GetBelWid = CShort(Val("&H" & Mid(gRcv, 4, 1)))
        ' Thi and Tlo come from characters 5 to 8 and 9 to 12.
        Thi = CShort(Val("&H" & Mid(gRcv, 5, 4)))
        Tlo = CShort(Val("&H" & Mid(gRcv, 9, 4)))
    End Function

    Public Function GetOutTblNo(ByRef pt As Short) As Short
        Dim Ofs As Short
        ' Ports 0 to 15 map directly; others use 10+6·(high nibble)+low nibble, e.g. 0x12 gives 18
        ' and 0x20 gives 22.
        If (pt And &HF0) = 0 Then
            Ofs = 0
        Else
            Ofs = 10 + 6 * (pt \ 16)
        End If
        GetOutTblNo = Ofs + (pt And &HF)
    End Function

    '
    Public Sub TimeOutMessage()
        '
        Dim ERSTR As String
        ERSTR = "Time Out! Review TimeOut value and Rerun."
        ' DspErrMs ends the program, so callers never continue after a timeout.
        DspErrMs(ERSTR)
        End
        '
    End Sub

    '
    Public Function UsbSndGetRep(ByVal Cm As String, ByVal tout As Short) As Short
        Dim TimOutCntR As Short
        Dim TimOutCnt As Short
        Dim wkstr As String
        '
        If OpenFlag = False Then
            ' The -1 is nonzero, so callers that test flg also reach TimeOutMessage.
            Return -1
        End If
        '
        IomFlg = False
        TimOutCnt = 0
        ' A nonzero tout is appended as two hex digits, and the wait becomes tout·10+1200 ms, e.g.
        ' 50 gives "32" and 1700 ms.
        If tout Then
            Cm = Cm + Right("0" & Hex(tout), 2)
        End If
        tout = tout * 10 + 1200
        Do
            USB_Write(Cm)
            '
            TimOutCntR = UsbGetRep(tout)
            '
            IomFlg = True
            ' On the first timeout the device is reopened and the same command resent; a second
            ' timeout ends the program through TimeOutMessage.
            If TimOutCntR Then
                If TimOutCnt >= 1 Then
                    TimeOutMessage()
                    Exit Do
                End If
                TimOutCnt = TimOutCnt + 1
                UerrR = UerrR + 1
                '
                USB_Close_ReOpen()
                ' Reads once after reopening to take any pending reply before resending.
                ReadDataViaBulkTransfer()

                wkstr = gRcv
            Else
                Exit Do '####XP
            End If
        Loop
        Return TimOutCntR
    End Function

    ''' <summary>
    ''' Polls reads (each up to 50 ms) with 10 ms pauses until the deadline; the body runs at least
    ''' once. Returns 0 when a reply arrived and 1 otherwise.
    ''' </summary>
    Public Function UsbGetRep(ByVal wt_tim As Integer) As Short
        Dim ltm As Integer
        Dim mTim, i As Long
        '
        ltm = GetTickCount + wt_tim
        '

        Do
            If ReadDataViaBulkTransfer() Then
                erf = 0
                Exit Do
            End If

            mTim = 10
            WaitH(mTim)
            erf = 1
        Loop While GetTickCount < ltm
        UsbGetRep = erf
    End Function

    Private Sub MyConCommInit()

        System.Windows.Forms.Application.DoEvents()
        ' Sends directly, without the reopen retry of UsbSndGetRep, and waits up to 1000 ms.
        USB_Write("ET")
        Dim msg As String

        msg = CStr(UsbGetRep(1000))
    End Sub

    ''' <summary>
    ''' Closes, pauses one second, searches again and pauses 10 ms; if the search fails, OpenFlag
    ''' stays False and the retried command times out.
    ''' </summary>
    Private Sub USB_Close_ReOpen()
        Dim Mt As Long
        OpenFlag = False
        myWinUsbDevice.CloseDeviceHandle()
        Mt = 1000
        WaitH(Mt)
        OpenFlag = FindMyDevice()
        Mt = 10
        WaitH(Mt)
    End Sub

    Private Sub WaitH(ByRef tw As Long)


        TimB = GetTickCount
        ' Busy-waits on the tick count while pumping window messages, so the UI keeps responding
        ' during waits.
        Do While (GetTickCount - TimB) < tw
            System.Windows.Forms.Application.DoEvents()
        Loop

    End Sub

    Private Sub DspErrMs(ByRef mess As String)

        ' Shows the message, then End stops the whole application immediately.
        MsgBox(mess + vbCrLf + "Stop to RUN !")
        End
    End Sub

End Module
