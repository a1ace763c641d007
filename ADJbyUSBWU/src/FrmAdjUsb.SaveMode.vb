' Saves the form's top and left position to CurMode.dat, showing a message box if this fails.
Partial Friend Class FrmAdjUsb
    Inherits System.Windows.Forms.Form

    '現在のモード（画面位置）の保存
    Public Sub SaveMode()
        On Error GoTo setrw_ERR
        Dim mfn   As Short
        mfn = FreeFile
        FileOpen(mfn, "CurMode.dat", OpenMode.Output)
        WriteLine(mfn, Me.Top, Me.Left)
setrw_END:
        FileClose(mfn)
        On Error GoTo 0
        Exit Sub
setrw_ERR:
        MsgBox("Open Current Mode Data Error for Output!")
        ' Resume jumps back to the close step, so FileClose still runs after an error.
        Resume setrw_END
    End Sub
End Class
