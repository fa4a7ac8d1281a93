' Sustituto (stand-in) de los controles Infragistics: pestañas (Infragistics.Win.UltraWinTabControl) sobre un TabControl.
Namespace Win.UltraWinTabControl

    Public Class UltraTabControl
        Inherits TabControl

        Public ReadOnly Property Tabs As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

End Namespace
