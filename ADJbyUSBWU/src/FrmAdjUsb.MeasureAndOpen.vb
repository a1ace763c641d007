' Implements the measurement and connection side of the USB adjustment form: the open and close
' buttons, the level and frequency pickers, the A/D mode buttons, the D/A and bell spinners, the
' relay buttons and a timer that shows the A/D reading. Most handlers copy a control's value into
' a field of DecHsGraph10 and then pass it to a CheckMain routine. Many of them forward only while
' OpenFlag is set. cmdOpen_Click sets OpenFlag before InitAllFunction, so the control changes made
' during setup also reach the hardware. SetEnbDisEn enables or disables every control in step with
' the connection.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FrmAdjUsb
    Inherits System.Windows.Forms.Form


	'********************************** cmbVolume2 Key Down *****************************
	Private Sub cmbVolume2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbVolume2.KeyDown
		' Shift is taken from the modifier bits above bit 16 of KeyData, as the other KeyDown
		' handlers here do, and is not used further.
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			' Only Enter commits typed text. The level is parsed by StrToDB and sent with the
			' unchanged first level, so both levels always travel together.
			DecHsGraph10.dBm2 = StrToDB(cmbVolume2.Text)
			Call CheckMain.Cnt_Vol(DecHsGraph10.dBm1, DecHsGraph10.dBm2)
		End If
	End Sub
	
	'************************ Change Numeric Data to String *****************************
	Public Function DBtoStr(ByRef db As Short) As String
		' db is the inverse of StrToDB. For example, 5 gives "+5", -20 gives "-20" and 0 gives "
		' 0" (Str pads non-negatives with a space). -66 is the "-∞" marker, and anything outside
		' -66..10 gives an empty string.
		Select Case db
			Case -65 To 0
				DBtoStr = Str(db)
			Case 1 To 10
				DBtoStr = "+" & Trim(Str(db))
			Case -66
				DBtoStr = "-∞"
			Case Else
				DBtoStr = ""
		End Select
	End Function
	
	'************************ Change String Data to Numeric *****************************
	Public Function StrToDB(ByRef db As String) As Short
		' Val reads the leading number, so "+10" gives 10 and "-30" gives -30. Val stops at a lone
		' "-", so "-∞" also gives 0, which is why a zero result is checked again below.
		StrToDB = Val(db)
		If StrToDB = 0 Then
			' -66 is the value used for "-∞" throughout, matching DBtoStr.
			If db = "-∞" Then
				StrToDB = -66
			ElseIf db = "0" Or db = " 0" Or db = "+0" Or db = "-0" Then
			Else
				' Text that is neither a zero spelling nor "-∞" shows a message box and returns 0.
				MsgBox("レベル設定外の文字です")
			End If
		End If
	End Function
	
	'************************** Bell Frequency Change ***********************
	Private Sub spnBellV_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnBellV.ValueChanged
		' The bell level goes to D/A address 1. The channel list built in InitAllFunction skips
		' "B", so address 1 is reached only through this spinner.
		DecHsGraph10.DaDat = CShort(spnBellV.Value)
		DecHsGraph10.DaAdr = 1
		If OpenFlag Then
			Call CheckMain.Cnt_DA(DecHsGraph10.DaAdr, DecHsGraph10.DaDat)
		End If
	End Sub
	
	'******************************* Display A/D Value *******************************
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Dim ad10 As Single
		Dim adval, adunit As String
		Dim d, k As Short
		
		adval = ""
		adunit = ""
		' dbfl, set by the A/D mode buttons, is passed to GetAD along with the reading.
		ad10 = GetAD(dbfl)
		
		' Masks bits 5 and 6 of the stored output for 32 and shifts them down, giving 0 to 3. For
		' example, a stored &H40 gives 2. Only 0, 1 and 2 update the labels, so 3 leaves the
		' previous text in place.
		d = CShort((OutTbl(GetOutTblNo(32)) And &H60) \ 32)
		
		Select Case d
			Case 0
				adval = VB6.Format(ad10, "###.0")
				adunit = "dBm"
				
				lblAdValue.Text = adval
				lblAdUnit.Text = adunit
			Case 1, 2
				' ADRG chooses the number of decimals. Range 3 is shown in millivolts, so 0.0123 V
				' appears as "12.3" with " mV".
				Select Case DecHsGraph10.ADRG
					Case 0
						adval = VB6.Format(ad10, "##0.0")
						adunit = " V "
					Case 1
						adval = VB6.Format(ad10, "#0.00")
						adunit = " V "
					Case 2
						adval = VB6.Format(ad10, "0.000")
						adunit = " V "
					Case 3
						adval = VB6.Format(ad10 * 1000, "##0.0")
						adunit = " mV"
				End Select
				
				lblAdValue.Text = adval
				lblAdUnit.Text = adunit
		End Select
		
		' Bit 7 of input 33 is shown as "OVER". The check runs on every tick, whatever the unit
		' branch did.
		k = PortIinp(33)
		If (k And &H80) Then
			adval = "OVER"
		Else
			adval = ""
		End If
		lblAdOvr.Text = adval
		
	End Sub
	
	
	'********************************* AD Double Click *******************************
	Private Sub lblAdValue_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblAdValue.DoubleClick
		
		
		' A double-click freezes or resumes the reading by stopping or starting the timer. A grey
		' background marks it as frozen.
		If Timer1.Enabled = True Then
			lblAdValue.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0C0)
			Timer1.Enabled = False
		Else
			lblAdValue.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
			Timer1.Enabled = True
		End If
		
	End Sub
	
	
	'*************************** D/A Change or Select D/A Value *********************
	Private Sub spnDAvolt_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnDAvolt.ValueChanged
		DecHsGraph10.DaDat = CShort(spnDAvolt.Value)
		' The channel letter becomes an address counted from "A": "A" gives 0, "C" gives 2 and "H"
		' gives 7.
		DecHsGraph10.DaAdr = Asc(cmbDAchannel.Text) - 65
		If OpenFlag Then
			Call CheckMain.Cnt_DA(DecHsGraph10.DaAdr, DecHsGraph10.DaDat)
		End If
	End Sub
	
	''' <summary>
	''' Unlike the spinner, this handler sends without checking OpenFlag. The same happens when
	''' InitAllFunction sets SelectedIndex.
	''' </summary>
	Private Sub cmbDAchannel_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbDAchannel.SelectedIndexChanged
		
		DecHsGraph10.DaDat = CShort(spnDAvolt.Value)
		DecHsGraph10.DaAdr = Asc(cmbDAchannel.Text) - 65
		Call CheckMain.Cnt_DA(DecHsGraph10.DaAdr, DecHsGraph10.DaDat)
	End Sub
	
	Private Sub cmbDAchannel_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbDAchannel.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			DecHsGraph10.DaDat = CShort(spnDAvolt.Value)
			DecHsGraph10.DaAdr = Asc(cmbDAchannel.Text) - 65
			Call CheckMain.Cnt_DA(DecHsGraph10.DaAdr, DecHsGraph10.DaDat)
		End If
	End Sub
	
	'*************************** Line Current Change ************************
	Private Sub spnLineCur_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnLineCur.ValueChanged
		
		' Line current is forwarded only while the device is open, but the field is always
		' updated, so InitAllFunction or the next send uses the latest spinner value.
		DecHsGraph10.Curt = CShort(spnLineCur.Value)
		If OpenFlag Then
			Call CheckMain.Cnt_Current(DecHsGraph10.Curt)
		End If
	End Sub
	
	'************************ Set A/D SL ************************
	Private Sub cmbADSL_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbADSL.SelectedIndexChanged
		' Val reads the hex digit text, which covers 0 to 7. Each A/D setting change calls AdSrg,
		' which reads the ADSL, ADCH, ADRG and ADEV fields together.
		DecHsGraph10.ADSL = CShort(Val(cmbADSL.Text))
		Call CheckMain.AdSrg()
	End Sub
	
	Private Sub cmbADSL_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbADSL.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			' Typed values are clamped to 0..7 so the field matches the list range. For example,
			' "9" becomes "7".
			If Val(cmbADSL.Text) > 7 Then cmbADSL.Text = "7"
			If Val(cmbADSL.Text) < 0 Then cmbADSL.Text = "0"
			DecHsGraph10.ADSL = CShort(Val(cmbADSL.Text))
			Call CheckMain.AdSrg()
		End If
	End Sub
	
	'************************ Set A/D CH ************************
	Private Sub cmbADCH_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbADCH.SelectedIndexChanged
		DecHsGraph10.ADCH = CShort(Val(cmbADCH.Text))
		Call CheckMain.AdSrg()
	End Sub
	
	Private Sub cmbADCH_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbADCH.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			If Val(cmbADCH.Text) > 7 Then cmbADCH.Text = "7"
			If Val(cmbADCH.Text) < 0 Then cmbADCH.Text = "0"
			DecHsGraph10.ADCH = CShort(Val(cmbADCH.Text))
			Call CheckMain.AdSrg()
		End If
	End Sub
	
	'***************************** Set A/D RG *******************************
	Private Sub cmbADRG_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbADRG.SelectedIndexChanged
		DecHsGraph10.ADRG = CShort(Val(cmbADRG.Text))
		Call CheckMain.AdSrg()
	End Sub
	
	Private Sub cmbADRG_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cmbADRG.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			' The range is clamped to 0..3, the four cases that Timer1_Tick knows how to format.
			If Val(cmbADRG.Text) > 3 Then cmbADRG.Text = "3"
			If Val(cmbADRG.Text) < 0 Then cmbADRG.Text = "0"
			DecHsGraph10.ADRG = CShort(Val(cmbADRG.Text))
			Call CheckMain.AdSrg()
		End If
	End Sub
	
	
	''' <summary>
	''' The button index comes from the Tag. Red marks an active mode and blue an inactive one, and
	''' the back colour itself is the toggle state read on the next click.
	''' </summary>
	Private Sub btnAD_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Indx As Short
        Dim BackUp, Front As System.Drawing.Color
        Indx = CShort(CType(sender, Button).Tag)
		BackUp = Color.Blue
		Front = Color.Red
		
		Select Case Indx
			' Base mode (its existing comment reads "0.S.") clears 5 and 6 under &H20, sets ADEV
			' to 0 and dbfl to 1, and clears both extra options.
			Case 0			'0.S.
				dbfl = 1
				DecHsGraph10.ADEV = 0
				Call BitOff((&H20), (&H5))
				Call BitOff((&H20), (&H6))
				btnAD(0).BackColor = Front
				btnAD(1).BackColor = BackUp
				btnAD(2).BackColor = BackUp
				FilPs = False
				btnAD(3).BackColor = BackUp
				SupLo = False
				btnAD(4).BackColor = BackUp
				
			Case 1			'CAG
				' Turning the mode on sets ADEV to 14, which is 2, 4 and 8 together, and also
				' switches on both extras (FilPs and SupLo). Turning it off clears all of them.
				If btnAD(1).BackColor = BackUp Then
					dbfl = 0
					DecHsGraph10.ADEV = 14
					Call BitOff((&H20), (&H5))
					Call BitOn((&H20), (&H6))
					btnAD(0).BackColor = BackUp
					btnAD(1).BackColor = Front
					btnAD(2).BackColor = BackUp
					FilPs = True
					btnAD(3).BackColor = Front
					SupLo = True
					btnAD(4).BackColor = Front
				Else
					dbfl = 1
					DecHsGraph10.ADEV = 0
					Call BitOff((&H20), (&H6))
					btnAD(1).BackColor = BackUp
					FilPs = False
					btnAD(3).BackColor = BackUp
					SupLo = False
					btnAD(4).BackColor = BackUp
				End If
				
			Case 2			'A-Test
				' This mode uses ADEV 1. In that state, cases 3 and 4 below do nothing, and the
				' extras are forced off after either branch.
				If btnAD(2).BackColor = BackUp Then
					dbfl = 0
					DecHsGraph10.ADEV = 1
					Call BitOn((&H20), (&H5))
					Call BitOff((&H20), (&H6))
					btnAD(0).BackColor = BackUp
					btnAD(1).BackColor = BackUp
					btnAD(2).BackColor = Front
				Else
					dbfl = 1
					DecHsGraph10.ADEV = 0
					Call BitOff((&H20), (&H5))
					btnAD(2).BackColor = BackUp
				End If
				FilPs = False
				btnAD(3).BackColor = BackUp
				SupLo = False
				btnAD(4).BackColor = BackUp
				
			Case 3
				' Option 3 toggles bit 2 of ADEV. And 11 (binary 1011) clears it, so with ADEV 14
				' turning it off leaves 10.
				If DecHsGraph10.ADEV <> 1 Then
					If FilPs = False Then
						Call BitOn((&H20), (&H7))
						DecHsGraph10.ADEV = DecHsGraph10.ADEV Or 4
						btnAD(3).BackColor = Front
						FilPs = True
					Else
						Call BitOff((&H20), (&H7))
						DecHsGraph10.ADEV = DecHsGraph10.ADEV And 11 'not 4
						btnAD(3).BackColor = BackUp
						FilPs = False
					End If
				End If
				
			Case 4
				' Option 4 toggles bit 3. And 7 (binary 0111) clears it, so 14 becomes 6.
				If DecHsGraph10.ADEV <> 1 Then
					If SupLo = False Then
						Call BitOn((&H21), (&H0))
						DecHsGraph10.ADEV = DecHsGraph10.ADEV Or 8
						btnAD(4).BackColor = Front
						SupLo = True
					Else
						Call BitOff((&H21), (&H0))
						DecHsGraph10.ADEV = DecHsGraph10.ADEV And 7 'not 8
						btnAD(4).BackColor = BackUp
						SupLo = False
					End If
				End If
				
		End Select
		
		' AdSrg runs after every button, including the ones ignored in the ADEV 1 state, so the
		' hardware always gets the current fields.
		Call CheckMain.AdSrg()
	End Sub
	
	
	Private Sub spnClick_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnClick.ValueChanged
		DecHsGraph10.Clkt = CInt(spnClick.Value)
	End Sub
	
	Private Sub btnClick_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClick.Click
		If OpenFlag Then
			Call CheckMain.Cnt_Clik(DecHsGraph10.Clkt)
		End If
	End Sub
	
	'******************************* Relay Control *******************************
	Private Sub btnRly_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Green is the off colour here and red is on, and the colour is read back as the state.
        Dim Indx As Short
        Indx = CShort(CType(sender, Button).Tag)

        Dim BackUp = Color.Green
        Dim Front = Color.Red
		
		Select Case Indx
			Case 0, 1
				If btnRly(Indx).BackColor = BackUp Then
					' For buttons 0 and 1, the second argument is 2 ^ Indx, so they pass 1 and 2.
					Call BitOn((&H23), CShort(2 ^ Indx))
					btnRly(Indx).BackColor = Front
				Else
					Call BitOff((&H23), CShort(2 ^ Indx))
					btnRly(Indx).BackColor = BackUp
				End If
			Case 2
				' Buttons 2 and 3 are exclusive. Turning one on resets the other's colour, and
				' each sets its own pattern for 3 and 4 under &H23. Turning either off clears
				' both.
				If btnRly(2).BackColor = BackUp Then
					Call BitOff((&H23), (&H3))
					Call BitOn((&H23), (&H4))
					btnRly(2).BackColor = Front
					btnRly(3).BackColor = BackUp
				Else
					Call BitOff((&H23), (&H3))
					Call BitOff((&H23), (&H4))
					btnRly(2).BackColor = BackUp
				End If
			Case 3
				If btnRly(3).BackColor = BackUp Then
					Call BitOn((&H23), (&H3))
					Call BitOn((&H23), (&H4))
					btnRly(3).BackColor = Front
					btnRly(2).BackColor = BackUp
				Else
					Call BitOff((&H23), (&H3))
					Call BitOff((&H23), (&H4))
					btnRly(3).BackColor = BackUp
				End If
		End Select
	End Sub
	
	Private Sub txtRlay_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtRlay.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			' The text is read as hex by prefixing "&H", so "1F" gives 31. The full relay value is
			' sent at once, separate from the per-button toggles above.
			DecHsGraph10.Rydt = CShort(Val("&H" & txtRlay.Text))
			Call CheckMain.Cnt_Rly(DecHsGraph10.Rydt)
		End If
	End Sub
	
	
	'****************************** Iomon Button Click *****************************
	Private Sub btnIoMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIoMon.Click
        Dim BackUp, Front As System.Drawing.Color
		BackUp = System.Drawing.Color.Blue
        Front = Color.Yellow
		' Blue means monitoring is off. While it runs, Terminal and Close are disabled, so the
		' connection cannot be closed while FrIomUSB's timer is polling.
		If btnIoMon.BackColor = BackUp Then
			DecHsGraph10.Iomf = True
			Call CheckMain.PutIOview()
			FrIomUSB.TimIOM.Enabled = True
			btnIoMon.BackColor = Front
			cmdTerminal.Enabled = False
			cmdClose.Enabled = False
			
		Else
			DecHsGraph10.Iomf = False
			Call CheckMain.PutIOview()
			btnIoMon.BackColor = BackUp
			FrIomUSB.TimIOM.Enabled = False
			cmdTerminal.Enabled = True
			cmdClose.Enabled = True
		End If
	End Sub
	
	Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
		' USB_Open reports success through erf. Only erf = 0 continues; otherwise OpenFlag stays
		' False and the controls remain disabled.
		USB_Open()
		
		If erf = 0 Then
			' OpenFlag must be set before InitAllFunction, so that the spinner handlers fired by
			' its value changes forward to the hardware.
			OpenFlag = True
			Err.Clear()
			cmdOpen.Enabled = False
			cmdClose.Enabled = True
			Call InitAllFunction()
			FilPs = False
			SupLo = False
			Call SetEnbDisEn(True)
			Call SaveMode()
		End If
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		' OpenFlag is cleared after closing, so handlers that check it stop sending.
		USB_Close()
		OpenFlag = False
		cmdOpen.Enabled = True
		cmdClose.Enabled = False
		cmdOpen.Enabled = True
		cmdClose.Enabled = False
		Call SetEnbDisEn(False)
	End Sub
	
	'********************* Control of the Enable or Disable *********************
	Private Sub SetEnbDisEn(ByVal opn As Boolean)
		' Both branches list the same controls. A control added to the form must go in both, or it
		' would stay usable after close or stay disabled after open.
		If opn Then
			cmdOpen.Enabled = False
			cmdClose.Enabled = True
			cmbDTMF.Enabled = True
			cmbFreq1.Enabled = True
			cmbFreq2.Enabled = True
			cmbADSL.Enabled = True
			cmbADCH.Enabled = True
			cmbADRG.Enabled = True
			btnAD(0).Enabled = True
			btnAD(1).Enabled = True
			btnAD(2).Enabled = True
			btnAD(3).Enabled = True
			btnAD(4).Enabled = True
			btnSW(0).Enabled = True
			btnSW(1).Enabled = True
			btnSW(2).Enabled = True
			btnSW(3).Enabled = True
			cmbVolume1.Enabled = True
			cmbVolume2.Enabled = True
			spnBellV.Enabled = True
			spnDAvolt.Enabled = True
			cmbDAchannel.Enabled = True
			spnLineCur.Enabled = True
			btnIoMon.Enabled = True
			btnIoMon.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
			btnDir(0).Enabled = True
			btnDir(1).Enabled = True
			btnDir(2).Enabled = True
			btnDir(3).Enabled = True
			btnDir(4).Enabled = True
			btnDir(5).Enabled = True
			btnDir(6).Enabled = True
			btnDir(7).Enabled = True
			btnDir(8).Enabled = True
			btnDir(9).Enabled = True
			btnDir(10).Enabled = True
			btnDir(11).Enabled = True
			btnDir(12).Enabled = True
			btnDir(13).Enabled = True
			btnDir(14).Enabled = True
			btnDir(15).Enabled = True
			btnClick.Enabled = True
			spnClick.Enabled = True
			txtRlay.Enabled = True
			btnRly(0).Enabled = True
			btnRly(1).Enabled = True
			btnRly(2).Enabled = True
			btnRly(3).Enabled = True
			cmdTerminal.Enabled = True
			' Starting Timer1 here begins A/D polling only once the device is open. The else
			' branch stops it.
			Timer1.Enabled = True
			
		Else
			cmdOpen.Enabled = True
			cmdClose.Enabled = False
			cmbDTMF.Enabled = False
			cmbFreq1.Enabled = False
			cmbFreq2.Enabled = False
			cmbADSL.Enabled = False
			cmbADCH.Enabled = False
			cmbADRG.Enabled = False
			btnAD(0).Enabled = False
			btnAD(1).Enabled = False
			btnAD(2).Enabled = False
			btnAD(3).Enabled = False
			btnAD(4).Enabled = False
			btnSW(0).Enabled = False
			btnSW(1).Enabled = False
			btnSW(2).Enabled = False
			btnSW(3).Enabled = False
			cmbVolume1.Enabled = False
			cmbVolume2.Enabled = False
			spnBellV.Enabled = False
			spnDAvolt.Enabled = False
			cmbDAchannel.Enabled = False
			spnLineCur.Enabled = False
			btnIoMon.Enabled = False
			btnIoMon.BackColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
			btnDir(0).Enabled = False
			btnDir(1).Enabled = False
			btnDir(2).Enabled = False
			btnDir(3).Enabled = False
			btnDir(4).Enabled = False
			btnDir(5).Enabled = False
			btnDir(6).Enabled = False
			btnDir(7).Enabled = False
			btnDir(8).Enabled = False
			btnDir(9).Enabled = False
			btnDir(10).Enabled = False
			btnDir(11).Enabled = False
			btnDir(12).Enabled = False
			btnDir(13).Enabled = False
			btnDir(14).Enabled = False
			btnDir(15).Enabled = False
			btnClick.Enabled = False
			spnClick.Enabled = False
			txtRlay.Enabled = False
			btnRly(0).Enabled = False
			btnRly(1).Enabled = False
			btnRly(2).Enabled = False
			btnRly(3).Enabled = False
			cmdTerminal.Enabled = False
			Timer1.Enabled = False
			
		End If
		
	End Sub
	
	'***************************** InitAllFunction *******************************
	Private Sub InitAllFunction()
		Dim n As Short, FreqDat(20) As String
		
		' Port initialisation comes first; every CheckMain call below depends on it.
		Call PortInit(0)
		
		cmbDTMF.Items.Clear()
		For n = 1 To 12
			cmbDTMF.Items.Add((DtmfNtoS(n)))
		Next n
		' Selects the third DTMF entry as the default.
		cmbDTMF.SelectedIndex = 2
		DecHsGraph10.Dtmf = DtmfStoN(cmbDTMF.Text)
		
		FreqDat(0) = "100"
		FreqDat(1) = "200"
		FreqDat(2) = "300"
		FreqDat(3) = "600"
		FreqDat(4) = "1000"
		FreqDat(5) = "1200"
		FreqDat(6) = "2000"
		FreqDat(7) = "3000"
		cmbFreq1.Items.Clear()
		For n = 0 To 7
			cmbFreq1.Items.Add((FreqDat(n)))
		Next n
		' The default is index 4 ("1000"). The list feeds Frq1 through Val of the chosen string.
		cmbFreq1.SelectedIndex = 4
		DecHsGraph10.Frq1 = CShort(Val(FreqDat(cmbFreq1.SelectedIndex)))
		Call CheckMain.Cnt_Os1(DecHsGraph10.Frq1)
		
		FreqDat(0) = "20"
		FreqDat(1) = "40"
		FreqDat(2) = "100"
		FreqDat(3) = "200"
		FreqDat(4) = "300"
		FreqDat(5) = "600"
		FreqDat(6) = "1000"
		FreqDat(7) = "2000"
		cmbFreq2.Items.Clear()
		For n = 0 To 7
			cmbFreq2.Items.Add((FreqDat(n)))
		Next n
		cmbFreq2.SelectedIndex = 0
		DecHsGraph10.Frq2 = CShort(Val(FreqDat(cmbFreq2.SelectedIndex)))
		Call CheckMain.Cnt_Os2(DecHsGraph10.Frq2)
		
		' The same array is reused for the level strings. "-∞" at index 8 becomes -66 through
		' StrToDB.
		FreqDat(0) = "+10"
		FreqDat(1) = "0"
		FreqDat(2) = "-10"
		FreqDat(3) = "-20"
		FreqDat(4) = "-30"
		FreqDat(5) = "-40"
		FreqDat(6) = "-50"
		FreqDat(7) = "-60"
		FreqDat(8) = "-∞"
		cmbVolume1.Items.Clear()
		For n = 0 To 8
			cmbVolume1.Items.Add((FreqDat(n)))
		Next n
		' The defaults are "-30" for the first level and "-∞" (-66) for the second, and both are
		' sent in one Cnt_Vol call.
		cmbVolume1.SelectedIndex = 4
		DecHsGraph10.dBm1 = StrToDB(FreqDat(cmbVolume1.SelectedIndex))
		cmbVolume2.Items.Clear()
		For n = 0 To 8
			cmbVolume2.Items.Add((FreqDat(n)))
		Next n
		cmbVolume2.SelectedIndex = 8
		DecHsGraph10.dBm2 = StrToDB(FreqDat(cmbVolume2.SelectedIndex))
		Call CheckMain.Cnt_Vol(DecHsGraph10.dBm1, DecHsGraph10.dBm2)
		
		FreqDat(0) = "A"
		FreqDat(1) = "C"
		FreqDat(2) = "D"
		FreqDat(3) = "E"
		FreqDat(4) = "F"
		FreqDat(5) = "G"
		FreqDat(6) = "H"
		cmbDAchannel.Items.Clear()
		For n = 0 To 6
			cmbDAchannel.Items.Add((FreqDat(n)))
		Next n
		cmbDAchannel.SelectedIndex = 0
		' &HC0 is 192. Assigning it may also fire spnDAvolt_ValueChanged, since OpenFlag is
		' already True.
		spnDAvolt.Value = &HC0
		DecHsGraph10.DaDat = CShort(spnDAvolt.Value)
		DecHsGraph10.DaAdr = Asc(cmbDAchannel.Text) - 65
		Call CheckMain.Cnt_DA(DecHsGraph10.DaAdr, DecHsGraph10.DaDat)
		
		spnBellV.Value = &H32
		DecHsGraph10.DaDat = CShort(spnBellV.Value)
		' The bell level is sent straight to address 1 rather than through DaAdr, so DaAdr keeps
		' the D/A channel chosen above.
		Call CheckMain.Cnt_DA(1, DecHsGraph10.DaDat)
		
		
		'A/D CH SL RG
		cmbADSL.Items.Clear()
		cmbADCH.Items.Clear()
		For n = 0 To 7
			' Hex(n) for 0 to 7 gives the same characters as decimal, so Val in the handlers reads
			' them back unchanged.
			cmbADSL.Items.Add((Hex(n)))
			cmbADCH.Items.Add((Hex(n)))
		Next n
		cmbADSL.SelectedIndex = 0
		DecHsGraph10.ADSL = CShort(Val(cmbADSL.Text))
		
		' The defaults are SL 0, channel 7 and range 1. AdSrg is then called once with ADEV 0.
		cmbADCH.SelectedIndex = 7
		DecHsGraph10.ADCH = CShort(Val(cmbADCH.Text))
		
		cmbADRG.Items.Clear()
		For n = 0 To 3
			cmbADRG.Items.Add((Hex(n)))
		Next n
		cmbADRG.SelectedIndex = 1
		DecHsGraph10.ADRG = CShort(Val(cmbADRG.Text))
		
		DecHsGraph10.ADEV = 0
		Call CheckMain.AdSrg()
		
		' The A/D buttons are set to the base-mode look, matching ADEV 0 and dbfl 1, so the first
		' click behaves as btnAD_Click expects.
		dbfl = 1
		Dim BackUp As System.Drawing.Color = System.Drawing.Color.Blue
		Dim Front As System.Drawing.Color = Color.Red
		btnAD(0).BackColor = Front
		btnAD(1).BackColor = BackUp
		btnAD(2).BackColor = BackUp
		
		' Dtmf is assigned again from Val of the displayed text before it is sent with the switch
		' settings.
		DecHsGraph10.Dtmf = CShort(Val(cmbDTMF.Text))
		
		DecHsGraph10.Sw1 = 2
		DecHsGraph10.Sw2 = 2
		Call DispSW(DecHsGraph10.Sw1, DecHsGraph10.Sw2)
		
		Call CheckMain.Cnt_MfSw(DecHsGraph10.Sw1, DecHsGraph10.Sw2, DecHsGraph10.Dtmf)
		
        spnLineCur.Value = &HC2 'C2H= 10.365mA
        DecHsGraph10.Curt = CShort(spnLineCur.Value)
        Call CheckMain.Cnt_Current(DecHsGraph10.Curt)
		
		'''''''''''Set to the numeric value of directional
		DecHsGraph10.AgDir = &H8080S
		' The direction value is shown first and then sent.
		Call DispDir(DecHsGraph10.AgDir)
		Call CheckMain.Cnt_Dir(DecHsGraph10.AgDir)
		
		' The reading label gets a placeholder until the first timer tick. The relay text "000" is
		' parsed as hex to 0 and applied with ContRelay.
		lblAdValue.Text = "-000"
		txtRlay.Text = "000"
        DecHsGraph10.Rydt = CShort(Val("&H" & (txtRlay.Text)))
        Call ContRelay(DecHsGraph10.Rydt)
	End Sub
	
	'*******************Open the Current the Mode Data *****************
	Public Sub GetModeData()
        Dim n, x, y As Integer
		
		' Any failure, including a missing file at GetAttr, jumps to when_err. That shows a
		' message and resumes at merr, so the file is closed and error handling is reset on every
		' path.
		On Error GoTo when_err
		n = GetAttr("CurMode.dat")
		n = FreeFile()
		' The relative name resolves against the current directory. The file holds the top
		' position first and then the left.
		FileOpen(n, "CurMode.dat", OpenMode.Input)
		Input(n, y)
		Input(n, x)
		Me.Top = y
		Me.Left = x
		
merr: 
		FileClose(n)
		On Error GoTo 0
		Exit Sub
		
		
when_err: 
		MsgBox("Open Current Mode Data Error!")
		Resume merr
	End Sub
End Class
