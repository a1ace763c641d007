' Shows the bits of I/O bytes as rows of "0 " and "1 " text in two arrays of four labels, and lets
' a click on a bit cell turn that bit on or off. A 100 ms timer calls mduDevice.GetIOBlockData and
' compares each byte of DecHsGraph10.DTiom with the copy kept in DTiomS. It rewrites only the
' 16-character row of a byte that changed, and GetIOstr both builds that row and updates the copy.
' PTiom selects the layout: a base of &H10 or &H30 shows the base block and the block &H10 above
' it, while 0 packs sixteen consecutive bytes three to a label through GetZeroDsp and PutZeroDsp.
' Changing the base through Option1 calls DspIomTitle and then SetDefDsp, which zeroes both the
' labels and DTiomS so that the next tick redraws every non-zero byte.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class FrIomUSB
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Last value drawn for each byte: the first index is the byte (0 to 7), the second matches
	''' DTiom's second index, and the third is 0 for the block at PTiom and 1 for the block &amp;H10
	''' above it.
	''' </summary>
	Private DTiomS(7, 1, 1) As Short ' Before data
	''' <summary>
	''' 0 selects the packed layout, and &amp;H10 or &amp;H30 select the two-block layout; handlers
	''' test it as a Boolean.
	''' </summary>
	Private PTiom As Short ' Base Port number
	Private TLiom As String ' Title for strings
	'2.0003  ADD
	Private PS(3) As Short ' 2.0003
	'2.0003  end
	Private Ciom, Giom, Iiom, Jiom, Kiom As Short
	''' <summary>
	''' GetIOstr overwrites Diom in place with the Mid statement, which never changes length, so
	''' Diom must already hold 16 characters before the first tick.
	''' </summary>
	Private Diom, Biom As String
	Private Daom As Short
	
	Private Sub FrIomUSB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TLiom = "   Output & Input Port Viewer"
		Me.Text = TLiom
		Call SetDefDsp()
		' The timer starts only after SetDefDsp has zeroed DTiomS, so the first tick draws every
		' non-zero byte.
		PTiom = 16
		TimIOM.Interval = 100
		TimIOM.Enabled = True
		Diom = "                " ' 16 SPACE
		Biom = "                                                " ' 48 Space
		Dim i As Short
		For i = 0 To 3
			Label1.Item(i).Enabled = True
			Label2.Item(i).Enabled = True
		Next 
		Err.Clear()
		' Opens level with the main form, 10 units to its right.
		Me.Top = FrmAdjUsb.Top
		Me.Left = FrmAdjUsb.Left + FrmAdjUsb.Width + 10
	End Sub
	
	Private Sub FrIomUSB_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' Polling stops before the main form's controls are handed back.
		TimIOM.Enabled = False
		Iomf = False
		TimIOM.Enabled = False
		With FrmAdjUsb
			.cmdTerminal.Enabled = True
			Iomf = True
			.btnIoMon.BackColor = System.Drawing.Color.Blue
			.cmdClose.Enabled = True
		End With
		' Cancel is written back unchanged, so this handler never stops the close.
		eventArgs.Cancel = Cancel
	End Sub
	
	Public Sub SetDefDsp()
		Dim i As Short
		Dim j As Short
		Dim k As Short
		Dim h As Short
		Dim DefDsps As String
		DefDsps = "" ' Display Default setting string
		PS(0) = 0
		PS(1) = 3
		PS(2) = 16
		PS(3) = 19
		' 24 pairs make 48 characters, which is three rows of 8 bits; GetIOstr and the click
		' handlers index this text by row*16 + bit*2.
		For i = 0 To 23
			DefDsps = DefDsps & "0 "
		Next 
		For i = 0 To 3
			Label1.Item(i).Text = DefDsps
			Label2.Item(i).Text = DefDsps
		Next 
		' DTiomS is zeroed to match the all-zero text, which keeps the change test consistent.
		For j = 0 To 1
			For i = 0 To 7
				For k = 0 To 1
					DTiomS(i, j, k) = 0
				Next 
			Next 
		Next 
		
	End Sub
	
	Private Sub Label1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		' Hit-testing is done in twips.
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
		Dim b As String
		Dim Xw, Yw As Single
		Dim Xi, Yi As Single
		Dim i As Short
		Dim FX, FY As Short
		Dim Wi, Hi As Single
		i = Label1.GetIndex(eventSender)
		Wi = 152 : Hi = 180
		' The grid origin is 80 twips right and 50 down, and each cell is 152 wide and 180 high.
		' For example, a click at (400, 300) gives Xi 320 and Yi 250, so Xw = 2 and Yw = 1: bit 2
		' of row 1.
		Xi = (X - 80) : Yi = (Y - 50) ' TwipsPerPixelY
		Xw = Xi \ Wi
		' FX and FY start at 0 and become -1 only inside the 8-by-3 grid, so their And is non-zero
		' only when both tests pass.
		If 0 <= Xw And Xw <= 7 Then FX = -1
        Yw = Yi \ Hi
		If 0 <= Yw And Yw <= 2 Then FY = -1
		If (FX And FY) Then
			b = Label1.Item(i).Text
			' With a base, the port is PTiom + PS(i) + row; for example, &H10, Label1(3), row 1
			' gives 16+19+1 = 36. With base 0, Label1(2) row 2 gives 2*3+2 = 8.
			If PTiom Then
				' A cell showing "0 " is turned on, and any other text turns it off.
				If Mid(b, Yw * 16 + Xw * 2 + 1, 2) = "0 " Then
					Call BitOn(PTiom + PS(i) + Yw, Xw)
				Else
					Call BitOff(PTiom + PS(i) + Yw, Xw)
				End If
			Else
				If Mid(b, Yw * 16 + Xw * 2 + 1, 2) = "0 " Then
					Call BitOn(PTiom + i * 3 + Yw, Xw)
				Else
					Call BitOff(PTiom + i * 3 + Yw, Xw)
				End If
			End If
			' b is never altered, so the label keeps the old bit until a timer tick reads the
			' changed byte.
			Label1.Item(i).Text = b
			Beep()
		End If
	End Sub
	
	Private Sub Label2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)
        Dim Xi, Yi As Single
		Dim b As String
		Dim Xw, Yw As Single
		Dim Wi, Hi As Single
		Dim FX, FY As Short
		Dim i As Short
		i = Label2.GetIndex(eventSender)
		' 2.0003  ADD
		If PTiom Then Exit Sub
		If i = 2 Or i = 3 Then Exit Sub
		Wi = 152 : Hi = 180
		Xi = (X - 80) : Yi = (Y - 50) ' TwipsPerPixelY
		Xw = Xi \ Wi
		If 0 <= Xw And Xw <= 7 Then FX = -1
		Yw = Yi \ Hi
		If 0 <= Yw And Yw <= 2 Then FY = -1
		If (i = 1) And (Yw = 1 Or Yw = 2) Then Exit Sub
		If ((FX And FY)) Then
			b = Label2.Item(i).Text
			If Mid(b, Yw * 16 + Xw * 2 + 1, 2) = "0 " Then
				' For example, Label2(0) row 2 gives 0+2+12 = 14, and Label2(1) row 0 gives 3+0+12
				' = 15.
				Call BitOn(PTiom + i * 3 + Yw + 12, Xw)
			Else
				Call BitOff(PTiom + i * 3 + Yw + 12, Xw)
			End If
			Label2.Item(i).Text = b
            Beep()
		End If
	End Sub
	
	Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' Fires for both the button being cleared and the one being set; only the set one acts,
        ' and any index other than 0 or 1 leaves Ciom 0 and changes nothing.
        If eventSender.Checked Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            Ciom = 0
            If Index = 0 Then
                PTiom = &H10S : Ciom = -1
            ElseIf Index = 1 Then
                PTiom = &H30S : Ciom = -1
            End If
            If Ciom = -1 Then
                Call DspIomTitle()
                Call SetDefDsp()
            End If
        End If
	End Sub
	
	Private Sub TimIOM_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimIOM.Tick
        Dim Nowstr As String
        Dim PTiomx As Short
        If PTiom Then
            ' Half 0 of this block goes to Label1(0) and Label1(1) and half 1 goes to Label2(0)
            ' and Label2(1), compared against DTiomS(..., 0).
            Call mduDevice.GetIOBlockData(PTiom)
            Nowstr = Label1.Item(0).Text
            Ciom = 0
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 0) Then
                    ' Byte Iiom replaces row Iiom of the text, starting at character Iiom*16+1.
                    Mid(Nowstr, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 0, 0)
                    Ciom = -1
                End If
            Next
            ' A label is reassigned only when at least one of its rows changed.
            If Ciom = -1 Then
                Label1.Item(0).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label1.Item(1).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 0) Then
                    Mid(Nowstr, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 0, 0)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then
                Label1.Item(1).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label2.Item(0).Text
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 0) Then
                    Mid(Nowstr, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 1, 0)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then
                Label2.Item(0).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label2.Item(1).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 0) Then
                    Mid(Nowstr, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 1, 0)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then Label2.Item(1).Text = Nowstr
            ' 3rd line
            PTiomx = PTiom + &H10S
            ' This second read refills DTiom, so the first block has to be drawn before it; the
            ' results go to the labels at index 2 and 3 and to DTiomS(..., 1).
            Call mduDevice.GetIOBlockData(PTiomx)
            Nowstr = Label1.Item(2).Text
            Ciom = 0
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 1) Then
                    Mid(Nowstr, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 0, 1)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then
                Label1.Item(2).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label1.Item(3).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 1) Then
                    Mid(Nowstr, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 0, 1)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then
                Label1.Item(3).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label2.Item(2).Text
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 1) Then
                    Mid(Nowstr, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 1, 1)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then
                Label2.Item(2).Text = Nowstr
                Ciom = 0
            End If
            Nowstr = Label2.Item(3).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 1) Then
                    Mid(Nowstr, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 1, 1)
                    Ciom = -1
                End If
            Next
            If Ciom = -1 Then Label2.Item(3).Text = Nowstr
        Else
            'Zero Start
            Call mduDevice.GetIOBlockData(PTiom)
            ' Walks the 16 bytes as half 0 bytes 0 to 7 and then half 1 bytes 0 to 7.
            Iiom = 0 : Jiom = 0
            Do
                If DecHsGraph10.DTiom(Iiom, Jiom) <> DTiomS(Iiom, Jiom, 0) Then ' Check Modif
                    ' GetZeroDsp returns the text of the label holding this byte and sets Kiom, by
                    ' reference, to its row; the Mid offset then depends on that row.
                    Nowstr = GetZeroDsp(Iiom, Jiom, Kiom)
                    Mid(Nowstr, Kiom * 16 + 1, 16) = GetIOstr(Iiom, Jiom, 0)
                    Call PutZeroDsp(Iiom, Jiom, Nowstr)
                End If
                Iiom = Iiom + 1
                ' After byte 7 of half 0, the walk moves to byte 0 of half 1, and the loop ends
                ' after byte 7 of half 1.
                If Iiom = 8 And Jiom = 0 Then Iiom = 0 : Jiom = 1
            Loop Until (Iiom = 8 And Jiom = 1)
            'Zero End
        End If
		
	End Sub
	
	''' <summary>
	''' Bit 0 is leftmost; for example, a byte of 5 gives "1 0 1 0 0 0 0 0 ". The byte is also
	''' stored in DTiomS(i, j, k), so the next tick skips it until it changes again.
	''' </summary>
	Public Function GetIOstr(ByVal i As Short, ByVal j As Short, ByVal k As Short) As String
		Dim h As Short
		For Giom = 0 To 7
			If DecHsGraph10.DTiom(i, j) And (2 ^ Giom) Then
				Mid(Diom, Giom * 2 + 1, 2) = "1 "
			Else
				Mid(Diom, Giom * 2 + 1, 2) = "0 "
			End If
		Next 
		DTiomS(i, j, k) = DecHsGraph10.DTiom(i, j)
		GetIOstr = Diom
	End Function
	
	Public Sub DspIomTitle()
		Dim CC1, CC2 As Integer
		Dim x As Short
		Dim Xd(0 To 3, 0 To 1) As String
		' 2.0003  Mod here
		Select Case PTiom
			Case &H10S, &H30S
				For x = 0 To 2 Step 2
					' x \ 2 selects the base block or the one &H10 above; for &H10 this gives
					' "10", "13", "20" and "23".
					Xd(x, 0) = Hex(PTiom + (x \ 2) * 16)
					Xd(x, 1) = Xd(x, 0)
					Xd(x + 1, 0) = Hex(PTiom + 3 + (x \ 2) * 16)
					Xd(x + 1, 1) = Xd(x + 1, 0)
				Next 
				' The OLE colours are blue-green-red, so &HFFFF is yellow for Label1 and &HFFFF00
				' is cyan for Label2.
				CC1 = &HFFFF
				CC2 = &HFFFF00
			Case 0
				' Each name gives the hex offset of the first of the three bytes that label shows.
				Xd(0, 0) = "U-00" : Xd(1, 0) = "U-03" : Xd(2, 0) = "U-06" : Xd(3, 0) = "U-09"
				Xd(0, 1) = "U-0C" : Xd(1, 1) = "U-0F" : Xd(2, 1) = "U-**" : Xd(3, 1) = "U-**"
				CC1 = &HFFFFFF : CC2 = CC1
			' Any other base leaves the titles and colours as they were.
			Case Else
				Exit Sub
		End Select
		For x = 0 To 3 Step 2
			Label3.Item(x).Text = Xd(x, 0)
			Label1.Item(x).ForeColor = System.Drawing.ColorTranslator.FromOle(CC1)
			Label2.Item(x).ForeColor = System.Drawing.ColorTranslator.FromOle(CC2)
			Label3.Item(x + 1).Text = Xd(x, 0)
			Label1.Item(x + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(CC1)
			Label2.Item(x + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(CC2)
		Next 	
	End Sub
	
	''' <summary>
	''' Maps a byte of the packed layout to its label, setting k to the row. Half 0 bytes 0-2, 3-5
	''' and 6-7 go to Label1(0), Label1(1) and the top of Label1(2); half 1 byte 0 finishes
	''' Label1(2), bytes 1-3 fill Label1(3), 4-6 fill Label2(0), and 7 starts Label2(1). For
	''' example, half 1 byte 5 maps to Label2(0) with k = 1.
	''' </summary>
	Public Function GetZeroDsp(ByRef i As Short, ByRef j As Short, ByRef k As Short) As String
		Dim RtnZDF As String
		RtnZDF = ""
		Select Case j
			Case 0
				Select Case i
					Case 0 To 2
						RtnZDF = Label1.Item(0).Text
						k = i
					Case 3 To 5
						RtnZDF = Label1.Item(1).Text
						k = i - 3
					Case 6 To 7
						RtnZDF = Label1.Item(2).Text
						k = i - 6
				End Select
			Case 1
				Select Case i
					Case 0
						RtnZDF = Label1.Item(2).Text
						k = 2
					Case 1 To 3
						RtnZDF = Label1.Item(3).Text
						k = i - 1
					Case 4 To 6
						RtnZDF = Label2.Item(0).Text
						k = i - 4
					Case 7
						RtnZDF = Label2.Item(1).Text
						k = 0
				End Select
		End Select
		GetZeroDsp = RtnZDF
    End Function
    ''' <summary>
    ''' Must follow the same mapping as GetZeroDsp, or a row would be written to a label other than
    ''' the one it was read from.
    ''' </summary>
    Public Sub PutZeroDsp(ByRef i As Short, ByRef j As Short, ByVal RtnZDs As String)
        Select Case j
            Case 0
                Select Case i
                    Case 0 To 2
                        Label1.Item(0).Text = RtnZDs
                    Case 3 To 5
                        Label1.Item(1).Text = RtnZDs
                    Case 6 To 7
                        Label1.Item(2).Text = RtnZDs
                End Select
            Case 1
                Select Case i
                    Case 0
                        Label1.Item(2).Text = RtnZDs
                    Case 1 To 3
                        Label1.Item(3).Text = RtnZDs
                    Case 4 To 6
                        Label2.Item(0).Text = RtnZDs
                    Case 7
                        Label2.Item(1).Text = RtnZDs
                End Select
        End Select
        DTiomS(i, j, 0) = DecHsGraph10.DTiom(i, j)
    End Sub
End Class
