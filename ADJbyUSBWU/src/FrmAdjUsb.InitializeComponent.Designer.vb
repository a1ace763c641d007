Partial Class FrmAdjUsb
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdjUsb))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdTerminal = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(components)
        Me.MSComm1 = New AxMSCommLib.AxMSComm()
        Me.txtRlay = New System.Windows.Forms.TextBox()
        Me.cmbADRG = New System.Windows.Forms.ComboBox()
        Me.cmbADCH = New System.Windows.Forms.ComboBox()
        Me.cmbADSL = New System.Windows.Forms.ComboBox()
        Me.cmbDAchannel = New System.Windows.Forms.ComboBox()
        Me.cmbVolume2 = New System.Windows.Forms.ComboBox()
        Me.cmbVolume1 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq2 = New System.Windows.Forms.ComboBox()
        Me.cmbFreq1 = New System.Windows.Forms.ComboBox()
        Me.cmbDTMF = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Line81 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblAdValue = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblAdOvr = New System.Windows.Forms.Label()
        Me.lblAdUnit = New System.Windows.Forms.Label()
        Me.Line91 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Line90 = New System.Windows.Forms.Label()
        Me.Line89 = New System.Windows.Forms.Label()
        Me.Line77 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Line83 = New System.Windows.Forms.Label()
        Me.Line82 = New System.Windows.Forms.Label()
        Me.Line64 = New System.Windows.Forms.Label()
        Me.Line63 = New System.Windows.Forms.Label()
        Me.Line62 = New System.Windows.Forms.Label()
        Me.Line61 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Line74 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Line52 = New System.Windows.Forms.Label()
        Me.Line51 = New System.Windows.Forms.Label()
        Me.Line50 = New System.Windows.Forms.Label()
        Me.Line49 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Line73 = New System.Windows.Forms.Label()
        Me.Line88 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Line87 = New System.Windows.Forms.Label()
        Me.Line86 = New System.Windows.Forms.Label()
        Me.Line85 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Line84 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Line80 = New System.Windows.Forms.Label()
        Me.Line79 = New System.Windows.Forms.Label()
        Me.Line78 = New System.Windows.Forms.Label()
        Me.Line72 = New System.Windows.Forms.Label()
        Me.Line71 = New System.Windows.Forms.Label()
        Me.Line70 = New System.Windows.Forms.Label()
        Me.Line69 = New System.Windows.Forms.Label()
        Me.Line68 = New System.Windows.Forms.Label()
        Me.Line67 = New System.Windows.Forms.Label()
        Me.Line66 = New System.Windows.Forms.Label()
        Me.Line65 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Line60 = New System.Windows.Forms.Label()
        Me.Line59 = New System.Windows.Forms.Label()
        Me.Line58 = New System.Windows.Forms.Label()
        Me.Line57 = New System.Windows.Forms.Label()
        Me.Line56 = New System.Windows.Forms.Label()
        Me.Line55 = New System.Windows.Forms.Label()
        Me.Line54 = New System.Windows.Forms.Label()
        Me.Line53 = New System.Windows.Forms.Label()
        Me.Line48 = New System.Windows.Forms.Label()
        Me.Line47 = New System.Windows.Forms.Label()
        Me.Line46 = New System.Windows.Forms.Label()
        Me.Line45 = New System.Windows.Forms.Label()
        Me.Line44 = New System.Windows.Forms.Label()
        Me.Line43 = New System.Windows.Forms.Label()
        Me.Line42 = New System.Windows.Forms.Label()
        Me.Line41 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Line40 = New System.Windows.Forms.Label()
        Me.Line39 = New System.Windows.Forms.Label()
        Me.Line38 = New System.Windows.Forms.Label()
        Me.Line37 = New System.Windows.Forms.Label()
        Me.Line36 = New System.Windows.Forms.Label()
        Me.Line35 = New System.Windows.Forms.Label()
        Me.Line34 = New System.Windows.Forms.Label()
        Me.Line33 = New System.Windows.Forms.Label()
        Me.Line32 = New System.Windows.Forms.Label()
        Me.Line31 = New System.Windows.Forms.Label()
        Me.Line30 = New System.Windows.Forms.Label()
        Me.Line29 = New System.Windows.Forms.Label()
        Me.Line25 = New System.Windows.Forms.Label()
        Me.Line28 = New System.Windows.Forms.Label()
        Me.Line27 = New System.Windows.Forms.Label()
        Me.Line26 = New System.Windows.Forms.Label()
        Me.Line24 = New System.Windows.Forms.Label()
        Me.Line23 = New System.Windows.Forms.Label()
        Me.Line22 = New System.Windows.Forms.Label()
        Me.Line21 = New System.Windows.Forms.Label()
        Me.Line20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Line19 = New System.Windows.Forms.Label()
        Me.Line18 = New System.Windows.Forms.Label()
        Me.Line17 = New System.Windows.Forms.Label()
        Me.Line16 = New System.Windows.Forms.Label()
        Me.Line15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Line14 = New System.Windows.Forms.Label()
        Me.Line13 = New System.Windows.Forms.Label()
        Me.Line12 = New System.Windows.Forms.Label()
        Me.Line11 = New System.Windows.Forms.Label()
        Me.Line10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.ssribbonAD = New AxSSRibbonArray.AxSSRibbonArray(components)
        Me.ssribbonDir = New AxSSRibbonArray.AxSSRibbonArray(components)
        Me.ssribbonSW = New AxSSRibbonArray.AxSSRibbonArray(components)
        Me.spnBellV = New System.Windows.Forms.NumericUpDown()
        Me.spnDAvolt = New System.Windows.Forms.NumericUpDown()
        Me.spnLineCur = New System.Windows.Forms.NumericUpDown()
        Me.btnRly0 = New System.Windows.Forms.Button()
        Me.btnRly1 = New System.Windows.Forms.Button()
        Me.btnRly2 = New System.Windows.Forms.Button()
        Me.btnRly3 = New System.Windows.Forms.Button()
        Me.btnDir0 = New System.Windows.Forms.Button()
        Me.btnDir1 = New System.Windows.Forms.Button()
        Me.btnDir2 = New System.Windows.Forms.Button()
        Me.btnDir3 = New System.Windows.Forms.Button()
        Me.btnDir4 = New System.Windows.Forms.Button()
        Me.btnDir5 = New System.Windows.Forms.Button()
        Me.btnDir6 = New System.Windows.Forms.Button()
        Me.btnDir7 = New System.Windows.Forms.Button()
        Me.btnDir8 = New System.Windows.Forms.Button()
        Me.btnDir9 = New System.Windows.Forms.Button()
        Me.btnDir10 = New System.Windows.Forms.Button()
        Me.btnDir11 = New System.Windows.Forms.Button()
        Me.btnDir12 = New System.Windows.Forms.Button()
        Me.btnDir13 = New System.Windows.Forms.Button()
        Me.btnDir14 = New System.Windows.Forms.Button()
        Me.btnDir15 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnIoMon = New System.Windows.Forms.Button()
        Me.btnSW0 = New System.Windows.Forms.Button()
        Me.btnSW1 = New System.Windows.Forms.Button()
        Me.btnSW2 = New System.Windows.Forms.Button()
        Me.btnSW3 = New System.Windows.Forms.Button()
        Me.btnAD0 = New System.Windows.Forms.Button()
        Me.btnAD1 = New System.Windows.Forms.Button()
        Me.btnAD2 = New System.Windows.Forms.Button()
        Me.btnAD3 = New System.Windows.Forms.Button()
        Me.btnAD4 = New System.Windows.Forms.Button()
        Me.spnClick = New System.Windows.Forms.NumericUpDown()
        Me.btnClick = New System.Windows.Forms.Button()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssribbonAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssribbonDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ssribbonSW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnBellV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnDAvolt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnLineCur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnClick, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Location = New System.Drawing.Point(216, 11)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(57, 21)
        Me.cmdOpen.TabIndex = 106
        Me.cmdOpen.Text = "Open"
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(288, 11)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(57, 21)
        Me.cmdClose.TabIndex = 105
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdTerminal
        '
        Me.cmdTerminal.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTerminal.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTerminal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTerminal.Location = New System.Drawing.Point(48, 560)
        Me.cmdTerminal.Name = "cmdTerminal"
        Me.cmdTerminal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTerminal.Size = New System.Drawing.Size(105, 25)
        Me.cmdTerminal.TabIndex = 25
        Me.cmdTerminal.Text = "Terminal"
        Me.cmdTerminal.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = False
        Me.Timer1.Interval = 200
        '
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.Location = New System.Drawing.Point(232, 256)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSComm1.Size = New System.Drawing.Size(30, 30)
        Me.MSComm1.TabIndex = 109
        '
        'txtRlay
        '
        Me.txtRlay.AcceptsReturn = True
        Me.txtRlay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtRlay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRlay.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRlay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRlay.Location = New System.Drawing.Point(328, 533)
        Me.txtRlay.MaxLength = 0
        Me.txtRlay.Name = "txtRlay"
        Me.txtRlay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRlay.Size = New System.Drawing.Size(33, 23)
        Me.txtRlay.TabIndex = 45
        Me.txtRlay.Text = "000"
        '
        'cmbADRG
        '
        Me.cmbADRG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbADRG.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbADRG.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbADRG.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbADRG.Location = New System.Drawing.Point(80, 332)
        Me.cmbADRG.Name = "cmbADRG"
        Me.cmbADRG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbADRG.Size = New System.Drawing.Size(41, 21)
        Me.cmbADRG.TabIndex = 12
        Me.cmbADRG.Text = "1"
        '
        'cmbADCH
        '
        Me.cmbADCH.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbADCH.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbADCH.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbADCH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbADCH.Location = New System.Drawing.Point(80, 308)
        Me.cmbADCH.Name = "cmbADCH"
        Me.cmbADCH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbADCH.Size = New System.Drawing.Size(41, 21)
        Me.cmbADCH.TabIndex = 10
        Me.cmbADCH.Text = "0"
        '
        'cmbADSL
        '
        Me.cmbADSL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbADSL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbADSL.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbADSL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbADSL.Location = New System.Drawing.Point(80, 284)
        Me.cmbADSL.Name = "cmbADSL"
        Me.cmbADSL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbADSL.Size = New System.Drawing.Size(41, 21)
        Me.cmbADSL.TabIndex = 9
        Me.cmbADSL.Text = "0"
        '
        'cmbDAchannel
        '
        Me.cmbDAchannel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbDAchannel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDAchannel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbDAchannel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDAchannel.Location = New System.Drawing.Point(160, 416)
        Me.cmbDAchannel.Name = "cmbDAchannel"
        Me.cmbDAchannel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDAchannel.Size = New System.Drawing.Size(49, 21)
        Me.cmbDAchannel.TabIndex = 7
        Me.cmbDAchannel.Text = "A"
        '
        'cmbVolume2
        '
        Me.cmbVolume2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbVolume2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbVolume2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbVolume2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbVolume2.Location = New System.Drawing.Point(160, 216)
        Me.cmbVolume2.Name = "cmbVolume2"
        Me.cmbVolume2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbVolume2.Size = New System.Drawing.Size(49, 21)
        Me.cmbVolume2.TabIndex = 4
        Me.cmbVolume2.Text = "-66"
        '
        'cmbVolume1
        '
        Me.cmbVolume1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbVolume1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbVolume1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbVolume1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbVolume1.Location = New System.Drawing.Point(160, 112)
        Me.cmbVolume1.Name = "cmbVolume1"
        Me.cmbVolume1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbVolume1.Size = New System.Drawing.Size(49, 21)
        Me.cmbVolume1.TabIndex = 3
        Me.cmbVolume1.Text = "-20"
        '
        'cmbFreq2
        '
        Me.cmbFreq2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbFreq2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFreq2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFreq2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFreq2.Location = New System.Drawing.Point(16, 232)
        Me.cmbFreq2.Name = "cmbFreq2"
        Me.cmbFreq2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFreq2.Size = New System.Drawing.Size(57, 20)
        Me.cmbFreq2.TabIndex = 2
        Me.cmbFreq2.Text = "20"
        '
        'cmbFreq1
        '
        Me.cmbFreq1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbFreq1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbFreq1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbFreq1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbFreq1.Location = New System.Drawing.Point(16, 160)
        Me.cmbFreq1.Name = "cmbFreq1"
        Me.cmbFreq1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbFreq1.Size = New System.Drawing.Size(57, 20)
        Me.cmbFreq1.TabIndex = 1
        Me.cmbFreq1.Text = "1000"
        '
        'cmbDTMF
        '
        Me.cmbDTMF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbDTMF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDTMF.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbDTMF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDTMF.Location = New System.Drawing.Point(16, 88)
        Me.cmbDTMF.Name = "cmbDTMF"
        Me.cmbDTMF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDTMF.Size = New System.Drawing.Size(57, 21)
        Me.cmbDTMF.TabIndex = 0
        Me.cmbDTMF.Text = "2"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(112, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(89, 17)
        Me.Label48.TabIndex = 109
        Me.Label48.Text = "USBxRS-I/F"
        '
        'Line81
        '
        Me.Line81.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line81.Location = New System.Drawing.Point(16, 39)
        Me.Line81.Name = "Line81"
        Me.Line81.Size = New System.Drawing.Size(352, 1)
        Me.Line81.TabIndex = 110
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 17)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Target USB ："
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(224, 48)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(105, 17)
        Me.Label44.TabIndex = 42
        Me.Label44.Text = "I/OﾓﾆﾀｰON/OFF"
        '
        'lblAdValue
        '
        Me.lblAdValue.BackColor = System.Drawing.Color.Pink
        Me.lblAdValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdValue.Font = New System.Drawing.Font("ＭＳ Ｐ明朝", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAdValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdValue.Location = New System.Drawing.Point(16, 504)
        Me.lblAdValue.Name = "lblAdValue"
        Me.lblAdValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdValue.Size = New System.Drawing.Size(73, 33)
        Me.lblAdValue.TabIndex = 58
        Me.lblAdValue.Text = "0000"
        Me.lblAdValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(88, 47)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(81, 17)
        Me.Label10.TabIndex = 59
        Me.Label10.Text = " for USB I/F"
        '
        'lblAdOvr
        '
        Me.lblAdOvr.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAdOvr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdOvr.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAdOvr.ForeColor = System.Drawing.Color.Yellow
        Me.lblAdOvr.Location = New System.Drawing.Point(88, 496)
        Me.lblAdOvr.Name = "lblAdOvr"
        Me.lblAdOvr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdOvr.Size = New System.Drawing.Size(33, 17)
        Me.lblAdOvr.TabIndex = 60
        '
        'lblAdUnit
        '
        Me.lblAdUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblAdUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAdUnit.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAdUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAdUnit.Location = New System.Drawing.Point(93, 512)
        Me.lblAdUnit.Name = "lblAdUnit"
        Me.lblAdUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAdUnit.Size = New System.Drawing.Size(35, 17)
        Me.lblAdUnit.TabIndex = 61
        Me.lblAdUnit.Text = "dBm"
        '
        'Line91
        '
        Me.Line91.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line91.Location = New System.Drawing.Point(8, 432)
        Me.Line91.Name = "Line91"
        Me.Line91.Size = New System.Drawing.Size(120, 1)
        Me.Line91.TabIndex = 111
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(222, 312)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(17, 17)
        Me.Label47.TabIndex = 62
        Me.Label47.Text = "B"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(222, 360)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(17, 17)
        Me.Label46.TabIndex = 63
        Me.Label46.Text = "A"
        '
        'Line90
        '
        Me.Line90.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line90.Location = New System.Drawing.Point(216, 384)
        Me.Line90.Name = "Line90"
        Me.Line90.Size = New System.Drawing.Size(24, 1)
        Me.Line90.TabIndex = 112
        '
        'Line89
        '
        Me.Line89.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line89.Location = New System.Drawing.Point(240, 304)
        Me.Line89.Name = "Line89"
        Me.Line89.Size = New System.Drawing.Size(1, 96)
        Me.Line89.TabIndex = 113
        '
        'Line77
        '
        Me.Line77.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line77.Location = New System.Drawing.Point(216, 304)
        Me.Line77.Name = "Line77"
        Me.Line77.Size = New System.Drawing.Size(24, 1)
        Me.Line77.TabIndex = 114
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(184, 568)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(145, 17)
        Me.Label45.TabIndex = 57
        Me.Label45.Text = "Programmed by. X.Y.Z"
        '
        'Line83
        '
        Me.Line83.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line83.Location = New System.Drawing.Point(152, 528)
        Me.Line83.Name = "Line83"
        Me.Line83.Size = New System.Drawing.Size(64, 1)
        Me.Line83.TabIndex = 115
        '
        'Line82
        '
        Me.Line82.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line82.Location = New System.Drawing.Point(216, 464)
        Me.Line82.Name = "Line82"
        Me.Line82.Size = New System.Drawing.Size(1, 64)
        Me.Line82.TabIndex = 116
        '
        'Line64
        '
        Me.Line64.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line64.Location = New System.Drawing.Point(152, 464)
        Me.Line64.Name = "Line64"
        Me.Line64.Size = New System.Drawing.Size(64, 1)
        Me.Line64.TabIndex = 117
        '
        'Line63
        '
        Me.Line63.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line63.Location = New System.Drawing.Point(152, 464)
        Me.Line63.Name = "Line63"
        Me.Line63.Size = New System.Drawing.Size(1, 64)
        Me.Line63.TabIndex = 118
        '
        'Line62
        '
        Me.Line62.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line62.Location = New System.Drawing.Point(136, 224)
        Me.Line62.Name = "Line62"
        Me.Line62.Size = New System.Drawing.Size(1, 80)
        Me.Line62.TabIndex = 119
        '
        'Line61
        '
        Me.Line61.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line61.Location = New System.Drawing.Point(128, 224)
        Me.Line61.Name = "Line61"
        Me.Line61.Size = New System.Drawing.Size(8, 1)
        Me.Line61.TabIndex = 120
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(16, 464)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(57, 17)
        Me.Label43.TabIndex = 56
        Me.Label43.Text = "SuperLow"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(16, 440)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(57, 17)
        Me.Label42.TabIndex = 55
        Me.Label42.Text = "FilterPass"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(16, 408)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(57, 17)
        Me.Label41.TabIndex = 54
        Me.Label41.Text = "D.C"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(16, 384)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(57, 17)
        Me.Label40.TabIndex = 53
        Me.Label40.Text = "RMS"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(16, 360)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(57, 17)
        Me.Label39.TabIndex = 52
        Me.Label39.Text = "dB"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(232, 511)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(73, 17)
        Me.Label38.TabIndex = 51
        Me.Label38.Text = "Bell DC"
        '
        'Line74
        '
        Me.Line74.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line74.Location = New System.Drawing.Point(224, 560)
        Me.Line74.Name = "Line74"
        Me.Line74.Size = New System.Drawing.Size(152, 1)
        Me.Line74.TabIndex = 121
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(232, 536)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(97, 17)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "A~H (hex3桁)"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(232, 487)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(65, 17)
        Me.Label36.TabIndex = 49
        Me.Label36.Text = "Bell AC"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(232, 463)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(65, 17)
        Me.Label35.TabIndex = 48
        Me.Label35.Text = "LN.Rev"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(232, 441)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(65, 17)
        Me.Label34.TabIndex = 47
        Me.Label34.Text = "パラセツ"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(232, 416)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(49, 17)
        Me.Label33.TabIndex = 46
        Me.Label33.Text = "CLICK"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(256, 392)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(97, 17)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "LOOP Tester"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line52
        '
        Me.Line52.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line52.Location = New System.Drawing.Point(376, 400)
        Me.Line52.Name = "Line52"
        Me.Line52.Size = New System.Drawing.Size(1, 160)
        Me.Line52.TabIndex = 122
        '
        'Line51
        '
        Me.Line51.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line51.Location = New System.Drawing.Point(352, 400)
        Me.Line51.Name = "Line51"
        Me.Line51.Size = New System.Drawing.Size(24, 1)
        Me.Line51.TabIndex = 123
        '
        'Line50
        '
        Me.Line50.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line50.Location = New System.Drawing.Point(224, 400)
        Me.Line50.Name = "Line50"
        Me.Line50.Size = New System.Drawing.Size(32, 1)
        Me.Line50.TabIndex = 124
        '
        'Line49
        '
        Me.Line49.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line49.Location = New System.Drawing.Point(224, 400)
        Me.Line49.Name = "Line49"
        Me.Line49.Size = New System.Drawing.Size(1, 160)
        Me.Line49.TabIndex = 125
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(360, 368)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(28, 17)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "15"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(360, 352)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(28, 17)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "14"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(360, 336)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(28, 17)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "13"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(360, 320)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(28, 17)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "12"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(360, 304)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(28, 17)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "11"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(360, 288)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(28, 17)
        Me.Label26.TabIndex = 36
        Me.Label26.Text = "10"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(360, 272)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(17, 17)
        Me.Label25.TabIndex = 35
        Me.Label25.Text = "9"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(360, 256)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(17, 17)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "8"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(360, 184)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(17, 17)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "7"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(360, 168)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(17, 17)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "6"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(360, 152)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(17, 17)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "5"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(360, 136)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(17, 17)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "4"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(360, 120)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(17, 17)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "3"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(360, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(17, 17)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "2"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(360, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(17, 17)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "1"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(360, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(17, 17)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "0"
        '
        'Line73
        '
        Me.Line73.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line73.Location = New System.Drawing.Point(272, 227)
        Me.Line73.Name = "Line73"
        Me.Line73.Size = New System.Drawing.Size(16, 1)
        Me.Line73.TabIndex = 126
        '
        'Line88
        '
        Me.Line88.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line88.Location = New System.Drawing.Point(88, 272)
        Me.Line88.Name = "Line88"
        Me.Line88.Size = New System.Drawing.Size(40, 1)
        Me.Line88.TabIndex = 127
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(56, 264)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(33, 17)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "A/D"
        '
        'Line87
        '
        Me.Line87.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line87.Location = New System.Drawing.Point(8, 272)
        Me.Line87.Name = "Line87"
        Me.Line87.Size = New System.Drawing.Size(40, 1)
        Me.Line87.TabIndex = 128
        '
        'Line86
        '
        Me.Line86.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line86.Location = New System.Drawing.Point(8, 544)
        Me.Line86.Name = "Line86"
        Me.Line86.Size = New System.Drawing.Size(120, 1)
        Me.Line86.TabIndex = 129
        '
        'Line85
        '
        Me.Line85.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line85.Location = New System.Drawing.Point(128, 272)
        Me.Line85.Name = "Line85"
        Me.Line85.Size = New System.Drawing.Size(1, 272)
        Me.Line85.TabIndex = 130
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(16, 488)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(65, 17)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "  A/D 値"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line84
        '
        Me.Line84.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line84.Location = New System.Drawing.Point(8, 272)
        Me.Line84.Name = "Line84"
        Me.Line84.Size = New System.Drawing.Size(1, 272)
        Me.Line84.TabIndex = 131
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(16, 336)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(57, 17)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "RANGE"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 312)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(57, 17)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "CH"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(16, 288)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(57, 17)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "SEL"
        '
        'Line80
        '
        Me.Line80.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line80.Location = New System.Drawing.Point(264, 152)
        Me.Line80.Name = "Line80"
        Me.Line80.Size = New System.Drawing.Size(8, 1)
        Me.Line80.TabIndex = 132
        '
        'Line79
        '
        Me.Line79.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line79.Location = New System.Drawing.Point(272, 80)
        Me.Line79.Name = "Line79"
        Me.Line79.Size = New System.Drawing.Size(1, 296)
        Me.Line79.TabIndex = 133
        '
        'Line78
        '
        Me.Line78.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line78.Location = New System.Drawing.Point(272, 376)
        Me.Line78.Name = "Line78"
        Me.Line78.Size = New System.Drawing.Size(56, 1)
        Me.Line78.TabIndex = 134
        '
        'Line72
        '
        Me.Line72.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line72.Location = New System.Drawing.Point(312, 360)
        Me.Line72.Name = "Line72"
        Me.Line72.Size = New System.Drawing.Size(16, 1)
        Me.Line72.TabIndex = 135
        '
        'Line71
        '
        Me.Line71.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line71.Location = New System.Drawing.Point(312, 344)
        Me.Line71.Name = "Line71"
        Me.Line71.Size = New System.Drawing.Size(16, 1)
        Me.Line71.TabIndex = 136
        '
        'Line70
        '
        Me.Line70.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line70.Location = New System.Drawing.Point(312, 328)
        Me.Line70.Name = "Line70"
        Me.Line70.Size = New System.Drawing.Size(16, 1)
        Me.Line70.TabIndex = 137
        '
        'Line69
        '
        Me.Line69.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line69.Location = New System.Drawing.Point(312, 312)
        Me.Line69.Name = "Line69"
        Me.Line69.Size = New System.Drawing.Size(16, 1)
        Me.Line69.TabIndex = 138
        '
        'Line68
        '
        Me.Line68.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line68.Location = New System.Drawing.Point(312, 296)
        Me.Line68.Name = "Line68"
        Me.Line68.Size = New System.Drawing.Size(16, 1)
        Me.Line68.TabIndex = 139
        '
        'Line67
        '
        Me.Line67.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line67.Location = New System.Drawing.Point(312, 280)
        Me.Line67.Name = "Line67"
        Me.Line67.Size = New System.Drawing.Size(16, 1)
        Me.Line67.TabIndex = 140
        '
        'Line66
        '
        Me.Line66.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line66.Location = New System.Drawing.Point(312, 240)
        Me.Line66.Name = "Line66"
        Me.Line66.Size = New System.Drawing.Size(1, 120)
        Me.Line66.TabIndex = 141
        '
        'Line65
        '
        Me.Line65.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line65.Location = New System.Drawing.Point(312, 264)
        Me.Line65.Name = "Line65"
        Me.Line65.Size = New System.Drawing.Size(16, 1)
        Me.Line65.TabIndex = 142
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(160, 472)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(49, 33)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = " LINE        電流"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(160, 368)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(49, 57)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "  D/A     A, C~H"
        '
        'Line60
        '
        Me.Line60.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line60.Location = New System.Drawing.Point(152, 440)
        Me.Line60.Name = "Line60"
        Me.Line60.Size = New System.Drawing.Size(64, 1)
        Me.Line60.TabIndex = 143
        '
        'Line59
        '
        Me.Line59.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line59.Location = New System.Drawing.Point(152, 360)
        Me.Line59.Name = "Line59"
        Me.Line59.Size = New System.Drawing.Size(64, 1)
        Me.Line59.TabIndex = 144
        '
        'Line58
        '
        Me.Line58.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line58.Location = New System.Drawing.Point(216, 360)
        Me.Line58.Name = "Line58"
        Me.Line58.Size = New System.Drawing.Size(1, 80)
        Me.Line58.TabIndex = 145
        '
        'Line57
        '
        Me.Line57.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line57.Location = New System.Drawing.Point(152, 360)
        Me.Line57.Name = "Line57"
        Me.Line57.Size = New System.Drawing.Size(1, 80)
        Me.Line57.TabIndex = 146
        '
        'Line56
        '
        Me.Line56.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line56.Location = New System.Drawing.Point(248, 168)
        Me.Line56.Name = "Line56"
        Me.Line56.Size = New System.Drawing.Size(1, 24)
        Me.Line56.TabIndex = 147
        '
        'Line55
        '
        Me.Line55.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line55.Location = New System.Drawing.Point(216, 216)
        Me.Line55.Name = "Line55"
        Me.Line55.Size = New System.Drawing.Size(32, 1)
        Me.Line55.TabIndex = 148
        '
        'Line54
        '
        Me.Line54.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line54.Location = New System.Drawing.Point(248, 88)
        Me.Line54.Name = "Line54"
        Me.Line54.Size = New System.Drawing.Size(1, 48)
        Me.Line54.TabIndex = 149
        '
        'Line53
        '
        Me.Line53.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line53.Location = New System.Drawing.Point(216, 88)
        Me.Line53.Name = "Line53"
        Me.Line53.Size = New System.Drawing.Size(32, 1)
        Me.Line53.TabIndex = 150
        '
        'Line48
        '
        Me.Line48.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line48.Location = New System.Drawing.Point(136, 304)
        Me.Line48.Name = "Line48"
        Me.Line48.Size = New System.Drawing.Size(16, 1)
        Me.Line48.TabIndex = 151
        '
        'Line47
        '
        Me.Line47.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line47.Location = New System.Drawing.Point(136, 192)
        Me.Line47.Name = "Line47"
        Me.Line47.Size = New System.Drawing.Size(16, 1)
        Me.Line47.TabIndex = 152
        '
        'Line46
        '
        Me.Line46.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line46.Location = New System.Drawing.Point(248, 192)
        Me.Line46.Name = "Line46"
        Me.Line46.Size = New System.Drawing.Size(1, 24)
        Me.Line46.TabIndex = 153
        '
        'Line45
        '
        Me.Line45.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line45.Location = New System.Drawing.Point(128, 192)
        Me.Line45.Name = "Line45"
        Me.Line45.Size = New System.Drawing.Size(8, 1)
        Me.Line45.TabIndex = 154
        '
        'Line44
        '
        Me.Line44.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line44.Location = New System.Drawing.Point(96, 192)
        Me.Line44.Name = "Line44"
        Me.Line44.Size = New System.Drawing.Size(8, 1)
        Me.Line44.TabIndex = 155
        '
        'Line43
        '
        Me.Line43.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line43.Location = New System.Drawing.Point(96, 224)
        Me.Line43.Name = "Line43"
        Me.Line43.Size = New System.Drawing.Size(8, 1)
        Me.Line43.TabIndex = 156
        '
        'Line42
        '
        Me.Line42.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line42.Location = New System.Drawing.Point(96, 192)
        Me.Line42.Name = "Line42"
        Me.Line42.Size = New System.Drawing.Size(1, 32)
        Me.Line42.TabIndex = 157
        '
        'Line41
        '
        Me.Line41.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line41.Location = New System.Drawing.Point(80, 224)
        Me.Line41.Name = "Line41"
        Me.Line41.Size = New System.Drawing.Size(16, 1)
        Me.Line41.TabIndex = 158
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(160, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(49, 33)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "BELL (D/A:B)"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(160, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(49, 57)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Volume     (2)"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(160, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(49, 57)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Volume     (1)"
        '
        'Line40
        '
        Me.Line40.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line40.Location = New System.Drawing.Point(216, 280)
        Me.Line40.Name = "Line40"
        Me.Line40.Size = New System.Drawing.Size(1, 64)
        Me.Line40.TabIndex = 159
        '
        'Line39
        '
        Me.Line39.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line39.Location = New System.Drawing.Point(152, 344)
        Me.Line39.Name = "Line39"
        Me.Line39.Size = New System.Drawing.Size(64, 1)
        Me.Line39.TabIndex = 160
        '
        'Line38
        '
        Me.Line38.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line38.Location = New System.Drawing.Point(152, 280)
        Me.Line38.Name = "Line38"
        Me.Line38.Size = New System.Drawing.Size(64, 1)
        Me.Line38.TabIndex = 161
        '
        'Line37
        '
        Me.Line37.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line37.Location = New System.Drawing.Point(152, 280)
        Me.Line37.Name = "Line37"
        Me.Line37.Size = New System.Drawing.Size(1, 64)
        Me.Line37.TabIndex = 162
        '
        'Line36
        '
        Me.Line36.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line36.Location = New System.Drawing.Point(152, 240)
        Me.Line36.Name = "Line36"
        Me.Line36.Size = New System.Drawing.Size(64, 1)
        Me.Line36.TabIndex = 163
        '
        'Line35
        '
        Me.Line35.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line35.Location = New System.Drawing.Point(152, 168)
        Me.Line35.Name = "Line35"
        Me.Line35.Size = New System.Drawing.Size(64, 1)
        Me.Line35.TabIndex = 164
        '
        'Line34
        '
        Me.Line34.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line34.Location = New System.Drawing.Point(216, 168)
        Me.Line34.Name = "Line34"
        Me.Line34.Size = New System.Drawing.Size(1, 72)
        Me.Line34.TabIndex = 165
        '
        'Line33
        '
        Me.Line33.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line33.Location = New System.Drawing.Point(152, 168)
        Me.Line33.Name = "Line33"
        Me.Line33.Size = New System.Drawing.Size(1, 72)
        Me.Line33.TabIndex = 166
        '
        'Line32
        '
        Me.Line32.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line32.Location = New System.Drawing.Point(216, 64)
        Me.Line32.Name = "Line32"
        Me.Line32.Size = New System.Drawing.Size(1, 72)
        Me.Line32.TabIndex = 167
        '
        'Line31
        '
        Me.Line31.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line31.Location = New System.Drawing.Point(152, 136)
        Me.Line31.Name = "Line31"
        Me.Line31.Size = New System.Drawing.Size(64, 1)
        Me.Line31.TabIndex = 168
        '
        'Line30
        '
        Me.Line30.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line30.Location = New System.Drawing.Point(152, 64)
        Me.Line30.Name = "Line30"
        Me.Line30.Size = New System.Drawing.Size(64, 1)
        Me.Line30.TabIndex = 169
        '
        'Line29
        '
        Me.Line29.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line29.Location = New System.Drawing.Point(152, 64)
        Me.Line29.Name = "Line29"
        Me.Line29.Size = New System.Drawing.Size(1, 72)
        Me.Line29.TabIndex = 170
        '
        'Line25
        '
        Me.Line25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line25.Location = New System.Drawing.Point(96, 120)
        Me.Line25.Name = "Line25"
        Me.Line25.Size = New System.Drawing.Size(8, 1)
        Me.Line25.TabIndex = 171
        '
        'Line28
        '
        Me.Line28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line28.Location = New System.Drawing.Point(136, 88)
        Me.Line28.Name = "Line28"
        Me.Line28.Size = New System.Drawing.Size(1, 32)
        Me.Line28.TabIndex = 172
        '
        'Line27
        '
        Me.Line27.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line27.Location = New System.Drawing.Point(128, 120)
        Me.Line27.Name = "Line27"
        Me.Line27.Size = New System.Drawing.Size(8, 1)
        Me.Line27.TabIndex = 173
        '
        'Line26
        '
        Me.Line26.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line26.Location = New System.Drawing.Point(128, 88)
        Me.Line26.Name = "Line26"
        Me.Line26.Size = New System.Drawing.Size(24, 1)
        Me.Line26.TabIndex = 174
        '
        'Line24
        '
        Me.Line24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line24.Location = New System.Drawing.Point(96, 120)
        Me.Line24.Name = "Line24"
        Me.Line24.Size = New System.Drawing.Size(1, 32)
        Me.Line24.TabIndex = 175
        '
        'Line23
        '
        Me.Line23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line23.Location = New System.Drawing.Point(8, 256)
        Me.Line23.Name = "Line23"
        Me.Line23.Size = New System.Drawing.Size(72, 1)
        Me.Line23.TabIndex = 176
        '
        'Line22
        '
        Me.Line22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line22.Location = New System.Drawing.Point(8, 192)
        Me.Line22.Name = "Line22"
        Me.Line22.Size = New System.Drawing.Size(72, 1)
        Me.Line22.TabIndex = 177
        '
        'Line21
        '
        Me.Line21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line21.Location = New System.Drawing.Point(80, 192)
        Me.Line21.Name = "Line21"
        Me.Line21.Size = New System.Drawing.Size(1, 64)
        Me.Line21.TabIndex = 178
        '
        'Line20
        '
        Me.Line20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line20.Location = New System.Drawing.Point(8, 192)
        Me.Line20.Name = "Line20"
        Me.Line20.Size = New System.Drawing.Size(1, 64)
        Me.Line20.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(57, 33)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = " OSC   -2"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line19
        '
        Me.Line19.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line19.Location = New System.Drawing.Point(80, 152)
        Me.Line19.Name = "Line19"
        Me.Line19.Size = New System.Drawing.Size(16, 1)
        Me.Line19.TabIndex = 180
        '
        'Line18
        '
        Me.Line18.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line18.Location = New System.Drawing.Point(8, 184)
        Me.Line18.Name = "Line18"
        Me.Line18.Size = New System.Drawing.Size(72, 1)
        Me.Line18.TabIndex = 181
        '
        'Line17
        '
        Me.Line17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line17.Location = New System.Drawing.Point(8, 120)
        Me.Line17.Name = "Line17"
        Me.Line17.Size = New System.Drawing.Size(72, 1)
        Me.Line17.TabIndex = 182
        '
        'Line16
        '
        Me.Line16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line16.Location = New System.Drawing.Point(80, 120)
        Me.Line16.Name = "Line16"
        Me.Line16.Size = New System.Drawing.Size(1, 64)
        Me.Line16.TabIndex = 183
        '
        'Line15
        '
        Me.Line15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line15.Location = New System.Drawing.Point(8, 120)
        Me.Line15.Name = "Line15"
        Me.Line15.Size = New System.Drawing.Size(1, 64)
        Me.Line15.TabIndex = 184
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(16, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(57, 33)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = " OSC   -1"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line14
        '
        Me.Line14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line14.Location = New System.Drawing.Point(80, 88)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(24, 1)
        Me.Line14.TabIndex = 185
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(8, 48)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(72, 1)
        Me.Line13.TabIndex = 186
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Location = New System.Drawing.Point(8, 112)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(72, 1)
        Me.Line12.TabIndex = 187
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line11.Location = New System.Drawing.Point(80, 48)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(1, 64)
        Me.Line11.TabIndex = 188
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line10.Location = New System.Drawing.Point(8, 48)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(1, 64)
        Me.Line10.TabIndex = 189
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(57, 33)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "DTMF -G"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line9.Location = New System.Drawing.Point(312, 80)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(1, 112)
        Me.Line9.TabIndex = 190
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(312, 192)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(16, 1)
        Me.Line8.TabIndex = 191
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(312, 176)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(16, 1)
        Me.Line7.TabIndex = 192
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(312, 160)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(16, 1)
        Me.Line6.TabIndex = 193
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(312, 144)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(16, 1)
        Me.Line5.TabIndex = 194
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(312, 128)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(16, 1)
        Me.Line4.TabIndex = 195
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(312, 112)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(16, 1)
        Me.Line3.TabIndex = 196
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(312, 96)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(16, 1)
        Me.Line2.TabIndex = 197
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(272, 80)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(56, 1)
        Me.Line1.TabIndex = 198
        '
        'spnBellV
        '
        Me.spnBellV.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spnBellV.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnBellV.Location = New System.Drawing.Point(160, 319)
        Me.spnBellV.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.spnBellV.Name = "spnBellV"
        Me.spnBellV.Size = New System.Drawing.Size(50, 20)
        Me.spnBellV.TabIndex = 199
        Me.spnBellV.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'spnDAvolt
        '
        Me.spnDAvolt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spnDAvolt.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnDAvolt.Location = New System.Drawing.Point(162, 397)
        Me.spnDAvolt.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.spnDAvolt.Name = "spnDAvolt"
        Me.spnDAvolt.Size = New System.Drawing.Size(46, 20)
        Me.spnDAvolt.TabIndex = 200
        Me.spnDAvolt.Value = New Decimal(New Integer() {192, 0, 0, 0})
        '
        'spnLineCur
        '
        Me.spnLineCur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.spnLineCur.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnLineCur.Location = New System.Drawing.Point(160, 504)
        Me.spnLineCur.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.spnLineCur.Name = "spnLineCur"
        Me.spnLineCur.Size = New System.Drawing.Size(49, 20)
        Me.spnLineCur.TabIndex = 201
        Me.spnLineCur.Value = New Decimal(New Integer() {194, 0, 0, 0})
        '
        'btnRly0
        '
        Me.btnRly0.BackColor = System.Drawing.Color.Green
        Me.btnRly0.Location = New System.Drawing.Point(311, 440)
        Me.btnRly0.Name = "btnRly0"
        Me.btnRly0.Size = New System.Drawing.Size(41, 15)
        Me.btnRly0.TabIndex = 202
        Me.btnRly0.UseVisualStyleBackColor = False
        '
        'btnRly1
        '
        Me.btnRly1.BackColor = System.Drawing.Color.Green
        Me.btnRly1.Location = New System.Drawing.Point(312, 463)
        Me.btnRly1.Name = "btnRly1"
        Me.btnRly1.Size = New System.Drawing.Size(41, 15)
        Me.btnRly1.TabIndex = 203
        Me.btnRly1.UseVisualStyleBackColor = False
        '
        'btnRly2
        '
        Me.btnRly2.BackColor = System.Drawing.Color.Green
        Me.btnRly2.Location = New System.Drawing.Point(312, 487)
        Me.btnRly2.Name = "btnRly2"
        Me.btnRly2.Size = New System.Drawing.Size(41, 15)
        Me.btnRly2.TabIndex = 204
        Me.btnRly2.UseVisualStyleBackColor = False
        '
        'btnRly3
        '
        Me.btnRly3.BackColor = System.Drawing.Color.Green
        Me.btnRly3.Location = New System.Drawing.Point(312, 511)
        Me.btnRly3.Name = "btnRly3"
        Me.btnRly3.Size = New System.Drawing.Size(41, 15)
        Me.btnRly3.TabIndex = 205
        Me.btnRly3.UseVisualStyleBackColor = False
        '
        'btnDir0
        '
        Me.btnDir0.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir0.Location = New System.Drawing.Point(328, 74)
        Me.btnDir0.Name = "btnDir0"
        Me.btnDir0.Size = New System.Drawing.Size(28, 13)
        Me.btnDir0.TabIndex = 206
        Me.btnDir0.UseVisualStyleBackColor = False
        '
        'btnDir1
        '
        Me.btnDir1.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir1.Location = New System.Drawing.Point(328, 90)
        Me.btnDir1.Name = "btnDir1"
        Me.btnDir1.Size = New System.Drawing.Size(28, 13)
        Me.btnDir1.TabIndex = 207
        Me.btnDir1.UseVisualStyleBackColor = False
        '
        'btnDir2
        '
        Me.btnDir2.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir2.Location = New System.Drawing.Point(328, 106)
        Me.btnDir2.Name = "btnDir2"
        Me.btnDir2.Size = New System.Drawing.Size(28, 13)
        Me.btnDir2.TabIndex = 208
        Me.btnDir2.UseVisualStyleBackColor = False
        '
        'btnDir3
        '
        Me.btnDir3.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir3.Location = New System.Drawing.Point(328, 122)
        Me.btnDir3.Name = "btnDir3"
        Me.btnDir3.Size = New System.Drawing.Size(28, 13)
        Me.btnDir3.TabIndex = 209
        Me.btnDir3.UseVisualStyleBackColor = False
        '
        'btnDir4
        '
        Me.btnDir4.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir4.Location = New System.Drawing.Point(328, 138)
        Me.btnDir4.Name = "btnDir4"
        Me.btnDir4.Size = New System.Drawing.Size(28, 13)
        Me.btnDir4.TabIndex = 210
        Me.btnDir4.UseVisualStyleBackColor = False
        '
        'btnDir5
        '
        Me.btnDir5.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir5.Location = New System.Drawing.Point(328, 154)
        Me.btnDir5.Name = "btnDir5"
        Me.btnDir5.Size = New System.Drawing.Size(28, 13)
        Me.btnDir5.TabIndex = 211
        Me.btnDir5.UseVisualStyleBackColor = False
        '
        'btnDir6
        '
        Me.btnDir6.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir6.Location = New System.Drawing.Point(328, 170)
        Me.btnDir6.Name = "btnDir6"
        Me.btnDir6.Size = New System.Drawing.Size(28, 13)
        Me.btnDir6.TabIndex = 212
        Me.btnDir6.UseVisualStyleBackColor = False
        '
        'btnDir7
        '
        Me.btnDir7.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir7.Location = New System.Drawing.Point(328, 186)
        Me.btnDir7.Name = "btnDir7"
        Me.btnDir7.Size = New System.Drawing.Size(28, 13)
        Me.btnDir7.TabIndex = 213
        Me.btnDir7.UseVisualStyleBackColor = False
        '
        'btnDir8
        '
        Me.btnDir8.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir8.Location = New System.Drawing.Point(328, 258)
        Me.btnDir8.Name = "btnDir8"
        Me.btnDir8.Size = New System.Drawing.Size(28, 13)
        Me.btnDir8.TabIndex = 214
        Me.btnDir8.UseVisualStyleBackColor = False
        '
        'btnDir9
        '
        Me.btnDir9.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir9.Location = New System.Drawing.Point(328, 274)
        Me.btnDir9.Name = "btnDir9"
        Me.btnDir9.Size = New System.Drawing.Size(28, 13)
        Me.btnDir9.TabIndex = 215
        Me.btnDir9.UseVisualStyleBackColor = False
        '
        'btnDir10
        '
        Me.btnDir10.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir10.Location = New System.Drawing.Point(328, 290)
        Me.btnDir10.Name = "btnDir10"
        Me.btnDir10.Size = New System.Drawing.Size(28, 13)
        Me.btnDir10.TabIndex = 216
        Me.btnDir10.UseVisualStyleBackColor = False
        '
        'btnDir11
        '
        Me.btnDir11.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir11.Location = New System.Drawing.Point(328, 306)
        Me.btnDir11.Name = "btnDir11"
        Me.btnDir11.Size = New System.Drawing.Size(28, 13)
        Me.btnDir11.TabIndex = 217
        Me.btnDir11.UseVisualStyleBackColor = False
        '
        'btnDir12
        '
        Me.btnDir12.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir12.Location = New System.Drawing.Point(328, 322)
        Me.btnDir12.Name = "btnDir12"
        Me.btnDir12.Size = New System.Drawing.Size(28, 13)
        Me.btnDir12.TabIndex = 218
        Me.btnDir12.UseVisualStyleBackColor = False
        '
        'btnDir13
        '
        Me.btnDir13.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir13.Location = New System.Drawing.Point(328, 338)
        Me.btnDir13.Name = "btnDir13"
        Me.btnDir13.Size = New System.Drawing.Size(28, 13)
        Me.btnDir13.TabIndex = 219
        Me.btnDir13.UseVisualStyleBackColor = False
        '
        'btnDir14
        '
        Me.btnDir14.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir14.Location = New System.Drawing.Point(328, 354)
        Me.btnDir14.Name = "btnDir14"
        Me.btnDir14.Size = New System.Drawing.Size(28, 13)
        Me.btnDir14.TabIndex = 220
        Me.btnDir14.UseVisualStyleBackColor = False
        '
        'btnDir15
        '
        Me.btnDir15.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDir15.Location = New System.Drawing.Point(328, 370)
        Me.btnDir15.Name = "btnDir15"
        Me.btnDir15.Size = New System.Drawing.Size(28, 13)
        Me.btnDir15.TabIndex = 221
        Me.btnDir15.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(288, 208)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 40)
        Me.Button1.TabIndex = 222
        Me.Button1.Text = "ﾄﾗﾝｽ"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.Location = New System.Drawing.Point(227, 131)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(41, 41)
        Me.Button2.TabIndex = 223
        Me.Button2.Text = "MIX"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnIoMon
        '
        Me.btnIoMon.BackColor = System.Drawing.Color.Blue
        Me.btnIoMon.Location = New System.Drawing.Point(328, 47)
        Me.btnIoMon.Name = "btnIoMon"
        Me.btnIoMon.Size = New System.Drawing.Size(28, 15)
        Me.btnIoMon.TabIndex = 224
        Me.btnIoMon.UseVisualStyleBackColor = False
        '
        'btnSW0
        '
        Me.btnSW0.BackColor = System.Drawing.Color.DimGray
        Me.btnSW0.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSW0.Location = New System.Drawing.Point(102, 80)
        Me.btnSW0.Name = "btnSW0"
        Me.btnSW0.Size = New System.Drawing.Size(28, 15)
        Me.btnSW0.TabIndex = 225
        Me.btnSW0.UseVisualStyleBackColor = False
        '
        'btnSW1
        '
        Me.btnSW1.BackColor = System.Drawing.Color.DimGray
        Me.btnSW1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSW1.Location = New System.Drawing.Point(102, 112)
        Me.btnSW1.Name = "btnSW1"
        Me.btnSW1.Size = New System.Drawing.Size(28, 15)
        Me.btnSW1.TabIndex = 226
        Me.btnSW1.UseVisualStyleBackColor = False
        '
        'btnSW2
        '
        Me.btnSW2.BackColor = System.Drawing.Color.DimGray
        Me.btnSW2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSW2.Location = New System.Drawing.Point(102, 184)
        Me.btnSW2.Name = "btnSW2"
        Me.btnSW2.Size = New System.Drawing.Size(28, 15)
        Me.btnSW2.TabIndex = 227
        Me.btnSW2.UseVisualStyleBackColor = False
        '
        'btnSW3
        '
        Me.btnSW3.BackColor = System.Drawing.Color.DimGray
        Me.btnSW3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSW3.Location = New System.Drawing.Point(101, 217)
        Me.btnSW3.Name = "btnSW3"
        Me.btnSW3.Size = New System.Drawing.Size(28, 15)
        Me.btnSW3.TabIndex = 228
        Me.btnSW3.UseVisualStyleBackColor = False
        '
        'btnAD0
        '
        Me.btnAD0.BackColor = System.Drawing.Color.Blue
        Me.btnAD0.Location = New System.Drawing.Point(78, 360)
        Me.btnAD0.Name = "btnAD0"
        Me.btnAD0.Size = New System.Drawing.Size(41, 15)
        Me.btnAD0.TabIndex = 229
        Me.btnAD0.UseVisualStyleBackColor = False
        '
        'btnAD1
        '
        Me.btnAD1.BackColor = System.Drawing.Color.Blue
        Me.btnAD1.Location = New System.Drawing.Point(78, 385)
        Me.btnAD1.Name = "btnAD1"
        Me.btnAD1.Size = New System.Drawing.Size(41, 15)
        Me.btnAD1.TabIndex = 230
        Me.btnAD1.UseVisualStyleBackColor = False
        '
        'btnAD2
        '
        Me.btnAD2.BackColor = System.Drawing.Color.Blue
        Me.btnAD2.Location = New System.Drawing.Point(78, 409)
        Me.btnAD2.Name = "btnAD2"
        Me.btnAD2.Size = New System.Drawing.Size(41, 15)
        Me.btnAD2.TabIndex = 231
        Me.btnAD2.UseVisualStyleBackColor = False
        '
        'btnAD3
        '
        Me.btnAD3.BackColor = System.Drawing.Color.Blue
        Me.btnAD3.Location = New System.Drawing.Point(78, 439)
        Me.btnAD3.Name = "btnAD3"
        Me.btnAD3.Size = New System.Drawing.Size(41, 15)
        Me.btnAD3.TabIndex = 232
        Me.btnAD3.UseVisualStyleBackColor = False
        '
        'btnAD4
        '
        Me.btnAD4.BackColor = System.Drawing.Color.Blue
        Me.btnAD4.Location = New System.Drawing.Point(78, 464)
        Me.btnAD4.Name = "btnAD4"
        Me.btnAD4.Size = New System.Drawing.Size(41, 15)
        Me.btnAD4.TabIndex = 233
        Me.btnAD4.UseVisualStyleBackColor = False
        '
        'spnClick
        '
        Me.spnClick.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spnClick.Location = New System.Drawing.Point(310, 412)
        Me.spnClick.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.spnClick.Name = "spnClick"
        Me.spnClick.Size = New System.Drawing.Size(60, 20)
        Me.spnClick.TabIndex = 234
        Me.spnClick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.spnClick.Value = New Decimal(New Integer() {95, 0, 0, 0})
        '
        'btnClick
        '
        Me.btnClick.BackColor = System.Drawing.Color.LightGray
        Me.btnClick.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClick.Location = New System.Drawing.Point(280, 416)
        Me.btnClick.Name = "btnClick"
        Me.btnClick.Size = New System.Drawing.Size(26, 17)
        Me.btnClick.TabIndex = 235
        Me.btnClick.Text = "on"
        Me.btnClick.UseVisualStyleBackColor = False
        '
        'FrmAdjUsb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(386, 595)
        Me.Controls.Add(Me.btnClick)
        Me.Controls.Add(Me.spnClick)
        Me.Controls.Add(Me.btnAD4)
        Me.Controls.Add(Me.btnAD3)
        Me.Controls.Add(Me.btnAD2)
        Me.Controls.Add(Me.btnAD1)
        Me.Controls.Add(Me.btnAD0)
        Me.Controls.Add(Me.btnSW3)
        Me.Controls.Add(Me.btnSW2)
        Me.Controls.Add(Me.btnSW1)
        Me.Controls.Add(Me.btnSW0)
        Me.Controls.Add(Me.btnIoMon)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnDir15)
        Me.Controls.Add(Me.btnDir14)
        Me.Controls.Add(Me.btnDir13)
        Me.Controls.Add(Me.btnDir12)
        Me.Controls.Add(Me.btnDir11)
        Me.Controls.Add(Me.btnDir10)
        Me.Controls.Add(Me.btnDir9)
        Me.Controls.Add(Me.btnDir8)
        Me.Controls.Add(Me.btnDir7)
        Me.Controls.Add(Me.btnDir6)
        Me.Controls.Add(Me.btnDir5)
        Me.Controls.Add(Me.btnDir4)
        Me.Controls.Add(Me.btnDir3)
        Me.Controls.Add(Me.btnDir2)
        Me.Controls.Add(Me.btnDir1)
        Me.Controls.Add(Me.btnDir0)
        Me.Controls.Add(Me.btnRly3)
        Me.Controls.Add(Me.btnRly2)
        Me.Controls.Add(Me.btnRly1)
        Me.Controls.Add(Me.btnRly0)
        Me.Controls.Add(Me.spnLineCur)
        Me.Controls.Add(Me.spnDAvolt)
        Me.Controls.Add(Me.spnBellV)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdTerminal)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.txtRlay)
        Me.Controls.Add(Me.cmbADRG)
        Me.Controls.Add(Me.cmbADCH)
        Me.Controls.Add(Me.cmbADSL)
        Me.Controls.Add(Me.cmbDAchannel)
        Me.Controls.Add(Me.cmbVolume2)
        Me.Controls.Add(Me.cmbVolume1)
        Me.Controls.Add(Me.cmbFreq2)
        Me.Controls.Add(Me.cmbFreq1)
        Me.Controls.Add(Me.cmbDTMF)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Line81)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.lblAdValue)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblAdOvr)
        Me.Controls.Add(Me.lblAdUnit)
        Me.Controls.Add(Me.Line91)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Line90)
        Me.Controls.Add(Me.Line89)
        Me.Controls.Add(Me.Line77)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Line83)
        Me.Controls.Add(Me.Line82)
        Me.Controls.Add(Me.Line64)
        Me.Controls.Add(Me.Line63)
        Me.Controls.Add(Me.Line62)
        Me.Controls.Add(Me.Line61)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Line74)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Line52)
        Me.Controls.Add(Me.Line51)
        Me.Controls.Add(Me.Line50)
        Me.Controls.Add(Me.Line49)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Line73)
        Me.Controls.Add(Me.Line88)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Line87)
        Me.Controls.Add(Me.Line86)
        Me.Controls.Add(Me.Line85)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Line84)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Line80)
        Me.Controls.Add(Me.Line79)
        Me.Controls.Add(Me.Line78)
        Me.Controls.Add(Me.Line72)
        Me.Controls.Add(Me.Line71)
        Me.Controls.Add(Me.Line70)
        Me.Controls.Add(Me.Line69)
        Me.Controls.Add(Me.Line68)
        Me.Controls.Add(Me.Line67)
        Me.Controls.Add(Me.Line66)
        Me.Controls.Add(Me.Line65)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Line60)
        Me.Controls.Add(Me.Line59)
        Me.Controls.Add(Me.Line58)
        Me.Controls.Add(Me.Line57)
        Me.Controls.Add(Me.Line56)
        Me.Controls.Add(Me.Line55)
        Me.Controls.Add(Me.Line54)
        Me.Controls.Add(Me.Line53)
        Me.Controls.Add(Me.Line48)
        Me.Controls.Add(Me.Line47)
        Me.Controls.Add(Me.Line46)
        Me.Controls.Add(Me.Line45)
        Me.Controls.Add(Me.Line44)
        Me.Controls.Add(Me.Line43)
        Me.Controls.Add(Me.Line42)
        Me.Controls.Add(Me.Line41)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line40)
        Me.Controls.Add(Me.Line39)
        Me.Controls.Add(Me.Line38)
        Me.Controls.Add(Me.Line37)
        Me.Controls.Add(Me.Line36)
        Me.Controls.Add(Me.Line35)
        Me.Controls.Add(Me.Line34)
        Me.Controls.Add(Me.Line33)
        Me.Controls.Add(Me.Line32)
        Me.Controls.Add(Me.Line31)
        Me.Controls.Add(Me.Line30)
        Me.Controls.Add(Me.Line29)
        Me.Controls.Add(Me.Line25)
        Me.Controls.Add(Me.Line28)
        Me.Controls.Add(Me.Line27)
        Me.Controls.Add(Me.Line26)
        Me.Controls.Add(Me.Line24)
        Me.Controls.Add(Me.Line23)
        Me.Controls.Add(Me.Line22)
        Me.Controls.Add(Me.Line21)
        Me.Controls.Add(Me.Line20)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line19)
        Me.Controls.Add(Me.Line18)
        Me.Controls.Add(Me.Line17)
        Me.Controls.Add(Me.Line16)
        Me.Controls.Add(Me.Line15)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me.Line13)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAdjUsb"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = " I/O & Audio Generator & Universal Loop Tester"
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssribbonAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssribbonDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ssribbonSW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnBellV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnDAvolt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnLineCur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnClick, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
