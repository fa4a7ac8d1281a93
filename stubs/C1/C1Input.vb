' Stand-in de los controles de ComponentOne: C1.Win.C1Input sobre los controles de Windows Forms.
Namespace C1.Win.C1Input

    Public Class C1TextBox
        Inherits TextBox

        ' Valor del control: el texto que muestra
        Public Property Value As Object
            Get
                Return Me.Text
            End Get
            Set(ByVal valor As Object)
                Me.Text = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            End Set
        End Property
    End Class

End Namespace
