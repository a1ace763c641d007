''' <summary>
''' The I/O monitor of ADJbyUSB and the stand-alone IOMbyUSB. A bit label holds three ports, one
''' row of eight "0 "/"1 " cells each; the click position is in twips, cells 152 x 180 from (80, 50).
''' </summary>
Public Class MonitorTests
    ''' <summary>
    ''' At 96 dpi, 31 × 21 pixels is 465 × 315 twips. (465 − 80) / 152 and (315 − 50) / 180 round
    ''' down to 2 and 1, so the point falls in cell 2 of row 1.
    ''' </summary>
    Private Shared ReadOnly Row1Bit2 As New MouseEventArgs(MouseButtons.Left, 1, 31, 21, 0)

    ''' <summary>
    ''' Each row is 16 characters, so Mid from 17 reads row 1, which is port &amp;H11 of the first
    ''' block. Label1 shows the outputs and Label2 the inputs, which the board echoes. The click
    ''' clears the bit set just before. Option 1 moves the blocks shown from &amp;H10 and &amp;H20
    ''' to &amp;H30 and &amp;H40, whose numbers appear in Label3.
    ''' </summary>
    <Fact>
    Public Sub IoMonitorShowsThePortBitsAndAClickSwitchesAnOutputBit()
        Dim form As FrmAdjUsb = OpenMain()
        form.btnIoMon.PerformClick()
        Dim monitor As FrIomUSB = ADJbyUSB_WU.My.MyProject.Forms.FrIomUSB
        Assert.True(monitor.Visible)
        Assert.False(form.cmdTerminal.Enabled)
        BitOn(&H11, 2)
        PumpUntil(Function() Mid(monitor.Label2(0).Text, 17, 16) = "0 0 1 0 0 0 0 0 ")
        Assert.Equal("0 0 1 0 0 0 0 0 ", Mid(monitor.Label1(0).Text, 17, 16))
        Assert.Equal("0 0 1 0 0 0 0 0 ", Mid(monitor.Label2(0).Text, 17, 16))
        Assert.Equal({"EF112"}, Board.Sent(Sub() Raise(monitor.Label1(0), "OnMouseDown", Row1Bit2)))
        Assert.Equal(0, PortQinp(&H11))
        monitor._Option1_1.Checked = True
        Assert.Equal("30", monitor.Label3(0).Text)
        Assert.Equal("40", monitor.Label3(2).Text)
        form.btnIoMon.PerformClick()
        Assert.False(monitor.Visible)
        Assert.True(form.cmdTerminal.Enabled)
    End Sub

    <Fact>
    Public Sub PortMonitorOpenStartsPollingCloseStopsItAndClosingTheWindowClosesTheBoard()
        Using form As New IOMbyUSB.FrIomUSB
            form.Show()
            form.cmdOpen.PerformClick()
            Assert.True(OpenFlag)
            Assert.True(form.TimIOM.Enabled)
            Assert.True(form.cmdOutClr.Enabled)
            Assert.False(form.cmdOpen.Enabled)
            form.cmdClose.PerformClick()
            Assert.False(OpenFlag)
            Assert.False(form.TimIOM.Enabled)
            Assert.True(form.cmdOpen.Enabled)
            form.cmdOpen.PerformClick()
            form.Close()
            Assert.False(OpenFlag)
        End Using
    End Sub

    ''' <summary>
    ''' Labels 0 and 1 hold ports 0 to 5 of the first block, and labels 2 and 3 hold those of the
    ''' second. So &amp;H12 is row 2 of Label1(0) and &amp;H23 is row 0 of Label1(3), and bits read
    ''' left to right from bit 0.
    ''' </summary>
    <Fact>
    Public Sub PortMonitorShowsTheOutputsAndInputsOfTheChosenBlock()
        Using form As New IOMbyUSB.FrIomUSB
            form.Show()
            form.cmdOpen.PerformClick()
            form.cmdOutClr.PerformClick()
            BitOn(&H12, 0)
            BitOn(&H23, 7)
            PumpUntil(Function() Mid(form.Label2(3).Text, 1, 16) = "0 0 0 0 0 0 0 1 ")
            Assert.Equal("1 0 0 0 0 0 0 0 ", Mid(form.Label1(0).Text, 33, 16))
            Assert.Equal("1 0 0 0 0 0 0 0 ", Mid(form.Label2(0).Text, 33, 16))
            Assert.Equal("0 0 0 0 0 0 0 1 ", Mid(form.Label1(3).Text, 1, 16))
            form.Option1(1).Checked = True
            Assert.Equal("30", form.Label3(0).Text)
            BitOn(&H41, 1)
            PumpUntil(Function() Mid(form.Label1(2).Text, 17, 16) = "0 1 0 0 0 0 0 0 ")
            Assert.Equal("0 1 0 0 0 0 0 0 ", Mid(form.Label1(2).Text, 17, 16))
            form.cmdClose.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' The click here sets the bit, so PortQinp reads 1 &lt;&lt; 2 = 4. EC clears every port on the
    ''' board and the whole OutTbl mirror.
    ''' </summary>
    <Fact>
    Public Sub PortMonitorClickSwitchesAnOutputBitAndAllOutClrClearsEveryOutput()
        Using form As New IOMbyUSB.FrIomUSB
            form.Show()
            form.cmdOpen.PerformClick()
            Assert.Equal({"EN112"}, Board.Sent(Sub() Raise(form.Label1(0), "OnMouseDown", Row1Bit2)))
            Assert.Equal(4, PortQinp(&H11))
            PumpUntil(Function() Mid(form.Label1(0).Text, 17, 16) = "0 0 1 0 0 0 0 0 ")
            Assert.Equal({"EF112"}, Board.Sent(Sub() Raise(form.Label1(0), "OnMouseDown", Row1Bit2)))
            BitOn(&H35, 5)
            Assert.Equal({"EC"}, Board.Sent(Sub() form.cmdOutClr.PerformClick()))
            Assert.Equal(0, PortQinp(&H35))
            Assert.True(OutTbl.All(Function(port) port = 0))
            form.cmdClose.PerformClick()
        End Using
    End Sub
End Class
