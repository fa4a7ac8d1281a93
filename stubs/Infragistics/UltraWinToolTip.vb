' Sustituto (stand-in) de los controles Infragistics: tool tips (Infragistics.Win.UltraWinToolTip) sobre un ToolTip.
Namespace Win.UltraWinToolTip

    Public Class UltraToolTipManager
        Inherits ToolTip

        Public Property ContainingControl As ContainerControl

        Public Sub New(contenedor As IContainer)
            MyBase.New(contenedor)
        End Sub

        Public Sub SetUltraToolTip(control As Control, info As UltraToolTipInfo)
            SetToolTip(control, info?.ToolTipText)
        End Sub
    End Class

    Public Class UltraToolTipInfo
        Public Property ToolTipText As String

        Public Sub New(texto As String, imagen As ToolTipImage, titulo As String, habilitado As DefaultableBoolean)
            ToolTipText = texto
        End Sub
    End Class

End Namespace
