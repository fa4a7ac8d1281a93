' Sustituto (stand-in) de los controles Infragistics: tipos comunes de Infragistics.Win.
Namespace Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum ToolTipImage
        [Default]
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dashed
        Dotted
        Raised
        RaisedSoft
        Rounded1
        Rounded4
        FloatingSolid
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        Button3D
        Button3DOldStyle
        Flat
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum VAlign
        [Default]
        Top
        Middle
        Bottom
    End Enum

    'Apariencia: cada cambio se avisa al control que la usa
    Public Class Appearance
        Friend Event Cambio As EventHandler
        Private _fondo, _texto As Color
        Private _imagen, _imagenFondo As Image
        Private _hImagen, _hTexto As HAlign
        Private _vImagen, _vTexto As VAlign

        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3DBase As Color
        Public Property ForeColorDisabled As Color
        Public ReadOnly Property FontData As New FontData

        Private Sub Poner(Of T)(ByRef campo As T, valor As T)
            campo = valor
            RaiseEvent Cambio(Me, EventArgs.Empty)
        End Sub

        Public Property BackColor As Color
            Get
                Return _fondo
            End Get
            Set(value As Color)
                Poner(_fondo, value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _texto
            End Get
            Set(value As Color)
                Poner(_texto, value)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _imagen
            End Get
            Set(value As Image)
                Poner(_imagen, value)
            End Set
        End Property

        Public Property ImageBackground As Image
            Get
                Return _imagenFondo
            End Get
            Set(value As Image)
                Poner(_imagenFondo, value)
            End Set
        End Property

        Public Property ImageHAlign As HAlign
            Get
                Return _hImagen
            End Get
            Set(value As HAlign)
                Poner(_hImagen, value)
            End Set
        End Property

        Public Property ImageVAlign As VAlign
            Get
                Return _vImagen
            End Get
            Set(value As VAlign)
                Poner(_vImagen, value)
            End Set
        End Property

        Public Property TextHAlign As HAlign
            Get
                Return _hTexto
            End Get
            Set(value As HAlign)
                Poner(_hTexto, value)
            End Set
        End Property

        Public Property TextVAlign As VAlign
            Get
                Return _vTexto
            End Get
            Set(value As VAlign)
                Poner(_vTexto, value)
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString
            End Get
            Set(value As String)
                TextHAlign = [Enum].Parse(GetType(HAlign), value)
            End Set
        End Property

        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString
            End Get
            Set(value As String)
                TextVAlign = [Enum].Parse(GetType(VAlign), value)
            End Set
        End Property
    End Class

    Public Class FontData
        Public Property BoldAsString As String
        Public Property Name As String
    End Class

    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String

        Public Overrides Function ToString() As String
            Return If(DisplayText, Convert.ToString(DataValue))
        End Function
    End Class

    Friend Module Apariencias

        'Pasa la apariencia al control base; devuelve con qué volver a los colores y la fuente de antes
        Friend Function Aplicar(c As Control, a As Appearance, Optional tamanoImagen As Size = Nothing) As Action
            If a Is Nothing Then Return Nothing
            Dim fondo = c.BackColor, texto = c.ForeColor, fuente = c.Font
            Try
                If Not a.BackColor.IsEmpty Then c.BackColor = a.BackColor
            Catch ex As ArgumentException
                'El control no admite fondo transparente
            End Try
            If Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
            If a.ImageBackground IsNot Nothing Then
                c.BackgroundImage = a.ImageBackground
                c.BackgroundImageLayout = ImageLayout.Stretch
            End If
            If a.FontData.Name <> "" Then c.Font = New Font(a.FontData.Name, c.Font.Size, c.Font.Style)
            If LCase(a.FontData.BoldAsString) = "true" Then c.Font = New Font(c.Font, c.Font.Style Or FontStyle.Bold)
            If TypeOf c Is TextBox Then
                If a.TextHAlign <> HAlign.Default Then CType(c, TextBox).TextAlign = {HorizontalAlignment.Left, HorizontalAlignment.Center, HorizontalAlignment.Right}(a.TextHAlign - 1)
            ElseIf TypeOf c Is Label Then
                Dim l = CType(c, Label)
                l.TextAlign = Alinear(l.TextAlign, a.TextHAlign, a.TextVAlign)
                If a.Image IsNot Nothing Then
                    l.Image = a.Image
                    l.ImageAlign = Alinear(l.ImageAlign, a.ImageHAlign, a.ImageVAlign)
                End If
            ElseIf TypeOf c Is ButtonBase Then
                Dim b = CType(c, ButtonBase)
                b.TextAlign = Alinear(b.TextAlign, a.TextHAlign, a.TextVAlign)
                If a.Image IsNot Nothing Then
                    b.Image = If(tamanoImagen.IsEmpty, a.Image, New Bitmap(a.Image, tamanoImagen))
                    b.ImageAlign = Alinear(b.ImageAlign, a.ImageHAlign, a.ImageVAlign)
                    b.TextImageRelation = If(a.ImageHAlign = HAlign.Right, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
                End If
            End If
            Return Sub()
                       c.BackColor = fondo
                       c.ForeColor = texto
                       c.Font = fuente
                   End Sub
        End Function

        'ContentAlignment vale 2^(columna + 4 * fila)
        Private Function Alinear(actual As ContentAlignment, h As HAlign, v As VAlign) As ContentAlignment
            Dim i = CInt(Math.Log(actual, 2))
            Return 1 << (If(h = HAlign.Default, i Mod 4, h - 1) + 4 * If(v = VAlign.Default, i \ 4, v - 1))
        End Function

    End Module

End Namespace
