''' <summary>
''' Checks how both windows start before any board is opened. The main window takes its position
''' from CurMode.dat as top,left, comes up with only Open enabled and keeps its read-out timer
''' stopped. The port monitor comes up closed, with its polling timer off.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWhereCurModeSaysWithTheDeviceControlsDisabled()
        ' The trailing line break must not spoil reading the two numbers.
        File.WriteAllText("CurMode.dat", "120,340" & vbCrLf)
        Dim form As New FrmAdjUsb
        form.Show()
        Assert.Equal(120, form.Top)
        Assert.Equal(340, form.Left)
        Assert.True(form.cmdOpen.Enabled)
        Assert.False(form.cmdClose.Enabled)
        Assert.False(form.cmbDTMF.Enabled)
        Assert.False(form.btnRly0.Enabled)
        Assert.False(form.Timer1.Enabled)
        form.Hide()
    End Sub

    <Fact>
    Public Sub PortMonitorStartsClosed()
        Using form As New IOMbyUSB.FrIomUSB
            form.Show()
            Assert.True(form.cmdOpen.Enabled)
            Assert.False(form.cmdClose.Enabled)
            Assert.False(form.cmdOutClr.Enabled)
            Assert.False(form.TimIOM.Enabled)
        End Using
    End Sub
End Class
