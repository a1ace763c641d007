Option Strict Off
Option Explicit On

Friend Class FrmComm
    Inherits System.Windows.Forms.Form
    '********************************************************************************************
    '
    '   通信モニター基本画面
    '
    '********************************************************************************************
    Private Sub FrmComm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' TermFlg stays -1 while this window is open and is set to 0 when it closes.
        TermFlg = -1
        FrmAdjUsb.Timer1.Enabled = False
        FrIomUSB.TimIOM.Enabled = False

        'USB-Deviceがオープン済みなら送信を可能とする
        If OpenFlag = True Then
            cmdSendandReceiveViaBulkTransfers.Enabled = True
        End If
        Me.Top = FrmAdjUsb.Top
        ' Puts this window 10 pixels to the right of the main window, aligned with its top.
        Me.Left = FrmAdjUsb.Left + FrmAdjUsb.Width + 10
    End Sub

    Private Sub FrmComm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed

        'アダプター・メイン メニューを使用可能とする
        With FrmAdjUsb
            .Enabled = True
            .btnIoMon.Enabled = True
            .btnIoMon.BackColor = System.Drawing.Color.Blue
            .cmdTerminal.Enabled = True
            .lblAdValue.BackColor = System.Drawing.Color.Pink
        End With
        FrmAdjUsb.Enabled = True
        FrmAdjUsb.Timer1.Enabled = True
        TermFlg = 0

    End Sub
    Private Sub ScrollToBottomOfListBox()
        Try
            'Scroll to show last line.
            Me.lstResults.SelectedIndex = Me.lstResults.Items.Count - 1
            If Me.lstResults.Items.Count > 1000 Then
                Dim cnt As Short
                For cnt = 1 To 800 'Not keep all history
                    Me.lstResults.Items.RemoveAt(1)
                Next
            End If
        Catch ex As Exception
            Throw
        End Try


    End Sub

    Private Sub SendAndReceiveViaBulkTransfers()
        'Use the specified bulk out and in endpoints to send
        'data to a USB device and get data from the device.

        Dim strToSend As String
        Dim recPacket As String
        Dim flgSpclKey As Boolean
        Dim msTimeOut As Short
        Try
            'Write the data from the text box to the device.
            strToSend = ""
            recPacket = ""
            flgSpclKey = False
            msTimeOut = 0

            strToSend = Me.txtBulkDataToSend.Text
            ' A "?" anywhere in the command makes the reply read continue line by line below.
            If InStr(strToSend, "?") <> 0 Then flgSpclKey = True
            ' Commands starting with K or k get a 1000 ms timeout; all others pass 0.
            If UCase(Strings.Left(strToSend, 1)) = "K" Then msTimeOut = 1000
            If mduDevice.OpenFlag = True Then

                'データ送信（信号線、ステータス送信の場合）
                mduDevice.flg = UsbSndGetRep(strToSend, msTimeOut)

                'Add the received data to the results box.
                lstResults.Items.Add(gRcv)

                '応答から行を検索して、１行を取出す。
                If flgSpclKey = True Then
                    ' Ends only when a received line is exactly vbCr or UsbGetRep returns nonzero;
                    ' DoEvents keeps the window responsive meanwhile.
                    Do
                        System.Windows.Forms.Application.DoEvents()
                        If mduDevice.UsbGetRep(10) = 0 Then
                            lstResults.Items.Add(gRcv)
                            If gRcv = vbCr Then Exit Do
                        Else

                            Exit Do
                        End If
                        ScrollToBottomOfListBox()
                    Loop While 1 = 1
                End If
            End If
            ScrollToBottomOfListBox()
        Catch ex As Exception
            Throw
        Finally
            ' Both the Send click and the Enter key disable the button before calling here; this
            ' turns it back on, also when the send fails.
            Me.cmdSendandReceiveViaBulkTransfers.Enabled = True
        End Try
    End Sub
    Private Sub cmdSendAndReceiveViaBulkTransfers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSendandReceiveViaBulkTransfers.Click

        Try
            cmdSendandReceiveViaBulkTransfers.Enabled = False
            SendAndReceiveViaBulkTransfers()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Delegate Sub ReadFromDeviceDelegate(ByVal pipeID As Byte, ByVal bufferLength As UInteger, ByRef buffer() As Byte, ByRef lengthTransferred As UInteger, ByRef success As Boolean)
    Private Sub txtBulkDataToSend_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBulkDataToSend.KeyPress

        ' Enter sends only while the device is open and no send is running (the button is off then).
        If e.KeyChar = Chr(13) And OpenFlag = True And cmdSendandReceiveViaBulkTransfers.Enabled Then                  'When Enter or Return key is now pressed in the Message data text box


            Try
                cmdSendandReceiveViaBulkTransfers.Enabled = False
                SendAndReceiveViaBulkTransfers()
            Catch ex As Exception
                Throw
            End Try

            txtBulkDataToSend.Focus()
        End If
    End Sub

End Class
