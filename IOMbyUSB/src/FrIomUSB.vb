' Shows the bits of digital I/O ports as rows of "0 " and "1 " text in two arrays of four labels,
' and a click on a cell sets or clears that bit. cmdOpen_Click opens the USB link and starts
' TimIOM. Each tick calls GetIOBlockData to fill DecHsGraph10.DTiom, compares it with the DTiomS
' snapshot, and redraws only the 16-character rows that changed. GetIOstr formats a row and also
' updates the snapshot. PTiom picks the layout: a nonzero base shows two blocks (base and
' base+&H10), while zero shows sixteen consecutive ports through GetZeroDsp and PutZeroDsp.
' Option1 changes PTiom and then must reset the labels and the snapshot together.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class FrIomUSB
	Inherits System.Windows.Forms.Form
	'----------------------------
	'|  Form FrIomUSB 1993/10/29 |
	'----------------------------
	'****************************************************
	'*                                                  *
	'*       Decoder Option Hs Digital-I/O Window       *
	'*                                                  *
	'****************************************************
	'i , j, k: For     ( 1--i )       ( 1--j )       ( 1--k )
	Dim DTiomS(7, 1, 1) As Short 'Data table
	''' <summary>
	''' Set to 16 at load and to &amp;H10 or &amp;H30 by Option1. A value of zero switches the tick
	''' and both click handlers to the sixteen-port layout.
	''' </summary>
	Dim PTiom As Short 'Active Port Address
	Dim TLiom As String 'Title String Save Area
	''' <summary>
	''' Port offset of the first row shown by each Label1 index, filled in SetDefDsp.
	''' </summary>
	Dim PS(3) As Short 'Port Disp Shift table
	''' <summary>
	''' Set to -1 when any row of the label being built has changed, and cleared before the next
	''' label is checked.
	''' </summary>
	Dim Ciom As Short 'Changed Flag
	Dim Giom As Short 'Loop Counter
	Dim Iiom As Short 'Loop Counter  (Active Port)
	Dim Jiom As Short 'Loop Counter  (All Port)
	Dim Kiom As Short 'Loop Counter

	''' <summary>
	''' Form-level buffer that GetIOstr formats into. Procedures that declare their own Diom shadow
	''' it and do not touch this one.
	''' </summary>
	Dim Diom As String
    Dim Biom As String
    Dim Daom As Short
    Private Sub FrIomUSB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TLiom = "   Output & Input Port Viewer" 'Title-Text Setting
        Me.Text = TLiom

        SetDefDsp() 'Port Disp Default Setting

        PTiom = 16 'Active port Default Setting
        TimIOM.Interval = 100 '<---   Scan Interval Time Default Setting
        TimIOM.Enabled = False
        cmdClose.Enabled = False
        cmdOutClr.Enabled = False
        ' Reuses the close handler to put the form in its closed state: labels, timer and buttons
        ' are disabled, and OpenFlag is cleared.
        cmdClose_Click(cmdClose, New System.EventArgs())

        'IOMx digitaal I/O repersentation tables initialization --- 1993/10/01
        Diom = "                " 'DSP room temporary
        Biom = "                                                " 'IOM buff temporary

ErrorOpen: 'Error OpenLabel
        Exit Sub

Err_FrIomUSB_Load:
        Resume Next

    End Sub

	Private Sub FrIomUSB_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

		' The timer is stopped before closing so that no tick reads ports after USB_Close.
		TimIOM.Enabled = False
		If OpenFlag = True Then
			USB_Close()
		End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub cmdOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOpen.Click
        Dim Iiom As Short
        USB_Open()
        ' A nonzero erf from USB_Open leaves the form closed, with the timer still off.
        If erf <> 0 Then
            '"USBxRS-I/F オープンエラー!!"
            Exit Sub
        End If
        OpenFlag = True
        cmdOpen.Enabled = False
        cmdClose.Enabled = True
        For Iiom = 0 To 3
            Label1(Iiom).Enabled = True
            Label2(Iiom).Enabled = True
        Next Iiom
        Err.Clear()
        cmdOutClr.Enabled = True
        ' Polling starts only after OpenFlag and the controls are set up.
        TimIOM.Enabled = True


    End Sub

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Dim Iiom As Short
		USB_Close()
		OpenFlag = False
		cmdOpen.Enabled = True
		cmdClose.Enabled = False
		' Stopping the timer keeps ticks from reading ports once the link is closed.
		TimIOM.Enabled = False
		
		For Iiom = 0 To 3
			Label1(Iiom).Enabled = False
			Label2(Iiom).Enabled = False
		Next Iiom
		cmdOutClr.Enabled = False
	End Sub
    Private Sub cmdOutClr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOutClr.Click
        AllOutClear()
    End Sub
    '--------------------------------------
	' FORM Optionset Start(Initial) Dsp --
	'--------------------------------------
	Public Sub SetDefDsp()
		Dim Iiom As Short
		Dim Liom As String
		Dim Jiom As Short
		Dim Kiom As Short
		Liom = ""
		' For PTiom=16, Label1(0) to Label1(3) begin at ports 16, 19, 32 and 35. Labels 2 and 3
		' fall in the second block at PTiom+&H10.
		PS(0) = 0
		PS(1) = 3
		PS(2) = 16
		PS(3) = 19
		' 24 copies of "0 " give 48 characters, which is three 16-character rows, one port per
		' row.
		For Iiom = 0 To 23
			Liom = Liom & "0 "
		Next Iiom
		For Iiom = 0 To 3
			Label1(Iiom).Text = Liom
			Label2(Iiom).Text = Liom
		Next Iiom
		' Zeroing the snapshot to match the all-zero text means the next tick redraws exactly the
		' ports whose value is nonzero.
		For Jiom = 0 To 1
			For Iiom = 0 To 7
				For Kiom = 0 To 1
					DTiomS(Iiom, Jiom, Kiom) = 0
				Next Kiom
			Next Iiom
		Next Jiom
	End Sub
	'---------------------
	' Active Port Change
	'---------------------
	Private Sub Label1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
		Dim Button As Short = eventArgs.Button \ &H100000
		Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
		Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
		Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

		Dim Diom As String
		Dim BKwx As Single
		Dim BKwy As Single
		Dim BKix As Short
		Dim BKiy As Short
		Dim BKFx As Short
		Dim BKFy As Short
		Dim Xiom As Single
		Dim Yiom As Single
		Dim BLiom As Short
		Dim Piom As Single
		Dim Qiom As Single

        BLiom = Label1.GetIndex(eventSender)
        ' Cells start 80 twips right and 50 twips down inside the label, and each cell is 152
        ' twips wide and 180 high.
        Xiom = 152 : Yiom = 180 : Piom = X - 80 : Qiom = Y - 50

        ' The \ operator rounds to a whole number and truncates toward zero. So X=400 gives
        ' 320\152 = 2 (column 2), and a point up to 151 twips left of the origin still yields
        ' column 0. BKFx stays 0 outside columns 0 to 7.
        BKwx = Piom \ Xiom : If 0 <= BKwx And BKwx <= 7 Then BKFx = -1
        BKwy = Qiom \ Yiom : If 0 <= BKwy And BKwy <= 2 Then BKFy = -1

        ' Both flags are -1 only when the click lands inside the 8-by-3 grid.
        If (BKFx And BKFy) Then
            Diom = Label1(BLiom).Text
            If PTiom Then
                ' Row and column select one two-character cell. For row 1, column 2 the cell
                ' starts at 1*16 + 2*2 + 1 = 21.
                If Mid(Diom, BKwy * 16 + BKwx * 2 + 1, 2) = "0 " Then
                    ' For example, PTiom=16 on Label1(2) row 1 gives port 16+16+1 = 33. In both
                    ' branches BitOn and BitOff get the port first and the bit second, whatever
                    ' the variable names suggest.
                    BKix = PTiom + PS(BLiom) + BKwy
                    BKiy = CInt(BKwx)
                    BitOn(BKix, BKiy)
                Else
                    BKiy = PTiom + PS(BLiom) + BKwy
                    BKix = CInt(BKwx)
                    BitOff(BKiy, BKix)
                End If
            Else
                If Mid(Diom, BKwy * 16 + BKwx * 2 + 1, 2) = "0 " Then
                    ' In the zero layout the port is BLiom*3+row, so Label1(3) row 2 is port 11.
                    ' This matches the order GetZeroDsp uses.
                    BKiy = PTiom + BLiom * 3 + BKwy
                    BKix = CInt(BKwx)
                    BitOn(BKiy, BKix)
                Else
                    BKiy = PTiom + BLiom * 3 + BKwy
                    BKix = CInt(BKwx)
                    BitOff(BKiy, BKix)
                End If
            End If
            ' The text is written back unchanged. The display of the new bit comes from later
            ' timer ticks, not from this handler.
            Label1(BLiom).Text = Diom
            Beep()
        End If


    End Sub

    Private Sub Label2_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown
        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = VB6.PixelsToTwipsX(eventArgs.X)
        Dim Y As Single = VB6.PixelsToTwipsY(eventArgs.Y)

        Dim Diom As String
        Dim BKwx As Single
        Dim BKwy As Single
        Dim BKix As Short
        Dim BKiy As Short
        Dim BKFx As Short
        Dim BKFy As Short
        Dim Xiom As Single
        Dim Yiom As Single
        Dim BLiom As Short
        Dim Piom As Single
        Dim Qiom As Single
        BLiom = Label2.GetIndex(eventSender)

        ' Label2 clicks act only in the zero layout.
        If PTiom Then Exit Sub
        ' In the zero layout only Label2(0) rows 0 to 2 and Label2(1) row 0 map to ports, which
        ' are ports 12 to 15.
        If BLiom = 2 Or BLiom = 3 Then Exit Sub
        Xiom = 152 : Yiom = 180 : Piom = X - 80 : Qiom = Y - 50

        BKwx = Piom \ Xiom : If 0 <= BKwx And BKwx <= 7 Then BKFx = -1
        BKwy = Qiom \ Yiom : If 0 <= BKwy And BKwy <= 2 Then BKFy = -1
        If BLiom = 1 And (BKwy = 1 Or BKwy = 2) Then Exit Sub

        If (BKFx And BKFy) Then
            Diom = Label2(BLiom).Text
            If Mid(Diom, BKwy * 16 + BKwx * 2 + 1, 2) = "0 " Then
                ' For example, Label2(1) row 0 gives 1*3 + 0 + 12 = 15.
                BKiy = PTiom + BLiom * 3 + BKwy + 12
                BKix = CInt(BKwx)
                BitOn(BKiy, BKix)
            Else
                BKix = PTiom + BLiom * 3 + BKwy + 12
                BKiy = CInt(BKwx)
                BitOff(BKix, BKiy)
            End If
            Label2(BLiom).Text = Diom
            Beep()
        End If


    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged also fires for the button being unchecked, so only the newly checked one
        ' acts.
        If eventSender.Checked Then
            Dim Index As Short = Option1.GetIndex(eventSender)
            '  "I/O space I/O"
            Ciom = 0
            Select Case Index
                 Case 0
                     PTiom = &H10S : Ciom = -1
                 Case 1
                     PTiom = &H30S : Ciom = -1
            End Select
            ' An index other than 0 or 1 leaves Ciom at 0, so nothing is reset.
            If Ciom = -1 Then
                DspIomTitle()
                SetDefDsp()
            End If
        End If
    End Sub
    Private Sub TimIOM_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TimIOM.Tick
        Dim Diom As String
        Dim Daom As Short
        If PTiom Then
            '---------------------------
            ' Active Port   Digital I/O
            '---------------------------
            GetIOBlockData(PTiom)
            ' Ciom is cleared here so a change left over from the previous tick's last label does
            ' not force a redraw.
            Diom = Label1(0).Text : Ciom = 0
            For Iiom = 0 To 2
                ' Only rows that differ from the snapshot are redrawn. GetIOstr then records the
                ' new value, so an unchanged port costs no label write on later ticks.
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 0) Then
                    ' Row Iiom takes characters Iiom*16+1 to Iiom*16+16, so row 2 starts at
                    ' character 33.
                    Mid(Diom, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 0, 0)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label1(0).Text = Diom
                Ciom = 0
            End If
            Diom = Label1(1).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 0) Then
                    Mid(Diom, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 0, 0)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label1(1).Text = Diom
                Ciom = 0
            End If

            Diom = Label2(0).Text
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 0) Then
                    Mid(Diom, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 1, 0)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label2(0).Text = Diom
                Ciom = 0
            End If
            Diom = Label2(1).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 0) Then
                    Mid(Diom, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 1, 0)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then Label2(1).Text = Diom
            '------------------------------
            ' Active Port =>> 10, 11, 12
            '------------------------------
            Daom = PTiom + &H10S
            ' This read refills the same DTiom table, so the first block must be fully drawn
            ' before this call.
            GetIOBlockData(Daom)
            '---------------------------
            ' Active Port+&H10, 0,1,2
            '---------------------------
            '   Port Block Read & Digital I/O
            Diom = Label1(2).Text : Ciom = 0
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 1) Then
                    Mid(Diom, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 0, 1)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label1(2).Text = Diom
                Ciom = 0
            End If
            Diom = Label1(3).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 0) <> DTiomS(Iiom, 0, 1) Then
                    Mid(Diom, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 0, 1)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label1(3).Text = Diom
                Ciom = 0
            End If

            Diom = Label2(2).Text
            For Iiom = 0 To 2
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 1) Then
                    Mid(Diom, Iiom * 16 + 1, 16) = GetIOstr(Iiom, 1, 1)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then
                Label2(2).Text = Diom
                Ciom = 0
            End If
            Diom = Label2(3).Text
            For Iiom = 3 To 5
                If DecHsGraph10.DTiom(Iiom, 1) <> DTiomS(Iiom, 1, 1) Then
                    Mid(Diom, (Iiom - 3) * 16 + 1, 16) = GetIOstr(Iiom, 1, 1)
                    Ciom = -1
                End If
            Next Iiom
            If Ciom = -1 Then Label2(3).Text = Diom
        Else
            '--------------------------------
            ' All      Port  Zero Data Check
            ' Write   Check Only (Block Read Not)
            '--------------------------------
            'All  Ports Check
            GetIOBlockData(PTiom)
            'Check Output ?
            Iiom = 0 : Jiom = 0
            ' Walks all sixteen values, with n = j*8 + i as the port. The value goes to label n\3,
            ' counting Label1(0) to Label1(3) and then Label2(0) to Label2(1), on row n Mod 3. For
            ' example, j=1 and i=0 give n=8, which is Label1(2) row 2.
            Do
                If DecHsGraph10.DTiom(Iiom, Jiom) <> DTiomS(Iiom, Jiom, 0) Then
                    ' GetZeroDsp returns the label text and, through ByRef, writes the row into
                    ' Kiom.
                    Diom = GetZeroDsp(Iiom, Jiom, Kiom)
                    Mid(Diom, Kiom * 16 + 1, 16) = GetIOstr(Iiom, Jiom, 0)
                    PutZeroDsp(Iiom, Jiom, Diom)
                End If
                Iiom = Iiom + 1
                If Iiom = 8 And Jiom = 0 Then
                    Iiom = 0
                    Jiom = 1
                End If
            Loop While Not (Iiom = 8 And Jiom = 1)
        End If


    End Sub
	'-----------------------------------
	' i*16+1,16    : Port-Addr  = i
	' i         : 0, 8, 16, 32--224(  AND  OR)
	' Data 1bit Dsp
	'      j   : 0--7   8Bit--Disp-line
	Public Function GetIOstr(ByVal i As Short, ByVal j As Short, ByVal k As Short) As String
		For Giom = 0 To 7
			' Bit Giom fills characters Giom*2+1 onward, so bit 0 is leftmost. A value of 5
			' becomes "1 0 1 0 0 0 0 0 ".
			If (DecHsGraph10.DTiom(i, j) And 2 ^ Giom) Then
				Mid(Diom, Giom * 2 + 1, 2) = "1 "
			Else
				Mid(Diom, Giom * 2 + 1, 2) = "0 "
			End If
		Next Giom
		' Recording the value here marks it as drawn. The comparison loops in TimIOM_Tick rely on
		' this.
		DTiomS(i, j, k) = DecHsGraph10.DTiom(i, j)
		Return Diom
	End Function
	'--------------------------
	' Note : Port Title Disp
	'--------------------------
	Public Sub DspIomTitle()
		Dim Riom As Integer
        Dim Siom As Integer
		Dim J As Short

        Dim HTomf(3, 1) As String

        Select Case PTiom
            ' For PTiom=16 the titles are "10", "13", "20" and "23", which are the first ports of
            ' the four label rows per PS.
            Case 16, 48 '10h, 30h
                For J = 0 To 2 Step 2
                    '"Port10"
                    HTomf(J, 0) = Hex(PTiom + (J \ 2) * &H10S)
                    HTomf(J, 1) = HTomf(J, 0)
                    '"Port13"
                    HTomf(J + 1, 0) = Hex(PTiom + &H3S + (J \ 2) * &H10S)
                    HTomf(J + 1, 1) = HTomf(J + 1, 0)
                Next J
                ' Riom colours Label1 text and Siom colours Label2 text. These are OLE colour
                ' values converted by ColorTranslator.FromOle.
                Riom = &HFFFF
                Siom = &HFFFF00
            Case 0
                '"U-00"
                HTomf(0, 0) = "U-00"
                '"U-03"
                HTomf(1, 0) = "U-03"
                '"U-06"
                HTomf(2, 0) = "U-06"
                '"U-09"
                HTomf(3, 0) = "U-09"
                '"U-0C"
                HTomf(0, 1) = "U-0C"
                '"U-0F"
                HTomf(1, 1) = "U-0F"
                '"U-**"
                HTomf(2, 1) = "U-**"
                '"U-**"
                HTomf(3, 1) = "U-**"
                Riom = &HFFFFFF ', 16777215's is White
                Siom = &HFFFFFF ', 16777215
            Case Else
                Exit Sub
        End Select

        ' Each pass sets two of the four Label3 titles and the text colours of the matching Label1
        ' and Label2 entries.
        For J = 0 To 3 Step 2
            Label3(J).Text = HTomf(J, 0)
            Label1(J).ForeColor = System.Drawing.ColorTranslator.FromOle(Riom)
            Label2(J).ForeColor = System.Drawing.ColorTranslator.FromOle(Siom)

            Label3(J + 1).Text = HTomf(J, 0)
            Label1(J + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(Riom)
            Label2(J + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(Siom)
        Next J

    End Sub
    ''' <summary>
    ''' Maps value (i, j) to the label that shows it and returns that label's text, with the row
    ''' written to k. The rule is n = j*8 + i, label n\3, row n Mod 3, the same as in TimIOM_Tick.
    ''' </summary>
    Public Function GetZeroDsp(ByRef i As Short, ByRef j As Short, ByRef k As Short) As String
        Dim GetZeroDspRet As String

        ' If i or j is out of range, the result stays "" and k is left as passed in.
        GetZeroDspRet = ""
        Select Case j
            Case 0
                Select Case i
                    Case 0, 1, 2
                        GetZeroDspRet = Label1(0).Text
                        k = i
                    Case 3, 4, 5
                        GetZeroDspRet = Label1(1).Text
                        k = CShort(i - 3)
                    Case 6, 7
                        GetZeroDspRet = Label1(2).Text
                        k = CShort(i - 6)
                End Select
            Case 1
                Select Case i
                    Case 0
                        GetZeroDspRet = Label1(2).Text : k = 2
                    Case 1, 2, 3
                        GetZeroDspRet = Label1(3).Text
                        k = CShort(i - 1)
                    Case 4, 5, 6
                        GetZeroDspRet = Label2(0).Text
                        k = CShort(i - 4)
                    Case 7
                        GetZeroDspRet = Label2(1).Text : k = 0
                End Select
        End Select
        Return GetZeroDspRet
    End Function
    ''' <summary>
    ''' Writes the patched text back to the label GetZeroDsp chose for the same (i, j).
    ''' </summary>
    Public Sub PutZeroDsp(ByRef i As Short, ByRef j As Short, ByVal Diom As String)
        Select Case j
            Case 0
                Select Case i
                    Case 0, 1, 2
                        Label1(0).Text = Diom
                    Case 3, 4, 5
                        Label1(1).Text = Diom
                    Case 6, 7
                        Label1(2).Text = Diom
                End Select
            Case 1
                Select Case i
                    Case 0
                        Label1(2).Text = Diom
                    Case 1, 2, 3
                        Label1(3).Text = Diom
                    Case 4, 5, 6
                        Label2(0).Text = Diom
                    Case 7
                        Label2(1).Text = Diom
                End Select
        End Select
        ' Only snapshot slot k=0 is used in the zero layout.
        DTiomS(i, j, 0) = DecHsGraph10.DTiom(i, j)
    End Sub

End Class
