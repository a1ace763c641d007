''' <summary>The rules of mduDevice and the main window that the device jobs rest on.</summary>
Public Class DeviceRuleTests
    ''' <summary>
    ''' OutTbl mirrors each output port, so port &amp;H12 sits at entry 18. &amp;H81 with bit 3 set
    ''' is &amp;H89, and clearing bit 7 leaves &amp;H09. Bit 8 is out of range, so it sends nothing
    ''' and leaves the mirror as it was.
    ''' </summary>
    <Fact>
    Public Sub BitOnAndBitOffSendTheBitAndKeepTheOutTblMirror()
        OpenMain()
        PortOut(&H12, &H81)
        Assert.Equal({"EN123"}, Board.Sent(Sub() BitOn(&H12, 3)))
        Assert.Equal(&H89, OutTbl(18))
        Assert.Equal(&H89, PortQinp(&H12))
        Assert.Equal({"EF127"}, Board.Sent(Sub() BitOff(&H12, 7)))
        Assert.Equal(&H9, OutTbl(18))
        Assert.Empty(Board.Sent(Sub() BitOn(&H12, 8)))
        Assert.Equal(&H9, OutTbl(18))
    End Sub

    ''' <summary>
    ''' Ports 0 to 15 keep their number, and each higher block of 16 gets six entries after them. So
    ''' &amp;H20 is 16 + 6 = 22, and &amp;H45 is 16 + 3 × 6 + 5 = 39.
    ''' </summary>
    <Fact>
    Public Sub GetOutTblNoKeepsPorts0To15AndPacksSixPortsPerHigherBlock()
        Assert.Equal(5, GetOutTblNo(5))
        Assert.Equal(18, GetOutTblNo(&H12))
        Assert.Equal(22, GetOutTblNo(&H20))
        Assert.Equal(39, GetOutTblNo(&H45))
    End Sub

    ''' <summary>
    ''' The count of 200 at D/A address 0 is read on channel 0, with the range set by port &amp;H20
    ''' as range × 8. Each range step is 20 dB or a factor of ten: range 1 reads 20 dB or 2 V, range
    ''' 3 reads -20 dB or 0.02 V.
    ''' </summary>
    <Fact>
    Public Sub GetAdScalesTheCountByTheRangeInDbAndInVolts()
        OpenMain()
        Cnt_DA(0, 200)
        PortOut(&H20, 1 * 8)
        Assert.Equal(20.0, GetAD(1), 3)
        Assert.Equal(2.0, GetAD(0), 3)
        PortOut(&H20, 3 * 8)
        Assert.Equal(-20.0, GetAD(1), 3)
        Assert.Equal(0.02, GetAD(0), 5)
        PortOut(&H20, 0)
        Assert.Equal(40.0, GetAD(1), 3)
        Assert.Equal(20.0, GetAD(0), 3)
    End Sub

    ''' <summary>
    ''' Output 1 at +10 is held to the full byte &amp;H5F, and output 2 at -66 gives 00.
    ''' </summary>
    <Fact>
    Public Sub LevelBytesAreFullAt0DbmAndUpAndZeroBelowMinus65()
        OpenMain()
        Assert.Equal({"AL5F00"}, Board.Sent(Sub() Cnt_Vol(10, -66)))
        Assert.Equal({"AL3856"}, Board.Sent(Sub() Cnt_Vol(-27, -35)))
    End Sub

    <Fact>
    Public Sub LevelAndDtmfTextConvertBothWays()
        Assert.Equal(-66S, Main.StrToDB("-∞"))
        Assert.Equal(5S, Main.StrToDB("+5"))
        Assert.Equal(0S, Main.StrToDB("-0"))
        Assert.Equal("-∞", Main.DBtoStr(-66))
        Assert.Equal("+5", Main.DBtoStr(5))
        Assert.Equal("-10", Main.DBtoStr(-10))
        Assert.Equal("", Main.DBtoStr(11))
        Assert.Equal(7S, Main.DtmfStoN("7"))
        Assert.Equal(10S, Main.DtmfStoN("0"))
        Assert.Equal(11S, Main.DtmfStoN("*"))
        Assert.Equal(12S, Main.DtmfStoN(" # "))
        Assert.Equal(0S, Main.DtmfStoN("x"))
        Assert.Equal("7", Main.DtmfNtoS(7))
        Assert.Equal("0", Main.DtmfNtoS(10))
        Assert.Equal("#", Main.DtmfNtoS(12))
        Assert.Equal("?", Main.DtmfNtoS(13))
    End Sub
End Class
