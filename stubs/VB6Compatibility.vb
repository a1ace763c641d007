' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which is not
' on this machine: only the control arrays, twips and Format that the forms call.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>
    ''' Members placed on a form and numbered by SetIndex; a member's event is raised on the array
    ''' with that member as sender.
    ''' </summary>
    Public MustInherit Class ControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly Members As New Dictionary(Of Short, T)

        Protected Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal index As Short)
            Members(index) = o
            HookUpEvents(o)
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each m In Members
                If m.Value Is o Then Return m.Key
            Next
            Throw New ArgumentException("The control is not a member of this array.")
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return Members(index)
            End Get
        End Property

        Protected MustOverride Sub HookUpEvents(ByVal o As T)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)

        Public Event MouseDown As MouseEventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal o As Label)
            AddHandler o.MouseDown, Sub(sender, e) RaiseEvent MouseDown(sender, e)
        End Sub
    End Class

    Public Class RadioButtonArray
        Inherits ControlArray(Of RadioButton)

        Public Event CheckedChanged As EventHandler

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Protected Overrides Sub HookUpEvents(ByVal o As RadioButton)
            AddHandler o.CheckedChanged, Sub(sender, e) RaiseEvent CheckedChanged(sender, e)
        End Sub
    End Class

    Public Module Support
        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Using g = Graphics.FromHwnd(IntPtr.Zero)
                Return x * 1440 / g.DpiX
            End Using
        End Function

        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Using g = Graphics.FromHwnd(IntPtr.Zero)
                Return y * 1440 / g.DpiY
            End Using
        End Function

        ''' <summary>
        ''' Unlike the compatibility library's Format, this stub takes no first-day-of-week or
        ''' first-week-of-year arguments and passes only the expression and style on to
        ''' Strings.Format.
        ''' </summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Strings.Format(expression, style)
        End Function
    End Module
End Namespace
