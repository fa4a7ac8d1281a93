' Sustituto (stand-in) de los controles Infragistics: pestañas (Infragistics.Win.UltraWinTabControl) sobre un TabControl.
Namespace Win.UltraWinTabControl

    Public Class UltraTabControl
        Inherits TabControl

        Private _compartida As UltraTabSharedControlsPage

        Public ReadOnly Property Tabs As TabPageCollection
            Get
                Return TabPages
            End Get
        End Property

        'Página de controles compartidos: se ve en la pestaña seleccionada, sea cual sea
        Public ReadOnly Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return _compartida
            End Get
        End Property

        Protected Overrides Function CreateControlsInstance() As Control.ControlCollection
            Return New Paginas(Me)
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            MostrarCompartida()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TabCount = 1 Then MostrarCompartida()
        End Sub

        Private Sub MostrarCompartida()
            If _compartida Is Nothing OrElse SelectedTab Is Nothing Then Return
            _compartida.Dock = DockStyle.Fill
            SelectedTab.Controls.Add(_compartida)
        End Sub

        'Las pestañas entran como en un TabControl; la página compartida se guarda aparte
        Public Class Paginas
            Inherits TabControl.ControlCollection
            Private _dueno As UltraTabControl

            Public Sub New(dueno As UltraTabControl)
                MyBase.New(dueno)
                _dueno = dueno
            End Sub

            Public Overrides Sub Add(value As Control)
                If TypeOf value Is UltraTabSharedControlsPage Then
                    _dueno._compartida = value
                    _dueno.MostrarCompartida()
                Else
                    MyBase.Add(value)
                End If
            End Sub
        End Class
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

End Namespace
