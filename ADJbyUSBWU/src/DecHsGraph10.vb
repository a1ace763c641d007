''' <summary>
''' Declares Win32 entry points from user32, kernel32, gdi32, advapi32 and winmm, the structures
''' passed to them, and a large set of module-wide tables, flags and constants that the rest of the
''' program reads and writes directly. The few routines wrap those calls: INI reads and writes
''' against the file named by IniFileName, a millisecond wait built on GetTickCount that keeps
''' pumping window messages, a shutdown or logoff through ExitWindowsEx after enabling the shutdown
''' privilege, and a depth-first search of the window tree for a window owned by a given process id.
''' IniFileName must be set before any INI helper runs, because each helper passes it straight to
''' the API.
''' </summary>
Module DecHsGraph10

Public Declare Function GetMenu Lib "user32" (ByVal hWnd As Integer) As Integer
Public Declare Function GetSubMenu Lib "user32" (ByVal hMenu As Integer, ByVal nPos As Integer) As Integer
Public Declare Function TrackPopupMenu Lib "user32" (ByVal hMenu As Integer, ByVal wFlags As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal nReserved As Integer, ByVal hWnd As Integer, ByRef lpReserved As Rect) As Integer
Public Declare Function GetCursorPos Lib "user32" (ByRef lppoint As POINTAPI) As Integer
''' <summary>
''' The INI functions bind to the ANSI entry points, and lpReturnedString is a ByVal String the API
''' writes into, so callers must supply a string already at least nSize characters long, as
''' GetIniProfile does.
''' </summary>
Public Declare Function GetPrivateProfileInt Lib "kernel32" Alias "GetPrivateProfileIntA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
''' <summary>
''' CharLowerBuffA and CharUpperBuffA convert the passed string buffer in place, so cchLength should
''' not exceed that string's length.
''' </summary>
Public Declare Function AnsiLowerBuff Lib "user32" Alias "CharLowerBuffA" (ByVal lpsz As String, ByVal cchLength As Integer) As Integer
Public Declare Function AnsiUpperBuff Lib "user32" Alias "CharUpperBuffA" (ByVal lpsz As String, ByVal cchLength As Integer) As Integer
Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal hWnd As Integer, ByVal lpszHelp As String, ByVal uCommand As Integer, ByRef dwData As Rect) As Integer
''' <summary>
''' GetTickCount is an unsigned millisecond count, but here it is typed as a signed Integer, so past
''' &amp;H7FFFFFFF it reads as negative; WAIT depends on exactly this wrap.
''' </summary>
Public Declare Function GetTickCount Lib "kernel32" () As Integer
Public Declare Function Rectangle Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer) As Integer
Public Declare Function Polyline Lib "gdi32" (ByVal hdc As Integer, ByRef lppt As tagpoint, ByVal cPoints As Integer) As Integer
Public Declare Function Polygon Lib "gdi32" (ByVal hdc As Integer, ByRef lppt As tagpoint, ByVal cPoints As Integer) As Integer
Public Declare Function RoundRect Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer, ByVal nEllipseWidth As Integer, ByVal nEllipseHeight As Integer) As Integer
Public Declare Function DeleteObject Lib "gdi32" (ByVal hgdiobj As Integer) As Integer
Public Declare Function Chord Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer, ByVal nXStartLine As Integer, ByVal nYStartLine As Integer, ByVal nXEndLine As Integer, ByVal nYEndLine As Integer) As Integer
Public Declare Function Pie Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer, ByVal nXStartArc As Integer, ByVal nYStartArc As Integer, ByVal nXEndArc As Integer, ByVal nYEndArc As Integer) As Integer
Public Declare Function Arc Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer, ByVal nXStartArc As Integer, ByVal nYStartArc As Integer, ByVal nXEndArc As Integer, ByVal nYEndArc As Integer) As Integer
Public Declare Function Ellipse Lib "gdi32" (ByVal hdc As Integer, ByVal nLeftRect As Integer, ByVal nTopRect As Integer, ByVal nRightRect As Integer, ByVal nBottomRect As Integer) As Integer
''' <summary>
''' A brush from CreateSolidBrush is a GDI handle that must be selected out of the DC and then
''' released with DeleteObject; SelectObject returns the object it replaced so it can be restored.
''' </summary>
Public Declare Function CreateSolidBrush Lib "gdi32" (ByVal clrref As Integer) As Integer
Public Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal hgdiobj As Integer) As Integer
Public Declare Function MessageBeep Lib "User32.dll" (ByVal wType As Integer) As Integer
Public Declare Function sndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer
Public Declare Sub GlobalMemoryStatus Lib "kernel32" (ByRef lpBuffer As MEMORYSTATUS)
Public Declare Sub GetSystemInfo Lib "kernel32" (ByRef lpSystemInfo As SYSTEM_INFO)
Public Declare Function GetKeyboardType Lib "user32" (ByVal nTypeFlag As Integer) As Integer
Public Declare Function LoadLibrary Lib "kernel32" Alias "LoadLibrary" (ByVal lpLibFileName As String) As Integer
    Public Declare Function GetModuleHandle Lib "kernel32" (ByVal lpModuleName As String) As Integer
Public Declare Function FreeLibrary Lib "kernel32" Alias "FreeLibrary" (ByVal hLibModule As Integer) As Integer
Public Declare Sub ReleaseCapture Lib "user32" ()
''' <summary>
''' lParam is typed ByRef Rect, so every call must pass a Rect variable even for messages whose
''' lParam carries no rectangle.
''' </summary>
Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wPatrm As Integer, ByRef lParam As Rect) As Integer
Public Declare Function ExitWindowsEx Lib "user32" (ByVal uFlags As Integer, ByVal dwReserved As Integer) As Integer
''' <summary>
''' The sign bit of the returned Short is set while the key is down, and the low bit reflects the
''' toggle state.
''' </summary>
Public Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short
''' <summary>
''' The owning process id is written into lpdwProcessId; the function's return value is the thread
''' id, which GetWindowHandleLow ignores.
''' </summary>
Public Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As Integer, ByRef lpdwProcessId As Integer) As Integer
''' <summary>
''' With GW_CHILD this returns the first child, with GW_HWNDNEXT the next sibling, and 0 when there
''' is none, which ends the walk in GetWindowHandleLow.
''' </summary>
Public Declare Function GetWindow Lib "user32" (ByVal hWnd As Integer, ByVal wCmd As Integer) As Integer
Public Declare Function IsWindow Lib "user32" (ByVal hWnd As Integer) As Integer
Public Declare Function GetDesktopWindow Lib "user32" () As Integer
Public Declare Function ShowWindow Lib "user32" (ByVal hWnd As Integer, ByVal nCmdShow As Integer) As Integer
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
''' <summary>
''' These three token APIs are used in order by sShutdown: open the token, look up the privilege's
''' LUID, then enable it.
''' </summary>
Public Declare Function OpenProcessToken Lib "advapi32" (ByVal ProcessHandle As Integer, ByVal DesiredAccess As Integer, ByRef TokenHandle As Integer) As Integer
Public Declare Function LookupPrivilegeValue Lib "advapi32" Alias "LookupPrivilegeValueA" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As LUID) As Integer
Public Declare Function GetCurrentProcess Lib "kernel32" () As Integer
Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
Public Declare Function AdjustTokenPrivileges Lib "advapi32" (ByVal TokenHandle As Integer, ByVal DisableAllPrivileges As Integer, ByRef NewState As TOKEN_PRIVILEGES, ByVal BufferLength As Integer, ByRef PreviousState As TOKEN_PRIVILEGES, ByRef ReturnLength As Integer) As Integer
''' <summary>
''' Flags for sndPlaySound's uFlags; they are bit values and may be combined with Or, e.g. SND_ASYNC
''' Or SND_LOOP = &amp;H9.
''' </summary>
Public Const SND_SYNC As Short = &H0
Public Const SND_ASYNC As Short = &H1
Public Const SND_NODEFAULT As Short = &H2
Public Const SND_MEMORY As Short = &H4
Public Const SND_LOOP As Short = &H8
Public Const SND_NOSTOP As Short = &H10
Public Const GW_HWNDNEXT As Short = 2
Public Const GW_CHILD As Short = 5
Public Const SW_MAXIMIZE As Short = 3
Public Const SW_MINIMIZE As Short = 6
Public Const SW_RESTORE As Short = 9
''' <summary>
''' Command values for WinHelp's uCommand argument.
''' </summary>
Public Const HELP_CONTEXT As Short = &H1
Public Const HELP_QUIT As Short = &H2
Public Const HELP_CONTENTS As Short = &H3
Public Const HELP_HELPONHELP As Short = &H4
Public Const HELP_SETCONTENTS As Short = &H5
Public Const HELP_CONTEXTPOPUP As Short = &H8
Public Const HELP_FORCEFILE As Short = &H9
Public Const HELP_KEY As Short = &H101
Public Const HELP_COMMAND As Short = &H102
Public Const HELP_PARTIALKEY As Short = &H105
Public Const HELP_MULTIKEY As Short = &H201
Public Const HELP_SETWINPOS As Short = &H203


''' <summary>
''' Two 32-bit coordinates, matching the layout GetCursorPos fills.
''' </summary>
Public Structure POINTAPI
        Public X As Integer
        Public Y As Integer
End Structure

Public Structure Rect
	Public Left_Renamed As Short
	Public Top As Short
	Public Right_Renamed As Short
	Public Bottom As Short
End Structure

''' <summary>
''' In a VB.NET Structure the VBFixedArray attribute does not allocate storage, so Initialize must
''' run before X is used; ReDim X(16000) yields indices 0 to 16000, i.e. 16001 Integers.
''' </summary>
Public Structure tagpoint
	<VBFixedArray(16000)> Public X() As Integer
	Public Sub Initialize()
		ReDim X(16000)
	End Sub
End Structure


Public Structure MEMORYSTATUS
	Public dwLength As Integer
	Public dwMemoryLoad As Integer
	Public dwTotalPhys As Integer
	Public dwAvailPhys As Integer
	Public dwTotalPageFile As Integer
	Public dwAvailPageFile As Integer
	Public dwTotalVirtual As Integer
	Public dwAvailVirtual As Integer
End Structure

Public Structure SYSTEM_INFO
        Public dwOemId As Integer
        Public dwPageSize As Integer
        Public lpMinimumApplicationAddress As Integer
        Public lpMaximumApplicationAddress As Integer
        Public dwActiveProcessorMask As Integer
        Public dwNumberOfProcessors As Integer
        Public dwProcessorType As Integer
        Public dwAllocationGranularity As Integer
        Public dwReserved As Integer
End Structure



''' <summary>
''' rgchMember stays Nothing until Initialize is called, which gives it three elements, 0 to 2.
''' </summary>
Public Structure HELPWININFO
	Public wStructSize As Short
	Public X As Short
	Public Y As Short
	Public Dx As Short
	Public dy As Short
	Public wMax As Short
	<VBFixedArray(2)> Public rgchMember() As String
	Public Sub Initialize()
		ReDim rgchMember(2)
	End Sub
End Structure

''' <summary>
''' mkKeylist marshals as a one-character inline array; szKeyphrase stays Nothing until Initialize
''' gives it two elements.
''' </summary>
Public Structure MULTIKEYHELP
	Public mkSize As Short
	<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1), VBFixedString(1)> Public mkKeylist() As Char
	<VBFixedArray(1)> Public szKeyphrase() As String
	Public Sub Initialize()
		ReDim szKeyphrase(1)
	End Sub
End Structure


''' <summary>
''' A 64-bit LUID split into two 32-bit halves; LookupPrivilegeValue fills both, and sShutdown
''' copies it whole into TOKEN_PRIVILEGES.
''' </summary>
Public Structure LUID
        Public UsedPart As Integer
        Public IgnoredForNowHigh32BitPart As Integer
End Structure


''' <summary>
''' Holds room for exactly one LUID and attribute pair, so PrivilegeCount must stay 1 for the layout
''' to match what AdjustTokenPrivileges reads.
''' </summary>
Public Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        Public TheLuid As LUID
        Public Attributes As Integer
End Structure


Public Const PI As Double = 3.1415926536


''' <summary>
''' WF_STANDARD and WF_WIN286 share &amp;H10, and WF_ENHANCED and WF_WIN386 share &amp;H20, so a bit
''' test cannot tell either pair apart.
''' </summary>
Public Const WF_80x87 = &H400S
Public Const WF_CPU286 = &H2S
Public Const WF_CPU386 = &H4S
Public Const WF_CPU486 = &H8S
Public Const WF_ENHANCED = &H20S
Public Const WF_PAGING = &H800S
Public Const WF_PMODE = &H1S
Public Const WF_STANDARD = &H10S
Public Const WF_WIN286 = &H10S
Public Const WF_WIN386 = &H20S


Public Const GFSR_SYSTEMRESOURCES As Short = 0
Public Const GFSR_GDIRESOURCES As Short = 1
Public Const GFSR_USERRESOURCES As Short = 2

''' <summary>
''' Message and hit-test code that can be combined with ReleaseCapture and SendMessage to send a
''' non-client left-button press on the caption.
''' </summary>
Public Const WM_NCLBUTONDOWN = &HA1S
Public Const HTCAPTION As Short = 2

Public CancelFlg As Short
Public IgnoreFlg As Short
Public IniFileName As String
Public Conveyer As Boolean

Public ShutDwType As Short
   Public TotalS As String , Total As Integer , CntOK As Integer , CntNG As Integer
 Public BkUpc As Short , BkUpcS As String

 Public Brk As Short , Brks As String
 Public ShutDownf As Short

 Public ProjectName As String
 Public Version As String

 Public StNo As Short
 Public CkNo As Short
 Public OnCheck As Short
 Public StMax As Short

 Public Title As String

''' <summary>
''' These tables are parallel: the same (row, column) pair indexes each of them, with rows 0 to 400
''' and columns 0 to 4; LimitH and StdDivH add a third index of 0 or 1.
''' </summary>
Public CkNameH(400, 4) As String
Public CkFuncH(400, 4) As String
Public LimitH(400, 4, 1) As Double
Public UnitNoH(400, 4) As Short
Public UnitItem(400, 4) As String
Public ReviseH(400, 4) As Double
Public TimerH(400, 4) As Integer
Public Timer1H(400, 4) As Double
Public Timer2H(400, 4) As Double
Public QFreqH(400, 4) As Double
Public QLevelH(400, 4) As Double
Public QDirH(400, 4) As Short
Public PXH(400, 4) As Short
Public DXH(400, 4) As Short
Public MXH(400, 4) As Short
Public ADSLH(400, 4) As Short
Public ADCHH(400, 4) As Short
Public ADRGH(400, 4) As Short
Public Flag1H(400, 4) As Short
Public Flag2H(400, 4) As Short
Public StdLevH(400, 4) As Double
Public StdDivH(400, 4, 1) As Double
Public OPTH(400, 4) As String
Public CkOKnumH(400, 4) As Integer
Public CkNGnumH(400, 4) As Integer
Public CkSkipH(400, 4) As Short
''' <summary>
''' One entry per row of the (400, 4) tables, with no column index.
''' </summary>
Public CkDSkipH(400) As Short
Public MeasureH(400, 4) As Double
Public CkJgTemp(400, 4) As Short
Public ADvalue(8) As Double
''' <summary>
''' Model-list tables with indices 0 to 256, 257 entries each, indexed in parallel.
''' </summary>
Public MdlNoH(256) As String
Public MdlNameH(256) As String
Public MdlMemoH(256) As String
Public ModuleNoH(256) As String
Public ModelH(256) As String
Public AreaH(256) As String
Public CkSel1H(256) As String
Public CkSel2H(256) As String
Public Ztim(200) As Integer
Public Adjms(3) As String
Public AdVal(8) As Double
Public DTiom(7, 1) As Short
Public copy(24) As String
''' <summary>
''' SmaxNo and GstpCnt are Object arrays of two elements, so their contents are late-bound, unlike
''' the typed arrays around them.
''' </summary>
Public SmaxNo(1) As Object
''' <summary>
''' Tables with rows 0 to 40 and columns 0 or 1, indexed in parallel.
''' </summary>
Public SrowNo(40, 1) As Short
Public Sfreq(40, 1) As Double
Public SmeasLev(40, 1) As Double
Public SmeasFrq(40, 1) As Double
Public SlimDoF(40, 1) As Short
Public LowLim(40, 1) As Double
Public UpLim(40, 1) As Double
Public GstpCnt(1) As Object
Public TST_AD_VAL(40, 1) As Double

Public TlSpcNum As Short    '空白ﾁｪｯｸ項目数
''' <summary>
''' Equals the 0 to 400 row range of the (400, 4) tables above, i.e. 401 rows.
''' </summary>
Public Const GridRowMax As Short = 401
Public VLimH As Double, VLimL As Double, VHose As Double   'ﾊｲ／ﾛｰAD VALUE
Public TimLmt As Integer, TimLmt1 As Double, TimLmt2 As Double     'ﾀｲﾏ時間
Public QFreq As Double                'Q計測周波数
Public Qlevel As Double                'Q計測dBm
Public QDir As Short                  'L/C方向
Public CPX As Short                    '入出力パラメータ
Public CDX As Short                   'ﾃｼﾞﾀﾙI/Oコン
Public CMX As Short                   'マルチメータ
Public ADSL As Short
Public ADCH As Short                  'A/D CH 番号
Public ADRG As Short
Public ADEV As Short
Public Const AllUnit = "mAVtdBtmsdIDPBHzPP %kH"   '全単位
Public Const FontSizeMain As Short = 10       'MdiMain画面のフォントサイズ
Public Flag1 As Short                 '汎用変数１
Public Flag2 As Short                 '汎用変数２
Public Frq1 As Short                       '信号発生器周波数1
Public Frq2 As Short                       '〃 2
Public dBm1 As Short                       '〃 出力1
Public dBm2 As Short                       '〃 出力2
Public Sw1 As Short                   'アッテネータ設定(t1)
Public Sw2 As Short                   'アッテネータ設定(t2)
Public AgDir As Short                 '信号発生器 方向指定
Public Dtmf As Short                  'ＤＴＭＦ検査種類
Public DaAdr As Short                 'アドレス出力ﾊﾞｲﾄ
Public DaDat As Short                 'データ出力ﾊﾞｲﾄ
Public Curt As Short                  '電流制御ﾊﾞｲﾄ
Public Clkt As Integer               'クロック制御ﾊﾞｲﾄ
Public Rydt As Short                  'リレー制御ﾊﾞｲﾄ
Public StdLev As Double                     '標準REF値
Public OPTS As String
Public OPT As Double
Public MdlName As String
Public ModuleNo As Short
Public ModuleNoS As String
Public Category As Short
Public CategoryS As String
Public Model As Short
Public ModelS As String
Public Area As Short
Public AreaS As String
Public CkSel1 As Short
Public CkSel2 As Short
Public MdlEdit As Short
Public Cmod As Boolean
Public Pmod As Boolean
Public Smod As Boolean
Public Iomf As Boolean
Public Omod As Boolean
Public Tmod As Boolean
Public JgSubf As Boolean
Public Para As Short
Public Order As Short
Public PassWordReg As String
Public ShutAct As Boolean
Public ShutMes As String
Public TmShutVal As Short
Public NonShutf As Boolean
Public DspLinStpf As Short
Public DspTotal As Short
Public ReadLimF As Boolean
Public JgTim As Short
Public TimCount As Short
Public Yadr As Integer
Public Gsd As String
Public Srd As String
Public Gperr As String
Public GpSel As Short
Public DmaPos As Integer
Public Myadr As Integer
Public Master As Integer
Public Dmamode As Integer
Public Datatmp As Integer
Public Gper As Short
Public Unit As String
Public Df As Single
Public Vdf As Single
Public Dvd As Double
''' <summary>
''' Selector numbers 0 to 6, not sndPlaySound flags; they must not be Or-combined with the SND_
''' values.
''' </summary>
Public Const OKsound As Short = 0
Public Const NGsound As Short = 1
Public Const ATNsound As Short = 2
Public Const ATNsound2 As Short = 3
Public Const BeepSnd As Short = 4
Public Const ClickSnd As Short = 5
Public Const ClickSnd2 As Short = 6
Public JgFrmTop As Integer
Public JgFrmLeft As Integer
Public AdjFrmTop As Integer
Public AdjFrmLeft As Integer
Public MfrmHei As Short
Public FMHeightExt As Short
Public MSpc As Short

Public FrmMainLoadF As Boolean
Public CursolF As Boolean
Public Stmod As Boolean

Public MdlChange As Boolean
Public EditEnFlg As Short
Public PassWord As String
Public PassWDflag As Boolean
Public DirMain As String
Public Country As String
Public Side As String
Public EditLimF As Boolean
Public SkipNgcf As Boolean

Public FileLimit As String
Public FileCmode As String
Public FileMlist As String
Public FileJudge As String
Public FileInit As String
Public FileIOname As String
Public FileTotal As String

Public StEdit As Short                     'SCAN編集位置
Public CkEdit As Short
Public RowPosEdit As Short
Public ColPosEdit As Short
Public PageLn As Short
Public Page As Short

Public NoneIF As Boolean                     'IF検査をしない位置
Public SkipIOM As Boolean                  'I/O measure null setting Page From
Public MnuCopyF As Short
Public InitFlag As Boolean
Public GetSTDskip As Boolean
Public Const A4TATE As Short = 210
Public Const A4YOKO As Short = 296
Public Const A4YOHL As Short = 20
Public Const A4YOHR As Short = 10
Public Const A4YOHU As Short = 25
Public Const A4YOHB As Short = 20
''' <summary>
''' Graph axis bounds: X runs from 0 to 1000 in steps of 500, i.e. 3 grid lines, and Y runs from -40
''' to 10 in steps of 10, i.e. (10 - (-40)) / 10 = 5 intervals and 6 grid lines.
''' </summary>
Public Const FMIN As Short = 100
Public Const FMAX As Short = 10000
Public Const XPITCH As Short = 500
Public Const MIN_X As Short = 0
Public Const MAX_X As Short = 1000
Public Const MIN_Y As Short = (-40)
Public Const MAX_Y As Short = 10
Public Const YPITCH As Short = 10
Public DpWid As Short
Public CpcWid As Short
Public Vdpnum As Short
Public DspGraphF As Boolean
Public Vdprate As Single
Public Vpps As Single
''' <summary>
''' Colours are Win32 COLORREF values in &amp;H00BBGGRR byte order, so &amp;HFF is pure red and
''' &amp;HFFFF, red plus green, is yellow.
''' </summary>
Public Const G_BKC_N As Integer = &H5020
Public Const G_BKC_E As Integer = &H40C0
Public Const gH_MAGENTA As Integer = &HFF00FF
Public Const gH_BLUE As Integer = &HFFFF80
Public Const gH_GREEN As Integer = &HFF00
Public Const gH_GRAY As Integer = &HE0E0E0
Public Const gH_YELLOW As Integer = &HFFFF
Public Const gH_RED As Integer = &H8080FF
Public Const gWATER As Integer = &HC0C000
Public Const gDKORANGE As Integer = &H40C0
Public Const gGREEN As Integer = &HFF00
Public Const gRED As Integer = &HFF
Public Const gORANGE As Integer = &H80C0FF
''' <summary>
''' A constant False, so any code guarded by it is compiled but never runs.
''' </summary>
Public Const DubugPrintF = False
Public Thi As Short
Public Tlo As Short
Public Index As Short

Public Const GridMainFrCL As Short = &H0   '画面背景

Public Const GrMnStepBkCL As Integer = &HFFC0C0  'ｽﾃｯﾌﾟ色 Col 1.
Public Const GrMnJgBkCL As Integer = &HE0E0E0
Public Const GrMnJgBkCLOK As Integer = &HFF00   '判定色
Public Const GrMnJgBkCLNG As Integer = &HFFFF

Public Const GrMnItemBkCL As Integer = &HFFFFC0

Public Const GrMnGrpBkCLN As Integer = &HFFFFFF
Public Const GrMnGrpBkCLK As Integer = &HE0E0E0
Public Const GrMnGrpBkCLA As Integer = &HC0FFC0

Public Const GrMnSelBkCL As Integer = &H80FFFF

Public Const GrMnItemBkOnCL As Integer = &HFF8080
Public Const GrMnItemFrOkCL As Integer = &HC000
Public Const GrMnItemFrNgCL As Integer = &HFF

Public Const JgForeCL As Integer = &H404040

Public Const JgDefBkCL As Integer = &HC0C0C0
Public Const JgOkBkCL As Integer = &HFF00
Public Const JgNgBkCL As Integer = &HFF
Public Const JgGstdBkCL As Integer = &H80

Public Const CommMonCL As Integer = &H4000   'commumi

Public GraphEnF As Boolean

Public LargeEditF As Short
Public MesLevPutF As Boolean
Public PrinterFlg As Boolean

''' <summary>
''' The 16 classic palette indices, 0 to 7 normal and 8 to 15 bright.
''' </summary>
Public Const BLACK As Short = 0
Public Const BLUE As Short = 1
Public Const GREEN As Short = 2
Public Const CYAN As Short = 3
Public Const RED As Short = 4
Public Const MAGENTA As Short = 5
Public Const YELLOW As Short = 6
Public Const WHITE As Short = 7
Public Const GRAY As Short = 8
Public Const H_BLUE As Short = 9
Public Const H_GREEN As Short = 10
Public Const H_CYAN As Short = 11
Public Const H_RED As Short = 12
Public Const H_MAGENTA As Short = 13
Public Const H_YELLOW As Short = 14
Public Const H_WHITE As Short = 15


''' <summary>
''' Token access rights Or-combined in sShutdown, where 8 Or 32 = 40.
''' </summary>
Public Const TOKEN_QUERY As Short = 8
Public Const TOKEN_ADJUST_PRIVILEGES As Short = 32
Public Const SE_SHUTDOWN_NAME = "SeShutdownPrivilege"
Public Const SE_PRIVILEGE_ENABLED As Short = 2
''' <summary>
''' EWX_FORCE is a modifier combined with one of the other modes, e.g. EWX_SHUTDOWN Or EWX_FORCE =
''' 5.
''' </summary>
Public Const EWX_FORCE As Short = 4
Public Const EWX_LOGOFF As Short = 0
Public Const EWX_REBOOT As Short = 2
Public Const EWX_SHUTDOWN As Short = 1
Public Const EWX_POWEROFF As Short = 8

Public PortIndex As Short

Public Const UNCHECKED As Short = 0
Public Const Checked As Short = 1
Public Const GRAYED As Short = 2

''' <summary>
''' MsgBox style values combine by addition, e.g. MB_YESNO + MB_ICONQUESTION = 36, and the ID values
''' below are the possible returns.
''' </summary>
Public Const MB_OK As Short = 0
Public Const MB_OKCANCEL As Short = 1
Public Const MB_ABORTRETRYIGNORE As Short = 2
Public Const MB_YESNOCANCEL As Short = 3
Public Const MB_YESNO As Short = 4
Public Const MB_RETRYCANCEL As Short = 5
Public Const MB_ICONSTOP As Short = 16
Public Const MB_ICONQUESTION As Short = 32
Public Const MB_ICONEXCLAMATION As Short = 48
Public Const MB_ICONINFORMATION As Short = 64
Public Const MB_APPLMODAL As Short = 0
Public Const MB_DEFBUTTON1 As Short = 0
Public Const MB_DEFBUTTON2 As Short = 256
Public Const MB_DEFBUTTON3 As Short = 512
Public Const MB_SYSTEMMODAL As Short = 4096

Public Const IDOK As Short = 1
Public Const IDCANCEL As Short = 2
Public Const IDABORT As Short = 3
Public Const IDRETRY As Short = 4
Public Const IDIGNORE As Short = 5
Public Const IDYES As Short = 6
Public Const IDNO As Short = 7



Public hProcessTarget As Integer
Public hWndTarget As Integer

''' <summary>
''' Enables the shutdown privilege on the process token, then calls ExitWindowsEx with the caller's
''' flags; every failed step leaves silently, and the ExitWindowsEx result is not reported.
''' </summary>
Sub sShutdown(ByRef myFlags As Integer)
		Dim ReturnCode As Integer
		Dim hToken As Integer
		Dim OldTp As TOKEN_PRIVILEGES
		Dim NewTp As TOKEN_PRIVILEGES
		Dim TheLuid As LUID
		Dim TmpStr As String
		Dim StepInt As Integer
		
		' The privilege step runs only when the late-bound SYSINFO object reports OSPlatform 2; on
		' any other value ExitWindowsEx is called directly, and if the object cannot be created
		' CreateObject throws and nothing here catches it.
		If (CreateObject("SYSINFO.Sysinfo").OSPlatform = 2) Then
			ReturnCode = OpenProcessToken(GetCurrentProcess(), _
			TOKEN_QUERY Or TOKEN_ADJUST_PRIVILEGES, hToken)
			If ReturnCode = 0 Then Exit Sub
			
			' Passing vbNullString as the system name makes the lookup run on the local machine.
			TmpStr = vbNullString
			ReturnCode = LookupPrivilegeValue(TmpStr, SE_SHUTDOWN_NAME, TheLuid)
			' The token is closed before leaving, so the handle opened above is never left open.
			If ReturnCode = 0 Then CloseHandle(hToken) : Exit Sub
			
			' Builds a request to enable just the one shutdown privilege.
			NewTp.PrivilegeCount = 1
			NewTp.TheLuid = TheLuid
			NewTp.Attributes = SE_PRIVILEGE_ENABLED
			' OldTp receives the previous state, with Len(OldTp) as its buffer size, and StepInt
			' receives the number of bytes written.
			ReturnCode = AdjustTokenPrivileges(hToken, 0, NewTp, Len(OldTp), OldTp, StepInt)
			' The token is closed before the return code is checked, so it is released on both
			' success and failure.
			CloseHandle(hToken)
			If ReturnCode = 0 Then Exit Sub
		End If
		
		ReturnCode = ExitWindowsEx(myFlags, 0)
End Sub

''' <summary>
''' Returns the string stored under sec and ent in IniFileName, or "???" when the key is absent; the
''' untyped return makes the result an Object. The buffer starts as 2600 null characters and the API
''' writes a null-terminated value into it, so InStr always finds a terminator. For example, a
''' stored value ABC leaves "ABC" followed by a null, InStr returns 4, and Left(BUF, 3) gives "ABC".
''' </summary>
Function GetIniProfile(ByRef sec As String, ByRef ent As String)
Dim BUF As String
Dim size As Short
	
	BUF = New String(vbNullChar, 2600)
	size = GetPrivateProfileString(sec, ent, "???", BUF, 2600, IniFileName)
	GetIniProfile = Left(BUF, InStr(BUF, vbNullChar) - 1)
End Function

''' <summary>
''' Returns the key's integer value, or default_Renamed when the key is absent from IniFileName.
''' </summary>
Function GetIniProfileInt(ByRef sec As String, ByRef ent As String, ByRef default_Renamed As Short)
	GetIniProfileInt = GetPrivateProfileInt(sec, ent, default_Renamed, IniFileName)
End Function

''' <summary>
''' Waits Dummy milliseconds by polling GetTickCount and calling DoEvents on every pass, so forms
''' keep repainting and handling input, and event handlers can run in the middle of the wait. The
''' target is held as a Double so that adding Dummy cannot overflow.
''' </summary>
Sub WAIT(ByRef Dummy As Single)
		Dim TimeCount As Double
		TimeCount = CDbl(GetTickCount) + Dummy
		
		' When the target passes the largest signed 32-bit value, it is shifted down by 2^32 to
		' match the negative readings after the wrap, and the first loop waits until the count has
		' turned negative. For example, a tick of 2147483000 plus 1000 gives 2147484000, which
		' becomes -2147483296; about 648 ms pass before the count turns negative, then about 352
		' ms more in the second loop, 1000 ms in total.
		If TimeCount > &H7FFFFFFF Then
			TimeCount = TimeCount - &H80000000L * 2.0#
			Do 
				System.Windows.Forms.Application.DoEvents()
			Loop Until GetTickCount < 0
		End If
		' The test is strictly less than, so the wait ends on the first tick after the target.
		Do 
			System.Windows.Forms.Application.DoEvents()
		Loop Until TimeCount < GetTickCount
End Sub

''' <summary>
''' Writes BUF under sec and ent in IniFileName; the API's success value is stored in size and not
''' checked.
''' </summary>
Sub WriteIniProfile(ByRef sec As String, ByRef ent As String, ByRef BUF As String)
	Dim size As Short
	size = WritePrivateProfileString(sec, ent, BUF, IniFileName)
End Sub


''' <summary>
''' Starts the search at the desktop window, so every top-level window and all of its descendants
''' are candidates.
''' </summary>
Function GetWindowHandle(ByRef hProcess As Integer) As Integer
		GetWindowHandle = GetWindowHandleLow(GetDesktopWindow, hProcess)
End Function

''' <summary>
''' Depth-first search: each child of hWndStart is checked in Z order, a matching window is returned
''' at once, otherwise that child's own subtree is searched before moving to the next sibling. The
''' match compares the window's owning process id with hProcess, so the caller must pass a process
''' id, not a process handle. Recursion depth equals the window nesting depth.
''' </summary>
Function GetWindowHandleLow(ByVal hWndStart As Integer, ByRef hProcess As Integer) As Integer
		Dim hWnd As Integer
		Dim dwProcessId As Integer
		Dim ChildWnd As Integer
		
		hWnd = GetWindow(hWndStart, GW_CHILD)
		Do While hWnd
			' dwProcessId is overwritten on every call, so it always holds the current window's
			' owner.
			GetWindowThreadProcessId(hWnd, dwProcessId)
			
			If dwProcessId = hProcess Then
				GetWindowHandleLow = hWnd
				Exit Function
			End If
			
			' A non-zero result from the subtree ends the whole search at the first match.
			ChildWnd = GetWindowHandleLow(hWnd, hProcess)
			If ChildWnd Then
				GetWindowHandleLow = ChildWnd
				Exit Function
			End If
			
			hWnd = GetWindow(hWnd, GW_HWNDNEXT)
		Loop 
		
		' False converts to 0 for the Integer return, which is how callers see that no window was
		' found.
		GetWindowHandleLow = False
End Function
End Module
