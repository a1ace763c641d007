''' <summary>
''' The main window's device jobs against the stand-in board. OpenMain presses Close and Open, so
''' each test starts from the start settings: DTMF 3, switches Sw1 = Sw2 = 2, direction &amp;H8080,
''' A/D in dB on SEL 0, CH 7, RANGE 1, and D/A 192 at address A.
''' </summary>
Public Class DeviceJobTests
    ''' <summary>
    ''' Intersect keeps the order of sent, so the start settings must go out in exactly this order,
    ''' after ET. Open also writes the window position to CurMode.dat as top,left.
    ''' </summary>
    <Fact>
    Public Sub OpenSendsTheStartSettingsEnablesTheControlsAndSavesThePosition()
        Dim form As FrmAdjUsb = OpenMain()
        ' Closing first lets the capture below hold the whole Open. Deleting CurMode.dat shows
        ' that Open writes the file anew.
        form.cmdClose.PerformClick()
        File.Delete("CurMode.dat")
        Dim sent As String() = Board.Sent(Sub() form.cmdOpen.PerformClick())
        Assert.Equal("ET", sent(0))
        Assert.Equal({"ASA3", "AF103E8", "AF20014", "AL5700", "AB0C0", "AB132", "EO200F", "BLC2", "AI8080", "BR0000"},
                     sent.Intersect({"AF103E8", "AF20014", "AL5700", "AB0C0", "AB132", "EO200F", "ASA3", "BLC2", "AI8080", "BR0000"}))
        Assert.True(OpenFlag)
        Assert.False(form.cmdOpen.Enabled)
        Assert.True(form.cmbDTMF.Enabled)
        Assert.True(form.btnDir15.Enabled)
        Assert.True(form.Timer1.Enabled)
        Assert.Equal(form.Top & "," & form.Left, File.ReadAllText("CurMode.dat").Trim())
    End Sub

    <Fact>
    Public Sub CloseClosesTheBoardAndDisablesTheControls()
        Dim form As FrmAdjUsb = OpenMain()
        form.cmdClose.PerformClick()
        Assert.False(OpenFlag)
        Assert.True(form.cmdOpen.Enabled)
        Assert.False(form.cmbFreq1.Enabled)
        Assert.False(form.Timer1.Enabled)
    End Sub

    ''' <summary>
    ''' The last hex digit of AS is the DTMF code: " # " is 12, sent as ASAC, and "11" is sent as
    ''' ASAB. 20 is over 12 and sends nothing. List index 9 sends code 10, the digit 0.
    ''' </summary>
    <Fact>
    Public Sub DtmfCodeIsSentFromTheListOrTypedButNotWhenItIs13OrMore()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Equal({"ASAC"}, Type(form.cmbDTMF, " # "))
        Assert.Equal({"ASAB"}, Type(form.cmbDTMF, "11"))
        Assert.Empty(Type(form.cmbDTMF, "20"))
        Assert.Equal({"ASAA"}, Board.Sent(Sub() form.cmbDTMF.SelectedIndex = 9))
    End Sub

    ''' <summary>
    ''' Frequencies go as four hex digits after the output number. 50000 is held to 30000
    ''' (&amp;H7530), 0 is raised to 1, and the fourth list entry sends &amp;H258, which is 600.
    ''' </summary>
    <Fact>
    Public Sub OscillatorFrequencyTypedIsHeldTo1To30000()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Equal("AF17530", Type(form.cmbFreq1, "50000").Last())
        Assert.Equal("30000", form.cmbFreq1.Text)
        Assert.Equal("AF20001", Type(form.cmbFreq2, "0").Last())
        Assert.Equal({"AF10258"}, Board.Sent(Sub() form.cmbFreq1.SelectedIndex = 3))
    End Sub

    ''' <summary>
    ''' AL carries the bytes of both outputs, so one change resends the other's last byte: -27 on
    ''' output 1 gives 38 beside 00, then +5 on output 2 gives 38 with 5E.
    ''' </summary>
    <Fact>
    Public Sub OutputLevelSendsTheLevelBytesOfBothOutputs()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Equal({"AL3800"}, Type(form.cmbVolume1, "-27"))
        Assert.Equal({"AL385E"}, Type(form.cmbVolume2, "+5"))
        Assert.Equal({"AL5F5E"}, Board.Sent(Sub() form.cmbVolume1.SelectedIndex = 0))
    End Sub

    ''' <summary>
    ''' The switch bits sit in the high digit of AS: btnSW1 takes &amp;HA3 to &amp;H83, then btnSW0
    ''' takes it to &amp;H93. Each direction button toggles one bit of the AI word: bit 15 takes
    ''' &amp;H8080 to &amp;H0080 and back, and bit 0 gives &amp;H8081.
    ''' </summary>
    <Fact>
    Public Sub SwitchAndDirectionButtonsToggleTheirBitColourAndWord()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Equal({"AS83"}, Board.Sent(Sub() form.btnSW1.PerformClick()))
        Assert.Equal(Color.DimGray, form.btnSW1.BackColor)
        Assert.Equal({"AS93"}, Board.Sent(Sub() form.btnSW0.PerformClick()))
        Assert.Equal(Color.Red, form.btnSW0.BackColor)
        Assert.Equal({"AI0080"}, Board.Sent(Sub() form.btnDir15.PerformClick()))
        Assert.Equal(Color.SteelBlue, form.btnDir15.BackColor)
        Assert.Equal({"AI8080"}, Board.Sent(Sub() form.btnDir15.PerformClick()))
        Assert.Equal({"AI8081"}, Board.Sent(Sub() form.btnDir0.PerformClick()))
        Assert.Equal(Color.Red, form.btnDir0.BackColor)
    End Sub

    ''' <summary>
    ''' All values go in hex. Choosing D/A address 2 sends the current 192 (&amp;HC0), and the spin
    ''' box then sends 100 as &amp;H64. The bell level 51 goes to address 1 as &amp;H33, and line
    ''' current 200 goes as &amp;HC8.
    ''' </summary>
    <Fact>
    Public Sub DaOutputBellLevelAndLineCurrentAreSent()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Equal({"AB2C0"}, Board.Sent(Sub() form.cmbDAchannel.SelectedIndex = 1))
        Assert.Equal({"AB264"}, Board.Sent(Sub() form.spnDAvolt.Value = 100))
        Assert.Equal({"AB133"}, Board.Sent(Sub() form.spnBellV.Value = 51))
        Assert.Equal({"BLC8"}, Board.Sent(Sub() form.spnLineCur.Value = 200))
    End Sub

    ''' <summary>
    ''' Port &amp;H20 holds range × 8 + channel. Range 5 is held to 3, giving 3 × 8 + 7 = &amp;H1F,
    ''' and channel -1 is raised to 0, giving &amp;H18. btnAD1 and btnAD0 change bits 5 and 6 of
    ''' &amp;H20, then write &amp;H20 and &amp;H21.
    ''' </summary>
    <Fact>
    Public Sub AdSetUpHoldsTheRangeAndTheModeButtonsSetThePortBits()
        Dim form As FrmAdjUsb = OpenMain()
        Assert.Contains("EO201F", Type(form.cmbADRG, "5"))
        Assert.Equal("3", form.cmbADRG.Text)
        Assert.Contains("EO2018", Type(form.cmbADCH, "-1"))
        Assert.Equal({"EF205", "EN206", "EO20D8", "EO2101"}, Board.Sent(Sub() form.btnAD1.PerformClick()))
        Assert.Equal(Color.Red, form.btnAD4.BackColor)
        Assert.Equal({"EF205", "EF206", "EO2018", "EO2100"}, Board.Sent(Sub() form.btnAD0.PerformClick()))
        Assert.Equal(Color.Blue, form.btnAD1.BackColor)
    End Sub

    ''' <summary>
    ''' Channel 0 reads the 192 set at D/A address 0. At range 1 that is 19.2 dBm or 1.92 V, and at
    ''' range 3 it is 0.0192 V, shown as 19.2 mV. Bit 7 of port &amp;H21, echoed back as input,
    ''' shows OVER.
    ''' </summary>
    <Fact>
    Public Sub AdReadOutShowsTheValueAndUnitForTheModeAndRangeAndOver()
        Dim form As FrmAdjUsb = OpenMain()
        form.cmbADCH.SelectedIndex = 0
        PumpUntil(Function() form.lblAdValue.Text = "19.2")
        Assert.Equal("19.2", form.lblAdValue.Text)
        Assert.Equal("dBm", form.lblAdUnit.Text)
        Assert.Equal("", form.lblAdOvr.Text)
        form.btnAD1.PerformClick()
        PumpUntil(Function() form.lblAdValue.Text = "1.92")
        Assert.Equal(" V ", form.lblAdUnit.Text)
        form.btnAD2.PerformClick()
        form.btnAD2.PerformClick()
        PumpUntil(Function() form.lblAdUnit.Text = "dBm")
        Assert.Equal("19.2", form.lblAdValue.Text)
        form.btnAD2.PerformClick()
        form.cmbADRG.SelectedIndex = 3
        PumpUntil(Function() form.lblAdUnit.Text = " mV")
        Assert.Equal("19.2", form.lblAdValue.Text)
        BitOn(&H21, 7)
        PumpUntil(Function() form.lblAdOvr.Text = "OVER")
        Assert.Equal("OVER", form.lblAdOvr.Text)
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheAdValuePausesAndResumesTheReadOut()
        Dim form As FrmAdjUsb = OpenMain()
        Raise(form.lblAdValue, "OnDoubleClick", EventArgs.Empty)
        Assert.False(form.Timer1.Enabled)
        Raise(form.lblAdValue, "OnDoubleClick", EventArgs.Empty)
        Assert.True(form.Timer1.Enabled)
    End Sub

    ''' <summary>
    ''' The click time 300 goes as &amp;H12C in eight hex digits. The relay buttons switch bits of
    ''' port &amp;H23, with btnRly3 switching two at once, and the typed relay word goes out as BR.
    ''' </summary>
    <Fact>
    Public Sub LoopTesterSendsClickPulsesRelayBitsAndTheRelayWord()
        Dim form As FrmAdjUsb = OpenMain()
        form.spnClick.Value = 300
        Assert.Equal({"BC00012C"}, Board.Sent(Sub() form.btnClick.PerformClick()))
        Assert.Equal({"EN231"}, Board.Sent(Sub() form.btnRly0.PerformClick()))
        Assert.Equal(Color.Red, form.btnRly0.BackColor)
        Assert.Equal({"EF231"}, Board.Sent(Sub() form.btnRly0.PerformClick()))
        Assert.Equal({"EN233", "EN234"}, Board.Sent(Sub() form.btnRly3.PerformClick()))
        Assert.Equal({"BR001F"}, Type(form.txtRlay, "1F"))
    End Sub

    ''' <summary>
    ''' The terminal disables the main window and stops its timer until it closes. For "?" the board
    ''' returns every command and then an empty line, each shown with its carriage return. The Enter
    ''' press is only queued, and the capture expects one "?" in all.
    ''' </summary>
    <Fact>
    Public Sub TerminalListsTheReplyToACommandAndEveryLineForAQuestion()
        Dim form As FrmAdjUsb = OpenMain()
        form.cmdTerminal.PerformClick()
        Dim comm As FrmComm = ADJbyUSB_WU.My.MyProject.Forms.FrmComm
        Assert.False(form.Enabled)
        Assert.False(form.Timer1.Enabled)
        comm.txtBulkDataToSend.Text = "EO20"
        Raise(comm.txtBulkDataToSend, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal("EO:0F" & vbCr, comm.lstResults.Items(comm.lstResults.Items.Count - 1))
        Dim before As Integer = comm.lstResults.Items.Count
        comm.txtBulkDataToSend.Text = "?"
        comm.BeginInvoke(Sub() Raise(comm.txtBulkDataToSend, "OnKeyPress", New KeyPressEventArgs(ChrW(13))))
        Assert.Equal({"?"}, Board.Sent(Sub() comm.cmdSendandReceiveViaBulkTransfers.PerformClick()))
        Dim lines As Object() = comm.lstResults.Items.Cast(Of Object)().Skip(before).ToArray()
        Assert.Contains("GB" & vbCr, lines)
        Assert.Equal(vbCr, lines.Last())
        Assert.True(lines.Length > 10)
        comm.Close()
        Assert.True(form.Enabled)
        Assert.True(form.Timer1.Enabled)
    End Sub
End Class
