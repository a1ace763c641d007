' Stand-ins for the MSComm and SSRibbon ActiveX controls, which cannot be hosted here: plain
' components with only what FrmAdjUsb's InitializeComponent sets, so the form can be built.
Namespace AxMSCommLib
    Public Class AxMSComm
        Inherits Control
        Implements ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace AxSSRibbonArray
    Public Class AxSSRibbonArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
