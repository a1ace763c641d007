' Declares the designer half of a Windows Forms window that holds a serial-communications ActiveX
' control, a timer, a combo box, numeric spinners, and groups of relay, direction, switch and
' analog buttons. The constructor builds every control through InitializeComponent before anything
' else can touch them. Dispose frees the shared component container, then hands off to the base
' form. Four unsized button arrays and three scalar fields hold state shared by the whole form.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Threading
Imports Microsoft
Imports VB6 = Microsoft.VisualBasic.Compatibility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmAdjUsb
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	''' <summary>
	''' Base form construction runs first, then InitializeComponent creates and places the controls,
	''' so any code that uses a control field must run after this call.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call; during finalization the managed
		' components are left alone.
		If Disposing Then
			' The check covers the case where no component was ever added to the container.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base cleanup runs whatever the flag, so the window handle is always released.
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents cmdOpen As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdTerminal As System.Windows.Forms.Button
	''' <summary>
	''' A Forms timer raises Tick on the UI thread, so its handler can update controls directly.
	''' </summary>
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	''' <summary>
	''' WithEvents lets the serial control's events reach handlers declared with Handles.
	''' </summary>
	Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
	Public WithEvents txtRlay As System.Windows.Forms.TextBox
	Public WithEvents cmbADRG As System.Windows.Forms.ComboBox
	Friend WithEvents spnBellV As System.Windows.Forms.NumericUpDown
	Friend WithEvents spnDAvolt As System.Windows.Forms.NumericUpDown
	Friend WithEvents spnLineCur As System.Windows.Forms.NumericUpDown
	''' <summary>
	''' Four relay buttons, sixteen direction buttons, four switch buttons and five analog buttons
	''' follow.
	''' </summary>
	Friend WithEvents btnRly0 As System.Windows.Forms.Button
	Friend WithEvents btnRly1 As System.Windows.Forms.Button
	Friend WithEvents btnRly2 As System.Windows.Forms.Button
	Friend WithEvents btnRly3 As System.Windows.Forms.Button
	Friend WithEvents btnDir0 As System.Windows.Forms.Button
	Friend WithEvents btnDir1 As System.Windows.Forms.Button
	Friend WithEvents btnDir2 As System.Windows.Forms.Button
	Friend WithEvents btnDir3 As System.Windows.Forms.Button
	Friend WithEvents btnDir4 As System.Windows.Forms.Button
	Friend WithEvents btnDir5 As System.Windows.Forms.Button
	Friend WithEvents btnDir6 As System.Windows.Forms.Button
	Friend WithEvents btnDir7 As System.Windows.Forms.Button
	Friend WithEvents btnDir8 As System.Windows.Forms.Button
	Friend WithEvents btnDir9 As System.Windows.Forms.Button
	Friend WithEvents btnDir10 As System.Windows.Forms.Button
	Friend WithEvents btnDir11 As System.Windows.Forms.Button
	Friend WithEvents btnDir12 As System.Windows.Forms.Button
	Friend WithEvents btnDir13 As System.Windows.Forms.Button
	Friend WithEvents btnDir14 As System.Windows.Forms.Button
	Friend WithEvents btnDir15 As System.Windows.Forms.Button
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents Button2 As System.Windows.Forms.Button
	Friend WithEvents btnIoMon As System.Windows.Forms.Button
	Friend WithEvents btnSW0 As System.Windows.Forms.Button
	Friend WithEvents btnSW1 As System.Windows.Forms.Button
	Friend WithEvents btnSW2 As System.Windows.Forms.Button
	Friend WithEvents btnSW3 As System.Windows.Forms.Button
	Friend WithEvents btnAD0 As System.Windows.Forms.Button
	Friend WithEvents btnAD1 As System.Windows.Forms.Button
	Friend WithEvents btnAD2 As System.Windows.Forms.Button
	Friend WithEvents btnAD3 As System.Windows.Forms.Button
	Friend WithEvents btnAD4 As System.Windows.Forms.Button
	Friend WithEvents spnClick As System.Windows.Forms.NumericUpDown
	Friend WithEvents btnClick As System.Windows.Forms.Button

#End Region 
	''' <summary>
	''' These fields start at 0 and False.
	''' </summary>
	Dim dbfl As Short
	Dim FilPs As Boolean
	Dim SupLo As Boolean
	
	''' <summary>
	''' Arrays declared without bounds hold Nothing until assigned, so indexing them earlier throws.
	''' </summary>
	Dim btnRly() As Button
	Dim btnSW() As Button
	Dim btnAD() As Button
	Dim btnDir() As Button
End Class
