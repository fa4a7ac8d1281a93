' Stand-in de los controles de ComponentOne: C1.Win.C1Input sobre TextBox.
Imports System.Globalization

Namespace C1.Win.C1Input

    Public Enum FormatTypeEnum
        DefaultFormat
        CustomFormat
    End Enum

    <Flags>
    Public Enum NumericInputKeyFlags
        None = 0
        Numbers = 1
    End Enum

    Public Enum ShowLiteralsEnum
        None
        Always
        WaitForInput
        All
    End Enum

    Public Class MaskInfo
        Public Property ShowLiterals As ShowLiteralsEnum
        Public Property PromptChar As Char = "_"c
    End Class

    ' Caja de texto con valor tipado y formato propio
    Public Class C1TextBox
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property DataType As Type = GetType(String)
        Public Property FormatType As FormatTypeEnum
        Public Property CustomFormat As String = ""
        Public Property EmptyAsNull As Boolean
        Public Property AcceptsEscape As Boolean = True
        Public Property NumericInputKeys As NumericInputKeyFlags
        Public Property EditMask As String = ""
        Public Property MaskInfo As New MaskInfo
        Public Property DateTimeInput As Boolean = True

        Private ReadOnly Property EsNumerico As Boolean
            Get
                Return Array.IndexOf({GetType(Double), GetType(Decimal), GetType(Integer), GetType(Int16), GetType(Int64), GetType(Single)}, DataType) >= 0
            End Get
        End Property

        ' Valor del control: el texto convertido al tipo de dato del control; vacío es DBNull (o "" si
        ' el tipo es texto), el valor que las pantallas leen con .Value.ToString
        Public Property Value As Object
            Get
                If Text.Trim = "" Then Return If(EmptyAsNull OrElse DataType IsNot GetType(String), DBNull.Value, "")
                If DataType Is Nothing OrElse DataType Is GetType(String) Then Return Text
                Try
                    If EsNumerico Then Return Convert.ChangeType(Decimal.Parse(Text, NumberStyles.Any), DataType)
                    Return Convert.ChangeType(Text, DataType)
                Catch ex As FormatException
                    Return Text
                End Try
            End Get
            Set(ByVal valor As Object)
                If valor Is Nothing OrElse IsDBNull(valor) Then
                    Text = ""
                ElseIf FormatType = FormatTypeEnum.CustomFormat AndAlso CustomFormat <> "" AndAlso TypeOf valor Is IFormattable Then
                    Text = CType(valor, IFormattable).ToString(CustomFormat, Nothing)
                Else
                    Text = CStr(valor)
                End If
            End Set
        End Property

        ' Los tipos numéricos solo admiten dígitos, signo y separadores
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If EsNumerico AndAlso Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse ".,-".Contains(e.KeyChar)) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ' Al salir se muestra el valor con su formato
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Dim v = Value
            If TypeOf v IsNot String AndAlso v IsNot Nothing Then Value = v
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class C1NumericEdit
        Inherits C1TextBox
    End Class

    Public Class C1DateEdit
        Inherits C1TextBox
    End Class

End Namespace
