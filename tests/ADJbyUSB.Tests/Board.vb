Imports System.Reflection

''' <summary>
''' Drives the main window as a user does and reads what the stand-in board printed.
''' </summary>
Module Board
    Public ReadOnly Property Main As FrmAdjUsb
        Get
            Return ADJbyUSB_WU.My.MyProject.Forms.FrmAdjUsb
        End Get
    End Property

    ''' <summary>Shows the main window and presses Open unless the board is open.</summary>
    Public Function OpenMain() As FrmAdjUsb
        If Not Main.Visible Then
            File.WriteAllText("CurMode.dat", "0,0")
            Main.Show()
        End If
        If Not OpenFlag Then
            Main.cmdClose.PerformClick()
            Main.cmdOpen.PerformClick()
        End If
        Return Main
    End Function

    ''' <summary>The commands the board got while the action ran.</summary>
    Public Function Sent(ByVal action As Action) As String()
        Dim traffic As New StringWriter
        Dim console As TextWriter = System.Console.Out
        System.Console.SetOut(traffic)
        Try
            action()
        Finally
            System.Console.SetOut(console)
        End Try
        Return traffic.ToString().Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(line) line.StartsWith("> ")).Select(Function(line) line.Substring(2)).ToArray()
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its On... method.</summary>
    Public Sub Raise(ByVal control As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    '''<summary>Types the text into the box and returns what Enter sends.</summary>
    Public Function Type(ByVal box As Control, ByVal text As String) As String()
        box.Text = text
        Return Sent(Sub() Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter)))
    End Function

    ''' <summary>Lets the timers run until the condition holds or two seconds pass.</summary>
    Public Sub PumpUntil(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(2)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
