Partial Class FrmComm
#Region "Windows フォーム デザイナによって生成されたコード "
	Public Sub New()
		MyBase.New()
		'この呼び出しはWindows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdSendandReceiveViaBulkTransfers As System.Windows.Forms.Button
	Public WithEvents txtBulkDataToSend As System.Windows.Forms.TextBox
	Public WithEvents fraBulkTransfer As System.Windows.Forms.GroupBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lstResults As System.Windows.Forms.ListBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdjUsb))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSendandReceiveViaBulkTransfers = New System.Windows.Forms.Button
        Me.fraBulkTransfer = New System.Windows.Forms.GroupBox
        Me.txtBulkDataToSend = New System.Windows.Forms.TextBox
        Me.lstResults = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.fraBulkTransfer.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSendandReceiveViaBulkTransfers
        '
        Me.cmdSendandReceiveViaBulkTransfers.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSendandReceiveViaBulkTransfers.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSendandReceiveViaBulkTransfers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendandReceiveViaBulkTransfers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSendandReceiveViaBulkTransfers.Location = New System.Drawing.Point(246, 21)
        Me.cmdSendandReceiveViaBulkTransfers.Name = "cmdSendandReceiveViaBulkTransfers"
        Me.cmdSendandReceiveViaBulkTransfers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSendandReceiveViaBulkTransfers.Size = New System.Drawing.Size(71, 25)
        Me.cmdSendandReceiveViaBulkTransfers.TabIndex = 8
        Me.cmdSendandReceiveViaBulkTransfers.Text = "Send"
        Me.cmdSendandReceiveViaBulkTransfers.UseVisualStyleBackColor = False
        '
        'fraBulkTransfer
        '
        Me.fraBulkTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.fraBulkTransfer.Controls.Add(Me.txtBulkDataToSend)
        Me.fraBulkTransfer.Controls.Add(Me.cmdSendandReceiveViaBulkTransfers)
        Me.fraBulkTransfer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraBulkTransfer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraBulkTransfer.Location = New System.Drawing.Point(12, 13)
        Me.fraBulkTransfer.Name = "fraBulkTransfer"
        Me.fraBulkTransfer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraBulkTransfer.Size = New System.Drawing.Size(341, 55)
        Me.fraBulkTransfer.TabIndex = 4
        Me.fraBulkTransfer.TabStop = False
        Me.fraBulkTransfer.Text = "Bulk Transfers"
        '
        'txtBulkDataToSend
        '
        Me.txtBulkDataToSend.AcceptsReturn = True
        Me.txtBulkDataToSend.BackColor = System.Drawing.SystemColors.Window
        Me.txtBulkDataToSend.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBulkDataToSend.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBulkDataToSend.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBulkDataToSend.Location = New System.Drawing.Point(6, 24)
        Me.txtBulkDataToSend.MaxLength = 0
        Me.txtBulkDataToSend.Name = "txtBulkDataToSend"
        Me.txtBulkDataToSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBulkDataToSend.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBulkDataToSend.Size = New System.Drawing.Size(224, 22)
        Me.txtBulkDataToSend.TabIndex = 5
        Me.txtBulkDataToSend.Text = "?"
        '
        'lstResults
        '
        Me.lstResults.BackColor = System.Drawing.SystemColors.Window
        Me.lstResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstResults.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstResults.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstResults.HorizontalScrollbar = True
        Me.lstResults.Location = New System.Drawing.Point(12, 91)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstResults.Size = New System.Drawing.Size(341, 394)
        Me.lstResults.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Receive Text :"
        '
        'FrmComm
        '
        Me.ClientSize = New System.Drawing.Size(373, 533)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fraBulkTransfer)
        Me.Controls.Add(Me.lstResults)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(21, 28)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAdjUsb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "by WinUSB"
        Me.fraBulkTransfer.ResumeLayout(False)
        Me.fraBulkTransfer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
