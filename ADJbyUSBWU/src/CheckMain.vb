' Runs a test and adjustment tool: Main sets shared globals, shows FrmAdjUsb, then loops forever
' pumping window events. The rest are helpers for that form: tick timers kept in Ztim slots,
' reset/shutdown switch polling that raises Brk, number and counter text, and wrappers that pack
' frequency, switch, level and direction settings into words for the port routines. The Os_ and
' Mf_ setters write module globals such as Frq1, Sw1 and dBm1 before each call, so an unchanged
' oscillator keeps its last level.
Imports ADJbyUSB_WU.DecHsGraph10
Imports ADJbyUSB_WU.mduDevice
Module CheckMain
    Public Const ShutDwPort As Short = 19
    Public Const ShutDwBitD As Short = &H40
    Public Const ShutDwPole As Short = 0
    Public Const ResetPort As Short = &H10
    Public Const ResetBitD As Short = 1
    Dim ShutDat As Short
    Public TermFlg As Short
    Dim wdx As Integer
    Public Sub Main()
        Side = "A"
        Country = "j"
        ProjectName = "ADJbyUSB"
        Version = "V20110523"
        Smod = True
        ' These later assignments override the earlier Side and Country values, so the run uses
        ' side A and country "u".
        Side = "A"
        Country = "u"
        Call FrmMainInit()
        FrmAdjUsb.Visible = True
        TermFlg = 0
        Dim ky As Short
        ' The loop has no exit; it sleeps and calls DoEvents so the form's handlers keep running.
        Do
            Sleep(1)
            Application.DoEvents()
        Loop
    End Sub
    Public Sub FrmMainInit()
    End Sub
    Public Sub MsgBoxSnd(ByRef m As String)
        MsgBox(m)
    End Sub
    Public Sub PutIOview()
        ' When Iomf is set, the I/O monitor form is shown and focus goes back to the main form.
        If Iomf Then
            FrIomUSB.Show()
            FrmAdjUsb.Activate()
        Else
            FrIomUSB.Visible = False
        End If
    End Sub
    Public Sub PlaySound(ByRef n As Short)
        Dim Fn As String
        ' Returns at once when Smod is False; otherwise the sound code picks a resource name.
        If Not Smod Then Exit Sub
        Select Case n
            Case OKsound : Fn = "OKsound"
            Case NGsound : Fn = "NGsound"
            Case ATNsound : Fn = "ATNsound"
            Case ATNsound2 : Fn = "ATNsound2"
            Case BeepSnd : Fn = "BeepSnd"
            Case ClickSnd : Fn = "ClickSnd"
            Case ClickSnd2 : Fn = "ClickSnd2"
        End Select
        With FrmAdjUsb
            If n < 6 Then 'Waveリソース以外
            End If
        End With
    End Sub

    Public Sub TimZset(ByRef tn As Short)
        ' Slot numbers above 100 are ignored; GetTim later reads the same slot.
        If tn > 100 Then Exit Sub
        Ztim(tn) = GetTickCount()
    End Sub
    Public Sub PortInitialize()
        FileInit = "A:apr\TestProg\Dll\ChkMWin" & Side & ".ini"
        ' Side is matched case-sensitively to PortInit index 0 to 3; any other letter initializes
        ' nothing.
        Select Case Side
            Case "A" : PortInit(0)
            Case "B" : PortInit(1)
            Case "a" : PortInit(2)
            Case "b" : PortInit(3)
        End Select
    End Sub
    Public Function GetTim(ByRef tn As Short) As Integer
        ' Elapsed ticks since TimZset stored the slot; out-of-range slots give 0.
        If tn > 100 Then GetTim = 0 : Exit Function
        GetTim = GetTickCount() - Ztim(tn)
    End Function
    ''' <summary>
    ''' Busy-waits tw ticks, calling ChkResetSW in single-check mode each pass and leaving early
    ''' once Brk is nonzero.
    ''' </summary>
    Public Sub WaitH(ByRef tw As Short)
        wdx = GetTickCount()
        Do
            If GetTickCount() - wdx >= tw Then Exit Sub
            Call ChkResetSW(1)
            If Brk <> 0 Then Exit Sub
        Loop
    End Sub

    Public Sub ChkResetSW(ByRef omd As Short)
        Dim SHC, Scn As Short
        ' Rewrites the reset port from its OutTbl entry before reading it.
        Call PortOut(ResetPort, OutTbl(GetOutTblNo(ResetPort)))
        Application.DoEvents()
        ' Both switch lines low (reset bit 0 and shutdown port bit 7): with the constant masks,
        ' the second test returns whenever the &H40 shutdown bit is set.
        If (PortIinp(ResetPort) And ResetBitD) = 0 And (PortIinp(ShutDwPort) And 128) = 0 Then
            ShutDat = (PortIinp(ShutDwPort) And ShutDwBitD)
            If 0 And (ShutDat = 0) Then Exit Sub                        '+
            If 1 And (ShutDat <> 0) Then Exit Sub                        '+
        End If
        ' A pending break or omd nonzero (WaitH passes 1) ends after that single check; otherwise
        ' the loop blocks until Brk is set.
        If (Brk Or omd) Then Exit Sub

        Do
            If (PortIinp(ResetPort) And ResetBitD) = 0 And (PortIinp(ShutDwPort) And 128) = 0 Then
                ShutDat = (PortIinp(ShutDwPort) And ShutDwBitD)
                If 0 And (ShutDat = 0) Then Exit Do                        '+
                If 1 And (ShutDat <> 0) Then Exit Do                       '+
                If NonShutf = True Then ShutDownf = 0 : Exit Do
                ' SHC starts at 0, so the break with ShutDownf = 1 comes on the sixth
                ' low-and-clear pass unless NonShutf lets the loop exit first.
                If SHC >= 5 Then
                    Brk = 1
                    Brks = "M"
                    ShutDownf = 1
                    PlaySound(ClickSnd)
                Else
                    SHC = SHC + 1
                End If
            Else        'Reset-SW='1'
                ' Scn reaches 11 after eleven passes, so the twelfth pass with the switch high
                ' sets Brk and Brks = "M".
                If Scn > 10 Then
                    Brk = 1
                    Brks = "M"
                    PlaySound(ClickSnd)
                Else
                    Scn = Scn + 1
                End If
            End If
            Application.DoEvents()
        Loop While Brk = 0
    End Sub

    Public Function StrVal(ByRef mf As Short, ByRef vda As Double) As String
        Dim i As Short
        StrVal = ""
        ' mf 0 gives ""; 1 formats to two decimals in an 8-character field, 2 rounds to a whole
        ' number, and other values also give "".
        If mf = 0 Then Exit Function            'DataType =0  STEP = 0 Notvalue()
        Select Case mf - 1
            Case 0  'Real
                ' vda*100 must fit a Short or CShort throws; 3.14159 becomes 314, then " 3.14".
                StrVal = Str(CShort(vda * 100) / 100)
                i = InStr(StrVal, ".")
                If i <> 0 Then
                    StrVal = Left(StrVal & " ", i + 2)
                    ' Str leaves no leading zero: 0.5 gives " .5", i = 2, cut to " .5 " and
                    ' rebuilt as " 0.5 ", then padded to "    0.5 ".
                    If i = 2 Then StrVal = Left(StrVal, 1) & "0" & Right(StrVal, 3)
                Else
                    StrVal = StrVal & ".0 "
                End If
                StrVal = Right("       " & StrVal, 8)
            Case 1  'Integer
                ' Fix(vda + 0.5) rounds halves up for positive values, so 2.5 gives " 3".
                StrVal = Str(Fix(vda + 0.5))
        End Select
    End Function
    Public Sub DspCount()
        Dim Tot(3) As String
        Tot(0) = Str(Total)
        Tot(1) = Str(CntOK)
        Tot(2) = Str(CntNG)
        TotalS = "(" & Tot(0) & "/" & Tot(1) & "/" & Tot(2) & ")"
        ' The padded text is 20 characters: "No:" plus 5, "(", 5, "/", 4 and ")"; longer numbers
        ' lose their left digits.
        Tot(0) = "No:" & Right("   " & Tot(0), 5) & "(" & Right("   " & Tot(1), 5) & "/" & Right("   " & Tot(2), 4) & ")"
        Tot(1) = FrmAdjUsb.Text
        ' Overwrites 20 characters starting 40 from the end of the form title, so the title must
        ' be longer than 40 characters for Mid to succeed.
        Mid(Tot(1), Len(Tot(1)) - 40, 20) = Tot(0)
        FrmAdjUsb.Text = Tot(1)
    End Sub
    Public Sub AdSrg()
        '      'ADC binary serial gate
        Call PortOut(&H20, (OutTbl(GetOutTblNo(&H20)) And &H0 Or ADCH Or ADRG * 8 Or ADEV * &H20) And &HFF)
        ' Port &H20 gets ADCH in its low bits, ADRG from bit 3 and ADEV's low three bits in bits 5
        ' to 7; port &H21 keeps bits &HC2 and takes ADSL from bit 2 and ADEV \ 8 in the low bits.
        Call PortOut(&H21, OutTbl(GetOutTblNo(&H21)) And &HC2 Or ADSL * 4 Or ADEV \ 8)
    End Sub
    Public Sub SigSenRst()
        'Ring Reset Port20  D0:position
        '          Port22  D2:+Bias-Rst
        Call PortOut(&H22, OutTbl(GetOutTblNo(&H22)) And &HFC)
    End Sub
    Public Sub SigSenSet()
        '       Charge Rst 
        ADEV = 0
        Call PortOut(&H20, (OutTbl(GetOutTblNo(&H20)) And &H0 Or ADCH Or ADRG * 8 Or ADEV * &H20) And &HFF)
        Call PortOut(&H21, OutTbl(GetOutTblNo(&H21)) And &HC2 Or ADSL * 4 Or ADEV \ 8)
        Call PortOut(&H22, OutTbl(GetOutTblNo(&H22)) And &HFC Or 1)
        Call BitOff(&H20, 5)
    End Sub

    Public Sub Cnt_Current(ByRef Curt As Short)
        Call LineCurrent(Curt)
    End Sub
    Public Sub Cnt_Clik(ByRef Clkt As Integer)
        Call Click(Clkt)
    End Sub
    Public Sub Cnt_Rly(ByRef Rydt As Short)
        Call ContRelay(Rydt)
    End Sub
    Public Sub Cnt_DA(ByRef DaAdr As Short, ByRef DaDat As Short)
        ' Address goes in the high byte and data in the low byte.
        Call ContBellDA(DaAdr * &H100 + DaDat)
    End Sub
    Public Sub Cnt_MfSw(ByRef Sw1 As Short, ByRef Sw2 As Short, ByRef Dtmf As Short)
        ' Sw2 lands at bit 6, Sw1 at bit 4 and the tone code in the low four bits.
        Call ContSigSW(Sw2 * &H40 + Sw1 * &H10 + Dtmf)
    End Sub
    Public Sub Cnt_Dir(ByRef AgDir As Short)
        Call ContDirect(AgDir)
    End Sub

    Public Sub Cnt_Vol(ByRef dBm1 As Short, ByRef dBm2 As Short)
        Dim DBV1, DBv2, ATanS, ATnd, a, b As Short
        Dim Lv1, Lv2 As Short

        ' Each level becomes a byte: low nibble 15 minus the number of whole 5-steps, high nibble
        ' 5 minus the remainder. dBm1 -3 gives Lv1 -13, b = 2, low &HD, ATnd 2, so &H2D.
        Lv1 = dBm1 - 10
        Lv2 = dBm2 - 10

        'OS1
        ATanS = Lv1
        If ATanS >= 0 Then ATnd = 5 : DBV1 = &HF : GoTo CntV_20
        ' Below -75 the code is 0; the -66 used by the reset routines gives -76 and lands here.
        If ATanS < -75 Then ATnd = 0 : DBV1 = &H0 : GoTo CntV_20
        '       '1
        a = Math.Abs(ATanS)
        b = a \ 5
        DBV1 = Not (b) And &HF
        ATnd = (Math.Abs(a - b * 5 - 5)) And &H7
        '       '2
CntV_20:
        a = ATnd * &H10 + DBV1
        DBV1 = a

        'OS2
        ATanS = Lv2
        If ATanS >= 0 Then ATnd = 5 : DBv2 = &HF : GoTo CntV_30
        If ATanS < -75 Then ATnd = 0 : DBv2 = &H0 : GoTo CntV_30
        '       '3
        a = Math.Abs(ATanS)
        b = a \ 5
        DBv2 = Not (b) And &HF
        ATnd = (Math.Abs(a - b * 5 - 5)) And &H7
        '       '4
CntV_30:
        b = ATnd * &H10 + DBv2
        DBv2 = b

        ' OS1's byte goes high and OS2's low; the maximum &H5F5F still fits a Short.
        a = DBV1 * &H100 + DBv2
        Call ContLevel(a)
    End Sub
    Public Sub Cnt_Os1(ByRef Frq1 As Short)
        Call ContFreq(1, Frq1)
    End Sub
    Public Sub Cnt_Os2(ByRef Frq2 As Short)
        Call ContFreq(2, Frq2)
    End Sub
    Public Sub Bell_Rst()
        Call BitOff(&H23, 0)
        Frq2 = 0 : Call Cnt_Os2(Frq2)
        Dtmf = 0 : Sw1 = 0 : Sw2 = 0 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        DaAdr = 1 : DaDat = &HFF : Call Cnt_DA(DaAdr, DaDat)
    End Sub
    Public Sub Bell_Set(ByRef bfq As Short, ByRef bvt As Short)
        Call BitOn(&H23, 0)
        Frq1 = 0 : Call Cnt_Os1(Frq1)
        Frq2 = bfq : Call Cnt_Os2(Frq2)
        Dtmf = 0 : Sw1 = 0 : Sw2 = 2 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        DaDat = 0
        ' Only 20 and 40 select a drive value; anything else leaves DaDat 0.
        If bvt = 20 Then DaDat = &HDF
        If bvt = 40 Then DaDat = &H9F
        DaAdr = 1 : Call Cnt_DA(DaAdr, DaDat)
    End Sub
    Public Sub Os_Rst(ByRef Dmy As Short)
        'OS1 Rst
        Frq1 = 0
        Call Cnt_Os1(Frq1)
        Dtmf = 0 : Sw1 = 0 : Sw2 = 0 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        dBm1 = -66 : dBm2 = -66 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = 0 : Call Cnt_Dir(AgDir)
    End Sub
    Public Sub Os_Set1(ByRef OS As Short, ByRef dBm0 As Short)
        'OS1 Set
        Frq1 = OS : Call Cnt_Os1(Frq1)
        Dtmf = 0 : Sw1 = 2 : Sw2 = 0 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        ' dBm2 is passed unchanged, so OS2 keeps the level it last had.
        dBm1 = dBm0 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = AgDir : Call Cnt_Dir(AgDir)
    End Sub
    Public Sub Os_Set1A(ByRef OS As Short, ByRef dBm0 As Short)
        'OS1 Set
        Frq1 = OS : Call Cnt_Os1(Frq1)
        ' Differs from Os_Set1 only in Sw2 = 1.
        Dtmf = 0 : Sw1 = 2 : Sw2 = 1 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        dBm1 = dBm0 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = AgDir : Call Cnt_Dir(AgDir)
    End Sub
    Public Sub Os_Set2(ByRef OS As Short, ByRef dBm0 As Short)
        'OS2 Set
        Frq2 = OS : Call Cnt_Os2(Frq2)
        Dtmf = 0 : Sw1 = 0 : Sw2 = 1 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        dBm2 = dBm0 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = AgDir : Call Cnt_Dir(AgDir)
    End Sub

    Public Sub Os_Set2A(ByRef OS As Short, ByRef dBm0 As Short)
        'OS2 Set
        Frq2 = OS : Call Cnt_Os2(Frq2)
        ' Differs from Os_Set2 only in Sw1 = 2.
        Dtmf = 0 : Sw1 = 2 : Sw2 = 1 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        dBm2 = dBm0 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = AgDir : Call Cnt_Dir(AgDir)
    End Sub

    Public Sub Mf_Rst()
        'MF Rst
        Dtmf = 0 : Sw1 = 0 : Sw2 = 0 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        dBm1 = -66 : dBm2 = -66 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = 0 : Call Cnt_Dir(AgDir)
    End Sub
    Public Sub Mf_Set(ByRef Dtmf As Short, ByRef dBm0 As Short)
        'MF Set
        Dtmf = Dtmf
        Sw1 = 1 : Sw2 = 0 : Call Cnt_MfSw(Sw1, Sw2, Dtmf)
        ' OS2's level is forced to -66, which Cnt_Vol packs as 0.
        dBm1 = dBm0 : dBm2 = -66 : Call Cnt_Vol(dBm1, dBm2)
        AgDir = AgDir : Call Cnt_Dir(AgDir)
    End Sub

End Module
