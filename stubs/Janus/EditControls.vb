' Stand-in de los controles de Janus: Janus.Windows.EditControls sobre los controles de Windows Forms.
Namespace Janus.Windows.EditControls

    Public Enum ImageHorizontalAlignment
        Center
        Near
        Far
    End Enum

    ' Estilos del botón por estado
    Public Class EstilosEstado
        Public ReadOnly Property FormatStyle As UI.EstiloFormato
        Public ReadOnly Property HotFormatStyle As UI.EstiloFormato
        Public ReadOnly Property PressedFormatStyle As UI.EstiloFormato
        Public ReadOnly Property SelectedFormatStyle As UI.EstiloFormato
        Public ReadOnly Property DisabledFormatStyle As UI.EstiloFormato

        Friend Sub New(ByVal avisar As Action)
            FormatStyle = New UI.EstiloFormato(avisar)
            HotFormatStyle = New UI.EstiloFormato(avisar)
            PressedFormatStyle = New UI.EstiloFormato(avisar)
            SelectedFormatStyle = New UI.EstiloFormato(avisar)
            DisabledFormatStyle = New UI.EstiloFormato(avisar)
        End Sub
    End Class

    Public Class UIButton
        Inherits Button

        Private mImagen As Image
        Private mTamañoImagen As Size
        Private mApariencia As UI.Appearance
        Private mAlineacion As ImageHorizontalAlignment

        Public ReadOnly Property StateStyles As EstilosEstado
        Public ReadOnly Property ActiveFormatStyle As UI.EstiloFormato
        Public Property Office2007ColorScheme As UI.Office2007ColorScheme
        Public Property VisualStyle As UI.VisualStyle

        Public Sub New()
            StateStyles = New EstilosEstado(AddressOf AplicarEstilos)
            ActiveFormatStyle = New UI.EstiloFormato(AddressOf AplicarEstilos)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        ' Plano y sin borde se dibujan con FlatStyle.Flat; Office2007 queda como botón normal
        Public Property Appearance As UI.Appearance
            Get
                Return mApariencia
            End Get
            Set(ByVal value As UI.Appearance)
                mApariencia = value
                FlatStyle = If(value = UI.Appearance.Office2007, FlatStyle.Standard, FlatStyle.Flat)
                FlatAppearance.BorderSize = If(value = UI.Appearance.FlatBorderless, 0, 1)
            End Set
        End Property

        Public Property FlatBorderColor As Color
            Get
                Return FlatAppearance.BorderColor
            End Get
            Set(ByVal value As Color)
                FlatAppearance.BorderColor = value
            End Set
        End Property

        Public Property UseThemes As Boolean
            Get
                Return UseVisualStyleBackColor
            End Get
            Set(ByVal value As Boolean)
                UseVisualStyleBackColor = value
            End Set
        End Property

        Public Shadows Property Image As Image
            Get
                Return mImagen
            End Get
            Set(ByVal value As Image)
                mImagen = value
                AjustarImagen()
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return mTamañoImagen
            End Get
            Set(ByVal value As Size)
                mTamañoImagen = value
                AjustarImagen()
            End Set
        End Property

        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
            Get
                Return mAlineacion
            End Get
            Set(ByVal value As ImageHorizontalAlignment)
                mAlineacion = value
                TextImageRelation = If(value = ImageHorizontalAlignment.Far, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
            End Set
        End Property

        ' La imagen se muestra al tamaño pedido
        Private Sub AjustarImagen()
            If mImagen Is Nothing OrElse mTamañoImagen.IsEmpty Then
                MyBase.Image = mImagen
            Else
                MyBase.Image = New Bitmap(mImagen, mTamañoImagen)
            End If
        End Sub

        ' Los colores de los estados pasan al botón y a su FlatAppearance
        Private Sub AplicarEstilos()
            With StateStyles
                If Not .FormatStyle.BackColor.IsEmpty Then BackColor = .FormatStyle.BackColor
                If Not .FormatStyle.ForeColor.IsEmpty Then ForeColor = .FormatStyle.ForeColor
                If Not .HotFormatStyle.BackColor.IsEmpty Then FlatAppearance.MouseOverBackColor = .HotFormatStyle.BackColor
                If Not .PressedFormatStyle.BackColor.IsEmpty Then FlatAppearance.MouseDownBackColor = .PressedFormatStyle.BackColor
            End With
        End Sub
    End Class

    Public Class UIRadioButton
        Inherits RadioButton
    End Class

    Public Class UICheckBox
        Inherits CheckBox
    End Class

    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property BorderColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
