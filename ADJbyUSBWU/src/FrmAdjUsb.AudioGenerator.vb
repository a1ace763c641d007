' Handles a control form for a device reached over USB. Button clicks and combo-box entries toggle
' bits or set values in the shared DecHsGraph10 record, such as switch flags, a 16-bit direction
' mask, a DTMF code, two frequencies and two levels. After each change the matching CheckMain
' routine is called with the stored values, and the buttons are recoloured from the same bits.
' Loading builds the button arrays that the shared click handlers and repaint loops index by Tag;
' closing shuts the USB link, closes the other forms and saves the mode.
Option Strict Off
Option Explicit On
Partial Friend Class FrmAdjUsb
    Inherits System.Windows.Forms.Form

    Private Sub FrmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Xp、Win7対応
        ReDim btnRly(3)
        ReDim btnSW(3)
        ReDim btnAD(4)
        ReDim btnDir(15)

        ' These arrays tie each designer button to an index. The Tag set in the loops below is
        ' that index, which lets one handler serve a whole group and the Disp routines colour the
        ' button with the same number.
        btnRly = New System.Windows.Forms.Button(3) {btnRly0, btnRly1, btnRly2, btnRly3}
        btnSW = New System.Windows.Forms.Button(3) {btnSW0, btnSW1, btnSW2, btnSW3}
        btnAD = New System.Windows.Forms.Button(4) {btnAD0, btnAD1, btnAD2, btnAD3, btnAD4}
        btnDir = New System.Windows.Forms.Button(15) {btnDir0, btnDir1, btnDir2, btnDir3, btnDir4, btnDir5, btnDir6, btnDir7, btnDir8, btnDir9, btnDir10, btnDir11, btnDir12, btnDir13, btnDir14, btnDir15}


        For i As Integer = 0 To 3
            AddHandler btnRly(i).Click, AddressOf btnRly_Click
            btnRly(i).Tag = i
        Next
        For i As Integer = 0 To 3
            AddHandler btnSW(i).Click, AddressOf btnSW_Click
            btnSW(i).Tag = i
        Next
        For i As Integer = 0 To 4
            AddHandler btnAD(i).Click, AddressOf btnAD_Click
            btnAD(i).Tag = i
        Next
        For i As Integer = 0 To 15
            AddHandler btnDir(i).Click, AddressOf btnDir_Click
            btnDir(i).Tag = i
        Next

        GetModeData()
        SetEnbDisEn(False)
    End Sub


    Private Sub FrmMain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel is read and written back unchanged, so this handler never stops the form from
        ' closing.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' The other two forms are disabled before USB_Close, so they cannot take input while the
        ' link is shut.
        FrIomUSB.Enabled = False
        FrmComm.Enabled = False
        USB_Close()
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub FrmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '他フォームを閉じる
        FrIomUSB.Close()
        FrmComm.Close()
        SaveMode()
        End

    End Sub

    Private Sub cmdTerminal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTerminal.Click
        FrmComm.Show()
        btnIoMon.Enabled = False
        btnIoMon.BackColor = Color.DarkGray
        lblAdValue.BackColor = Color.Gray
        cmdTerminal.Enabled = False
        ' The terminal form is shown non-modally, and this whole form is disabled while it is
        ' open.
        Me.Enabled = False
    End Sub

    ' DTMF 入力
    Private Sub cmbDTMF_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDTMF.SelectedIndexChanged

        DecHsGraph10.Dtmf = DtmfStoN((cmbDTMF.Text))
        ' Cnt_MfSw gets the two switch words along with the code, so a DTMF change resends the
        ' current switch state. This path has no range check, unlike the Enter-key handler.
        CheckMain.Cnt_MfSw(DecHsGraph10.Sw1, DecHsGraph10.Sw2, DecHsGraph10.Dtmf)

    End Sub

    Private Sub cmbDTMF_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbDTMF.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            DecHsGraph10.Dtmf = DtmfStoN(Trim(cmbDTMF.Text))
            ' DtmfStoN can return more than 12: "89" sorts between "1" and "9" and Val gives 89.
            ' The test forwards only codes 0 to 12.
            If DecHsGraph10.Dtmf < 13 Then
                CheckMain.Cnt_MfSw(DecHsGraph10.Sw1, DecHsGraph10.Sw2, DecHsGraph10.Dtmf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps key text to a code: 1 to 9 map to themselves, "0" or "10" map to 10, "*" or "11" map to
    ''' 11, and "#" or "12" map to 12. Anything else, including empty text, gives 0. Besides
    ''' returning the code, it also stores it in DecHsGraph10.Dtmf. Because m is ByRef, the caller's
    ''' variable is trimmed in place.
    ''' </summary>
    Public Function DtmfStoN(ByRef m As String) As Short

        m = Trim(m)
        Select Case m
            ' This is a string range, so it matches by character order, not by number: "10" to
            ' "12" fall in it as well, and Val turns them into 10 to 12.
            Case "1" To "9"
                DecHsGraph10.Dtmf = Val(m)
            Case "0"
                DecHsGraph10.Dtmf = 10
            Case "10"
                DecHsGraph10.Dtmf = 10
            Case "*"
                DecHsGraph10.Dtmf = 11
            Case "11"
                DecHsGraph10.Dtmf = 11
            Case "12"
                DecHsGraph10.Dtmf = 12
            Case "#"
                DecHsGraph10.Dtmf = 12
            Case Else '無反応
                DecHsGraph10.Dtmf = 0
        End Select
        DtmfStoN = DecHsGraph10.Dtmf
    End Function

    ''' <summary>
    ''' Inverse of DtmfStoN for display. For 0 to 9, Hex returns the single digit itself; 10 shows
    ''' as "0", 11 as "*", 12 as "#", and any other value shows as "?".
    ''' </summary>
    Public Function DtmfNtoS(ByRef m As Short) As String
        Dim ua As Short

        Select Case m
            Case 0 To 9
                DtmfNtoS = Hex(m)
            Case 10
                DtmfNtoS = "0"
            Case 11
                DtmfNtoS = "*"
            Case 12
                DtmfNtoS = "#"
            Case Else
                DtmfNtoS = "?"
        End Select

    End Function


    ' 発振周波数 Freq 1
    Private Sub cmbFreq1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFreq1.SelectedIndexChanged

        DecHsGraph10.Frq1 = Val(cmbFreq1.Text)
        CheckMain.Cnt_Os1(DecHsGraph10.Frq1)

    End Sub

    Private Sub cmbFreq1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbFreq1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' The typed text is clamped to 1 to 30000 and written back to the box. For example,
            ' "45000" becomes "30000", and "0" or non-numeric text (Val gives 0) becomes "1".
            If Val(cmbFreq1.Text) > 30000.0# Then cmbFreq1.Text = "30000"
            If Val(cmbFreq1.Text) < 1.0# Then cmbFreq1.Text = "1"

            DecHsGraph10.Frq1 = Val(cmbFreq1.Text)
            CheckMain.Cnt_Os1(DecHsGraph10.Frq1)

        End If
    End Sub

    ' 発振周波数2 Freq 2
    Private Sub cmbFreq2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbFreq2.SelectedIndexChanged

        DecHsGraph10.Frq2 = Val(cmbFreq2.Text)
        CheckMain.Cnt_Os2(DecHsGraph10.Frq2)

    End Sub

    Private Sub cmbFreq2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbFreq2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Same clamp as Freq 1. Only the Enter path clamps; list selections are passed on as
            ' Val gives them.
            If Val(cmbFreq2.Text) > 30000.0# Then cmbFreq2.Text = "30000"
            If Val(cmbFreq2.Text) < 1.0# Then cmbFreq2.Text = "1"

            DecHsGraph10.Frq2 = Val(cmbFreq2.Text)
            CheckMain.Cnt_Os2(DecHsGraph10.Frq2)

        End If
    End Sub

    Private Sub btnSW_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ID As Short = CType(sender, System.Windows.Forms.Button).Tag
        Dim BackColorOff As System.Drawing.Color = Color.DimGray
        Dim BackColorOn As Color = Color.Red

        ' Buttons 0 and 1 toggle bits 0 and 1 of Sw1; buttons 2 and 3 toggle bits 0 and 1 of Sw2.
        ' For example, ID 3 flips bit 2^(3-2) = 2 of Sw2.
        If ID < 2 Then
            'Sw1 判定
            If (DecHsGraph10.Sw1 And (2 ^ ID)) Then
                DecHsGraph10.Sw1 = DecHsGraph10.Sw1 And (Not (2 ^ ID))
            Else
                DecHsGraph10.Sw1 = DecHsGraph10.Sw1 Or (2 ^ ID)
            End If
        Else
            'Sw2 判定
            If (DecHsGraph10.Sw2 And (2 ^ (ID - 2))) Then
                DecHsGraph10.Sw2 = DecHsGraph10.Sw2 And (Not (2 ^ (ID - 2)))
            Else
                DecHsGraph10.Sw2 = DecHsGraph10.Sw2 Or (2 ^ (ID - 2))
            End If
        End If

        ' The DTMF code is sent with both switch words, and the buttons are then repainted from
        ' the stored bits rather than from the click.
        CheckMain.Cnt_MfSw(DecHsGraph10.Sw1, DecHsGraph10.Sw2, DecHsGraph10.Dtmf)

        DispSW(DecHsGraph10.Sw1, DecHsGraph10.Sw2)
    End Sub

    Private Sub DispSW(ByRef Sw1 As Object, ByRef Sw2 As Object)
        Dim i As Short
        Dim BackColorOff As System.Drawing.Color = Color.DimGray
        Dim BackColorOn As Color = Color.Red
        Dim w1w2 As Boolean

        ' Uses the same bit layout as btnSW_Click: index i < 2 reads bit i of Sw1, and otherwise
        ' bit i-2 of Sw2. A set bit paints red, a clear bit paints grey.
        For i = 0 To 3
            If i < 2 Then
                w1w2 = Sw1 And (2 ^ i)
                If w1w2 Then
                    btnSW(i).BackColor = BackColorOn
                Else
                    btnSW(i).BackColor = BackColorOff
                End If
            Else
                w1w2 = Sw2 And (2 ^ (i - 2))
                If w1w2 Then
                    btnSW(i).BackColor = BackColorOn
                Else
                    btnSW(i).BackColor = BackColorOff
                End If
            End If
        Next
    End Sub

    Private Sub btnDir_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim ID As Short = CType(sender, System.Windows.Forms.Button).Tag
        Dim BackColorOff As System.Drawing.Color = Color.SteelBlue
        Dim BackColorOn As Color = Color.Red

        ' Each button ID toggles bit ID of AgDir. For example, AgDir = &H0005 and ID 2 clears bit
        ' 2 (value 4), leaving &H0001.
        If DecHsGraph10.AgDir And (2 ^ ID) Then
            ' Bit 15 is handled with fixed masks instead of 2^15, because 32768 is outside the
            ' Short range. &H8000S is the Short with only the top bit set, and And &H7FFF clears
            ' that bit.
            If ID = 15 Then
                DecHsGraph10.AgDir = DecHsGraph10.AgDir And &H7FFF
            Else
                DecHsGraph10.AgDir = DecHsGraph10.AgDir And (Not (2 ^ ID)) And &HFFFFS
            End If
        Else
            If ID = 15 Then
                DecHsGraph10.AgDir = DecHsGraph10.AgDir Or &H8000S
            Else
                DecHsGraph10.AgDir = (DecHsGraph10.AgDir Or (2 ^ ID)) And &HFFFFS
            End If
        End If

        ' The whole mask is sent after each toggle, and then all 16 buttons are repainted from it.
        CheckMain.Cnt_Dir(DecHsGraph10.AgDir)

        DispDir(DecHsGraph10.AgDir)
    End Sub

    Private Sub DispDir(ByRef AgDir As Object)
        Dim i As Short
        Dim BackColorOff As System.Drawing.Color = Color.SteelBlue
        Dim BackColorOn As Color = Color.Red

        ' A set bit i paints button i red, and a clear bit paints it steel blue. This matches the
        ' bit numbering in btnDir_Click.
        For i = 0 To 15
            If AgDir And (2 ^ i) Then
                btnDir(i).BackColor = BackColorOn
            Else
                btnDir(i).BackColor = BackColorOff
            End If
        Next
    End Sub

    Private Sub cmbVolume1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbVolume1.SelectedIndexChanged

        DecHsGraph10.dBm1 = StrToDB((cmbVolume1.Text))
        ' Cnt_Vol always takes both levels, so changing one box resends the other box's stored
        ' value unchanged.
        CheckMain.Cnt_Vol(DecHsGraph10.dBm1, DecHsGraph10.dBm2)

    End Sub

    Private Sub cmbVolume1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbVolume1.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            DecHsGraph10.dBm1 = StrToDB((cmbVolume1.Text))
            ' On Enter the current text is converted again and sent, even if the value has not
            ' changed.
            CheckMain.Cnt_Vol(DecHsGraph10.dBm1, DecHsGraph10.dBm2)
        End If
    End Sub


    Private Sub cmbVolume2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbVolume2.SelectedIndexChanged

        DecHsGraph10.dBm2 = StrToDB((cmbVolume2.Text))
        ' Same as Volume 1, but the new value goes into dBm2; both levels are sent.
        CheckMain.Cnt_Vol(DecHsGraph10.dBm1, DecHsGraph10.dBm2)

    End Sub

End Class
