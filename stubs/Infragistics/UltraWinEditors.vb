' Sustituto (stand-in) de los controles Infragistics: editores (Infragistics.Win.UltraWinEditors, UltraWinMaskedEdit).
Namespace Win.UltraWinMaskedEdit

    Public Enum MaskMode
        IncludeLiterals
        IncludePromptChars
    End Enum

End Namespace

Namespace Win.UltraWinEditors

    Public Enum NumericType
        [Double]
    End Enum

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize
        Private WithEvents _apariencia As New Appearance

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

        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = Convert.ToString(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraNumericEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property MaskDisplayMode As UltraWinMaskedEdit.MaskMode
        Public Property MaskInput As String
        Public Property NumericType As NumericType
        Public Property PromptChar As Char

        'Decimales que pide la máscara (p. ej. "{LOC}nn,nnn.nn" -> 2)
        Private ReadOnly Property Decimales As Integer
            Get
                Return If(InStr(MaskInput, ".") = 0, 0, Len(MaskInput) - InStrRev(MaskInput, "."))
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim n As Double
                If Double.TryParse(Text, n) Then Return n
                Return DBNull.Value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    Text = ""
                Else
                    Text = CDbl(value).ToString("F" & Decimales)
                End If
            End Set
        End Property

        'Sólo dígitos, el separador decimal y el signo si la máscara lo admite
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) Then Return
            If e.KeyChar = Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator AndAlso Decimales > 0 Then Return
            If e.KeyChar = "-"c AndAlso InStr(MaskInput, "-") > 0 Then Return
            e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox
        Private _marcada As Appearance
        Private _deshacer As Action

        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        'Apariencia que se aplica mientras está marcada
        Public Property CheckedAppearance As Appearance
            Get
                Return _marcada
            End Get
            Set(value As Appearance)
                _marcada = value
                Marcar()
            End Set
        End Property

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            Marcar()
        End Sub

        Private Sub Marcar()
            If _deshacer IsNot Nothing Then _deshacer() : _deshacer = Nothing
            If Checked Then _deshacer = Aplicar(Me, _marcada)
        End Sub
    End Class

    Public Class UltraComboEditor
        Inherits ComboBox
        Implements ISupportInitialize

        'Sólo se puede elegir un elemento de la lista
        Public Property LimitToList As Boolean
            Get
                Return DropDownStyle = ComboBoxStyle.DropDownList
            End Get
            Set(value As Boolean)
                DropDownStyle = If(value, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Property BorderShadowColor As Color

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        'Acepta imágenes e iconos, como el control original
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                MyBase.Image = If(TypeOf value Is Icon, CType(value, Icon).ToBitmap, value)
            End Set
        End Property
    End Class

End Namespace
