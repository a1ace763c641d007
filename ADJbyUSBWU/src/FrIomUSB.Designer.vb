<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrIomUSB
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
	Public WithEvents TimIOM As System.Windows.Forms.Timer
	Public WithEvents _Label5_11 As System.Windows.Forms.Label
	Public WithEvents _Label5_10 As System.Windows.Forms.Label
	Public WithEvents _Label5_9 As System.Windows.Forms.Label
	Public WithEvents _Label5_8 As System.Windows.Forms.Label
	Public WithEvents _Label5_7 As System.Windows.Forms.Label
	Public WithEvents _Label5_6 As System.Windows.Forms.Label
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents _lblION_2 As System.Windows.Forms.Label
	Public WithEvents _lblION_0 As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label5_5 As System.Windows.Forms.Label
	Public WithEvents _Label5_4 As System.Windows.Forms.Label
	Public WithEvents _Label5_3 As System.Windows.Forms.Label
	Public WithEvents _Label5_2 As System.Windows.Forms.Label
	Public WithEvents _Label5_0 As System.Windows.Forms.Label
	Public WithEvents _Label5_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Public WithEvents lblION As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrIomUSB))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me._Option1_1 = New System.Windows.Forms.RadioButton
Me._Option1_0 = New System.Windows.Forms.RadioButton
Me.TimIOM = New System.Windows.Forms.Timer(Me.components)
Me._Label5_11 = New System.Windows.Forms.Label
Me._Label5_10 = New System.Windows.Forms.Label
Me._Label5_9 = New System.Windows.Forms.Label
Me._Label5_8 = New System.Windows.Forms.Label
Me._Label5_7 = New System.Windows.Forms.Label
Me._Label5_6 = New System.Windows.Forms.Label
Me._Label2_3 = New System.Windows.Forms.Label
Me._Label2_2 = New System.Windows.Forms.Label
Me._Label2_1 = New System.Windows.Forms.Label
Me._Label2_0 = New System.Windows.Forms.Label
Me._Label1_3 = New System.Windows.Forms.Label
Me._Label1_2 = New System.Windows.Forms.Label
Me._Label1_1 = New System.Windows.Forms.Label
Me._Label1_0 = New System.Windows.Forms.Label
Me.Label4 = New System.Windows.Forms.Label
Me._lblION_2 = New System.Windows.Forms.Label
Me._lblION_0 = New System.Windows.Forms.Label
Me._Label3_3 = New System.Windows.Forms.Label
Me._Label3_1 = New System.Windows.Forms.Label
Me._Label5_5 = New System.Windows.Forms.Label
Me._Label5_4 = New System.Windows.Forms.Label
Me._Label5_3 = New System.Windows.Forms.Label
Me._Label5_2 = New System.Windows.Forms.Label
Me._Label5_0 = New System.Windows.Forms.Label
Me._Label5_1 = New System.Windows.Forms.Label
Me._Label3_2 = New System.Windows.Forms.Label
Me._Label3_0 = New System.Windows.Forms.Label
Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
Me.lblION = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Option1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lblION, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'_Option1_1
'
Me._Option1_1.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Option1_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Option1_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
Me._Option1_1.Location = New System.Drawing.Point(279, 115)
Me._Option1_1.Name = "_Option1_1"
Me._Option1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Option1_1.Size = New System.Drawing.Size(97, 17)
Me._Option1_1.TabIndex = 14
Me._Option1_1.TabStop = True
Me._Option1_1.Text = "30~35 / 40~45"
Me._Option1_1.UseVisualStyleBackColor = False
'
'_Option1_0
'
Me._Option1_0.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Option1_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Option1_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
Me._Option1_0.Location = New System.Drawing.Point(167, 115)
Me._Option1_0.Name = "_Option1_0"
Me._Option1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Option1_0.Size = New System.Drawing.Size(97, 17)
Me._Option1_0.TabIndex = 13
Me._Option1_0.TabStop = True
Me._Option1_0.Text = "10~15 / 20~25"
Me._Option1_0.UseVisualStyleBackColor = False
'
'TimIOM
'
Me.TimIOM.Interval = 1
'
'_Label5_11
'
Me._Label5_11.BackColor = System.Drawing.Color.Transparent
Me._Label5_11.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_11.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_11, CType(11, Short))
Me._Label5_11.Location = New System.Drawing.Point(239, 23)
Me._Label5_11.Name = "_Label5_11"
Me._Label5_11.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_11.Size = New System.Drawing.Size(17, 17)
Me._Label5_11.TabIndex = 33
Me._Label5_11.Text = "+0"
'
'_Label5_10
'
Me._Label5_10.BackColor = System.Drawing.Color.Transparent
Me._Label5_10.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_10.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_10, CType(10, Short))
Me._Label5_10.Location = New System.Drawing.Point(239, 37)
Me._Label5_10.Name = "_Label5_10"
Me._Label5_10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_10.Size = New System.Drawing.Size(17, 17)
Me._Label5_10.TabIndex = 32
Me._Label5_10.Text = "+1"
'
'_Label5_9
'
Me._Label5_9.BackColor = System.Drawing.Color.Transparent
Me._Label5_9.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_9.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_9, CType(9, Short))
Me._Label5_9.Location = New System.Drawing.Point(239, 51)
Me._Label5_9.Name = "_Label5_9"
Me._Label5_9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_9.Size = New System.Drawing.Size(17, 17)
Me._Label5_9.TabIndex = 31
Me._Label5_9.Text = "+2"
'
'_Label5_8
'
Me._Label5_8.BackColor = System.Drawing.Color.Transparent
Me._Label5_8.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_8.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_8, CType(8, Short))
Me._Label5_8.Location = New System.Drawing.Point(239, 65)
Me._Label5_8.Name = "_Label5_8"
Me._Label5_8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_8.Size = New System.Drawing.Size(17, 17)
Me._Label5_8.TabIndex = 30
Me._Label5_8.Text = "+3"
'
'_Label5_7
'
Me._Label5_7.BackColor = System.Drawing.Color.Transparent
Me._Label5_7.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_7.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_7, CType(7, Short))
Me._Label5_7.Location = New System.Drawing.Point(239, 79)
Me._Label5_7.Name = "_Label5_7"
Me._Label5_7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_7.Size = New System.Drawing.Size(17, 17)
Me._Label5_7.TabIndex = 29
Me._Label5_7.Text = "+4"
'
'_Label5_6
'
Me._Label5_6.BackColor = System.Drawing.Color.Transparent
Me._Label5_6.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_6.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_6, CType(6, Short))
Me._Label5_6.Location = New System.Drawing.Point(239, 93)
Me._Label5_6.Name = "_Label5_6"
Me._Label5_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_6.Size = New System.Drawing.Size(17, 17)
Me._Label5_6.TabIndex = 28
Me._Label5_6.Text = "+5"
'
'_Label2_3
'
Me._Label2_3.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label2_3.ForeColor = System.Drawing.Color.Cyan
Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
Me._Label2_3.Location = New System.Drawing.Point(359, 63)
Me._Label2_3.Name = "_Label2_3"
Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_3.Size = New System.Drawing.Size(93, 41)
Me._Label2_3.TabIndex = 27
Me._Label2_3.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_2
'
Me._Label2_2.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label2_2.ForeColor = System.Drawing.Color.Cyan
Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
Me._Label2_2.Location = New System.Drawing.Point(359, 23)
Me._Label2_2.Name = "_Label2_2"
Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_2.Size = New System.Drawing.Size(93, 41)
Me._Label2_2.TabIndex = 26
Me._Label2_2.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_1
'
Me._Label2_1.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label2_1.ForeColor = System.Drawing.Color.Cyan
Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
Me._Label2_1.Location = New System.Drawing.Point(259, 63)
Me._Label2_1.Name = "_Label2_1"
Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_1.Size = New System.Drawing.Size(93, 41)
Me._Label2_1.TabIndex = 25
Me._Label2_1.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label2_0
'
Me._Label2_0.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label2_0.ForeColor = System.Drawing.Color.Cyan
Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
Me._Label2_0.Location = New System.Drawing.Point(259, 23)
Me._Label2_0.Name = "_Label2_0"
Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_0.Size = New System.Drawing.Size(93, 41)
Me._Label2_0.TabIndex = 24
Me._Label2_0.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label1_3
'
Me._Label1_3.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_3.ForeColor = System.Drawing.Color.Yellow
Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
Me._Label1_3.Location = New System.Drawing.Point(135, 63)
Me._Label1_3.Name = "_Label1_3"
Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_3.Size = New System.Drawing.Size(93, 41)
Me._Label1_3.TabIndex = 23
Me._Label1_3.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label1_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label1_2
'
Me._Label1_2.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_2.ForeColor = System.Drawing.Color.Yellow
Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
Me._Label1_2.Location = New System.Drawing.Point(135, 23)
Me._Label1_2.Name = "_Label1_2"
Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_2.Size = New System.Drawing.Size(93, 41)
Me._Label1_2.TabIndex = 22
Me._Label1_2.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label1_1
'
Me._Label1_1.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_1.ForeColor = System.Drawing.Color.Yellow
Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
Me._Label1_1.Location = New System.Drawing.Point(36, 63)
Me._Label1_1.Name = "_Label1_1"
Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_1.Size = New System.Drawing.Size(93, 41)
Me._Label1_1.TabIndex = 21
Me._Label1_1.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label1_0
'
Me._Label1_0.BackColor = System.Drawing.Color.FromARGB(128, 128, 128)
Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_0.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_0.ForeColor = System.Drawing.Color.Yellow
Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
Me._Label1_0.Location = New System.Drawing.Point(36, 23)
Me._Label1_0.Name = "_Label1_0"
Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_0.Size = New System.Drawing.Size(93, 41)
Me._Label1_0.TabIndex = 20
Me._Label1_0.Text = "1 0 1 0 1 0 1 0 0 1 0 1 0 1 0 1 1 0 1 0 1 0 1 0 "
Me._Label1_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'Label4
'
Me.Label4.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.Label4.ForeColor = System.Drawing.Color.FromARGB(0, 128, 0)
Me.Label4.Location = New System.Drawing.Point(47, 115)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(105, 17)
Me.Label4.TabIndex = 12
Me.Label4.Text = "Monitor Port   ->"
'
'_lblION_2
'
Me._lblION_2.BackColor = System.Drawing.Color.Transparent
Me._lblION_2.Cursor = System.Windows.Forms.Cursors.Default
Me._lblION_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lblION_2.ForeColor = System.Drawing.Color.Blue
Me.lblION.SetIndex(Me._lblION_2, CType(2, Short))
Me._lblION_2.Location = New System.Drawing.Point(239, 10)
Me._lblION_2.Name = "_lblION_2"
Me._lblION_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblION_2.Size = New System.Drawing.Size(25, 17)
Me._lblION_2.TabIndex = 11
Me._lblION_2.Text = "I N"
'
'_lblION_0
'
Me._lblION_0.BackColor = System.Drawing.Color.Transparent
Me._lblION_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lblION_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me._lblION_0.ForeColor = System.Drawing.Color.Red
Me.lblION.SetIndex(Me._lblION_0, CType(0, Short))
Me._lblION_0.Location = New System.Drawing.Point(10, 10)
Me._lblION_0.Name = "_lblION_0"
Me._lblION_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblION_0.Size = New System.Drawing.Size(31, 17)
Me._lblION_0.TabIndex = 10
Me._lblION_0.Text = "OUT"
'
'_Label3_3
'
Me._Label3_3.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label3_3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.SetIndex(Me._Label3_3, CType(3, Short))
Me._Label3_3.Location = New System.Drawing.Point(359, 10)
Me._Label3_3.Name = "_Label3_3"
Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label3_3.Size = New System.Drawing.Size(89, 17)
Me._Label3_3.TabIndex = 9
Me._Label3_3.Text = "20"
Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label3_1
'
Me._Label3_1.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.SetIndex(Me._Label3_1, CType(1, Short))
Me._Label3_1.Location = New System.Drawing.Point(263, 10)
Me._Label3_1.Name = "_Label3_1"
Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label3_1.Size = New System.Drawing.Size(89, 17)
Me._Label3_1.TabIndex = 8
Me._Label3_1.Text = "10"
Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label5_5
'
Me._Label5_5.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_5.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_5, CType(5, Short))
Me._Label5_5.Location = New System.Drawing.Point(15, 93)
Me._Label5_5.Name = "_Label5_5"
Me._Label5_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_5.Size = New System.Drawing.Size(17, 17)
Me._Label5_5.TabIndex = 7
Me._Label5_5.Text = "+5"
'
'_Label5_4
'
Me._Label5_4.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_4.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_4, CType(4, Short))
Me._Label5_4.Location = New System.Drawing.Point(15, 79)
Me._Label5_4.Name = "_Label5_4"
Me._Label5_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_4.Size = New System.Drawing.Size(17, 17)
Me._Label5_4.TabIndex = 6
Me._Label5_4.Text = "+4"
'
'_Label5_3
'
Me._Label5_3.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_3, CType(3, Short))
Me._Label5_3.Location = New System.Drawing.Point(15, 65)
Me._Label5_3.Name = "_Label5_3"
Me._Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_3.Size = New System.Drawing.Size(17, 17)
Me._Label5_3.TabIndex = 5
Me._Label5_3.Text = "+3"
'
'_Label5_2
'
Me._Label5_2.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_2, CType(2, Short))
Me._Label5_2.Location = New System.Drawing.Point(15, 51)
Me._Label5_2.Name = "_Label5_2"
Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_2.Size = New System.Drawing.Size(17, 17)
Me._Label5_2.TabIndex = 4
Me._Label5_2.Text = "+2"
'
'_Label5_0
'
Me._Label5_0.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_0, CType(0, Short))
Me._Label5_0.Location = New System.Drawing.Point(15, 37)
Me._Label5_0.Name = "_Label5_0"
Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_0.Size = New System.Drawing.Size(17, 17)
Me._Label5_0.TabIndex = 3
Me._Label5_0.Text = "+1"
'
'_Label5_1
'
Me._Label5_1.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label5.SetIndex(Me._Label5_1, CType(1, Short))
Me._Label5_1.Location = New System.Drawing.Point(15, 23)
Me._Label5_1.Name = "_Label5_1"
Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label5_1.Size = New System.Drawing.Size(17, 17)
Me._Label5_1.TabIndex = 2
Me._Label5_1.Text = "+0"
'
'_Label3_2
'
Me._Label3_2.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.SetIndex(Me._Label3_2, CType(2, Short))
Me._Label3_2.Location = New System.Drawing.Point(135, 10)
Me._Label3_2.Name = "_Label3_2"
Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label3_2.Size = New System.Drawing.Size(89, 17)
Me._Label3_2.TabIndex = 1
Me._Label3_2.Text = "20"
Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'_Label3_0
'
Me._Label3_0.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
Me._Label3_0.Location = New System.Drawing.Point(39, 10)
Me._Label3_0.Name = "_Label3_0"
Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label3_0.Size = New System.Drawing.Size(89, 17)
Me._Label3_0.TabIndex = 0
Me._Label3_0.Text = "10"
Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'FrIomUSB
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.FromARGB(192, 255, 192)
Me.ClientSize = New System.Drawing.Size(467, 140)
Me.Controls.Add(Me._Label5_6)
Me.Controls.Add(Me._Label5_7)
Me.Controls.Add(Me._Label5_8)
Me.Controls.Add(Me._Label5_9)
Me.Controls.Add(Me._Label5_10)
Me.Controls.Add(Me._Label5_11)
Me.Controls.Add(Me._Label5_5)
Me.Controls.Add(Me._Label5_4)
Me.Controls.Add(Me._Label5_3)
Me.Controls.Add(Me._Label5_2)
Me.Controls.Add(Me._Label5_0)
Me.Controls.Add(Me._Label5_1)
Me.Controls.Add(Me._Option1_1)
Me.Controls.Add(Me._Option1_0)
Me.Controls.Add(Me._Label2_3)
Me.Controls.Add(Me._Label2_2)
Me.Controls.Add(Me._Label2_1)
Me.Controls.Add(Me._Label2_0)
Me.Controls.Add(Me._Label1_3)
Me.Controls.Add(Me._Label1_2)
Me.Controls.Add(Me._Label1_1)
Me.Controls.Add(Me._Label1_0)
Me.Controls.Add(Me.Label4)
Me.Controls.Add(Me._lblION_2)
Me.Controls.Add(Me._lblION_0)
Me.Controls.Add(Me._Label3_3)
Me.Controls.Add(Me._Label3_1)
Me.Controls.Add(Me._Label3_2)
Me.Controls.Add(Me._Label3_0)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(192, 183)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "FrIomUSB"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Output & Input  Port Monitor"
CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Option1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lblION, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
#End Region 
End Class
