' Sustituto (stand-in) de los controles Infragistics: UltraLabel y UltraButton (Infragistics.Win.Misc).
Namespace Win.Misc

    Public Class UltraLabel
        Inherits Label
        Private WithEvents _apariencia As New Appearance
        Private _exterior, _interior As UIElementBorderStyle
        Private _deshacer As Action

        Public Property HotTrackAppearance As Appearance
        Public Property UseOsThemes As DefaultableBoolean
        Public Property WrapText As Boolean = True

        Public Property Appearance As Appearance
            Get
                Return _apariencia
            End Get
            Set(value As Appearance)
                _apariencia = value
                AlCambiarApariencia()
            End Set
        End Property

        Private Sub AlCambiarApariencia() Handles _apariencia.Cambio
            Aplicar(Me, _apariencia)
        End Sub

        Public Property BorderStyleOuter As UIElementBorderStyle
            Get
                Return _exterior
            End Get
            Set(value As UIElementBorderStyle)
                _exterior = value
                PonerBorde()
            End Set
        End Property

        Public Property BorderStyleInner As UIElementBorderStyle
            Get
                Return _interior
            End Get
            Set(value As UIElementBorderStyle)
                _interior = value
                PonerBorde()
            End Set
        End Property

        'El borde más visible de los dos pasa al BorderStyle de la etiqueta
        Private Sub PonerBorde()
            Dim b = If(_exterior > UIElementBorderStyle.None, _exterior, _interior)
            If b <= UIElementBorderStyle.None Then
                BorderStyle = BorderStyle.None
            ElseIf b = UIElementBorderStyle.Raised OrElse b = UIElementBorderStyle.RaisedSoft Then
                BorderStyle = BorderStyle.Fixed3D
            Else
                BorderStyle = BorderStyle.FixedSingle
            End If
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            _deshacer = Aplicar(Me, HotTrackAppearance)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _deshacer IsNot Nothing Then _deshacer() : _deshacer = Nothing
        End Sub
    End Class

    Public Class UltraButton
        Inherits Button
        Private WithEvents _apariencia As New Appearance
        Private _estilo As UIElementButtonStyle
        Private _tamanoImagen As Size
        Private _deshacer As Action

        Public Property PressedAppearance As Appearance

        Public Property Appearance As Appearance
            Get
                Return _apariencia
            End Get
            Set(value As Appearance)
                _apariencia = value
                AlCambiarApariencia()
            End Set
        End Property

        Private Sub AlCambiarApariencia() Handles _apariencia.Cambio
            Aplicar(Me, _apariencia, _tamanoImagen)
        End Sub

        Public Property ImageSize As Size
            Get
                Return _tamanoImagen
            End Get
            Set(value As Size)
                _tamanoImagen = value
                AlCambiarApariencia()
            End Set
        End Property

        Public Property ButtonStyle As UIElementButtonStyle
            Get
                Return _estilo
            End Get
            Set(value As UIElementButtonStyle)
                _estilo = value
                FlatStyle = If(value = UIElementButtonStyle.Flat, FlatStyle.Flat, FlatStyle.Standard)
            End Set
        End Property

        Public Property UseOsThemes As DefaultableBoolean
            Get
                Return If(UseVisualStyleBackColor, DefaultableBoolean.Default, DefaultableBoolean.False)
            End Get
            Set(value As DefaultableBoolean)
                UseVisualStyleBackColor = value <> DefaultableBoolean.False
            End Set
        End Property

        'Un botón que no acepta el foco no lo toma al hacer clic ni con el tabulador
        Public Property AcceptsFocus As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
                TabStop = value
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            _deshacer = Aplicar(Me, PressedAppearance)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If _deshacer IsNot Nothing Then _deshacer() : _deshacer = Nothing
        End Sub
    End Class

End Namespace
