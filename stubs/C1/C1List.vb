' Stand-in de los controles de ComponentOne: C1.Win.C1List sobre ComboBox.
Namespace C1.Win.C1List

    Public Enum LineStyleEnum
        None
        [Single]
    End Enum

    Public Enum FlatModeEnum
        Flat
        System
    End Enum

    Public Class Style
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

    Public Class GridLines
        Public Property Color As Color
        Public Property Style As LineStyleEnum
    End Class

    ' Columna de la lista: el combo muestra solo DisplayMember, el resto se guarda
    Public Class C1DataColumn
        Friend Combo As C1Combo
        Friend Nombre As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property AllowSizing As Boolean = True

        ' El formato de la columna mostrada pasa al combo
        Public Property NumberFormat As String
            Get
                Return If(String.Equals(Nombre, Combo.DisplayMember, StringComparison.OrdinalIgnoreCase), Combo.FormatString, "")
            End Get
            Set(ByVal valor As String)
                If Not String.Equals(Nombre, Combo.DisplayMember, StringComparison.OrdinalIgnoreCase) Then Return
                Combo.FormattingEnabled = True
                Combo.FormatString = valor
            End Set
        End Property
    End Class

    ' Columnas por nombre o índice de los campos de la fuente de datos
    Public Class C1ColumnCollection
        Private mCombo As C1Combo
        Private mColumnas As New Dictionary(Of String, C1DataColumn)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal combo As C1Combo)
            mCombo = combo
        End Sub

        Private ReadOnly Property Campos As ComponentModel.PropertyDescriptorCollection
            Get
                Return If(mCombo.Administrador Is Nothing, New ComponentModel.PropertyDescriptorCollection(Nothing), mCombo.Administrador.GetItemProperties())
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal indice As Object) As C1DataColumn
            Get
                Dim nombre As String = If(TypeOf indice Is String, CStr(indice), Campos(CInt(indice)).Name)
                If Not mColumnas.ContainsKey(nombre) Then mColumnas(nombre) = New C1DataColumn With {.Combo = mCombo, .Nombre = nombre, .Caption = nombre}
                Return mColumnas(nombre)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Campos.Count
            End Get
        End Property
    End Class

    Public Class Split
        Public ReadOnly DisplayColumns As C1ColumnCollection

        Friend Sub New(ByVal combo As C1Combo)
            DisplayColumns = New C1ColumnCollection(combo)
        End Sub
    End Class

    Public Class SplitCollection
        Private mSplit As Split

        Friend Sub New(ByVal combo As C1Combo)
            mSplit = New Split(combo)
        End Sub

        Default Public ReadOnly Property Item(ByVal indice As Integer) As Split
            Get
                Return mSplit
            End Get
        End Property
    End Class

    Public Class C1Combo
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property PropBag As String
        Public Property Images As New List(Of Image)
        Public Property Caption As String
        Public Property CaptionHeight As Integer
        Public Property CaptionVisible As Boolean
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property ColumnHeaders As Boolean
        Public Property ContentHeight As Integer
        Public Property EditorHeight As Integer
        Public Property GapHeight As Integer
        Public Property DeadAreaBackColor As Color
        Public Property RowSubDividerColor As Color
        Public Property RowDivider As New GridLines
        Public Property PartialRightColumn As Boolean
        Public Property ExtendRightColumn As Boolean
        Public Property MouseCursor As Cursor
        Public Property MatchEntryTimeout As Long
        Public Property AddItemSeparator As Char
        Public Property CharacterCasing As CharacterCasing
        Public Property BorderStyle As BorderStyle
        Public Property AllowSort As Boolean
        Public Property AllowColMove As Boolean
        Public Property SuperBack As Boolean
        Public Property LimitToList As Boolean
        Public Property Style As New Style
        Public Property SelectedStyle As New Style
        Public Property OddRowStyle As New Style
        Public Property EvenRowStyle As New Style
        Public Property HighLightRowStyle As New Style
        Public Property HeadingStyle As New Style
        Public Property FooterStyle As New Style
        Public Property CaptionStyle As New Style
        Public ReadOnly Property Splits As New SplitCollection(Me)
        Public ReadOnly Property Columns As New C1ColumnCollection(Me)

        Friend ReadOnly Property Administrador As CurrencyManager
            Get
                Return DataManager
            End Get
        End Property

        ' Ancho de las columnas de la lista desplegable
        Public Property ColumnWidth As Integer
            Get
                Return DropDownWidth
            End Get
            Set(ByVal valor As Integer)
                If valor > 0 Then DropDownWidth = valor
            End Set
        End Property

        Public Property EditorBackColor As Color
            Get
                Return BackColor
            End Get
            Set(ByVal valor As Color)
                BackColor = valor
            End Set
        End Property

        Public Property EditorForeColor As Color
            Get
                Return ForeColor
            End Get
            Set(ByVal valor As Color)
                ForeColor = valor
            End Set
        End Property

        Public Property EditorFont As Font
            Get
                Return Font
            End Get
            Set(ByVal valor As Font)
                Font = valor
            End Set
        End Property

        Public Shadows Property FlatStyle As FlatModeEnum
            Get
                Return If(MyBase.FlatStyle = Windows.Forms.FlatStyle.Flat, FlatModeEnum.Flat, FlatModeEnum.System)
            End Get
            Set(ByVal valor As FlatModeEnum)
                MyBase.FlatStyle = If(valor = FlatModeEnum.Flat, Windows.Forms.FlatStyle.Flat, Windows.Forms.FlatStyle.System)
            End Set
        End Property

        ' Al escribir, el combo completa el texto con el primer elemento que empieza con lo escrito y
        ' queda en él (el autocompletado de Mono se queda con las teclas siguientes)
        Public Property AutoCompletion As Boolean

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            ' (el ComboBox de Mono deja sin selección el texto completado al recibir Enter)
            If e.KeyChar = vbCr AndAlso SelectedIndex >= 0 Then e.Handled = True
            If Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = Escribe(e.KeyChar)
        End Sub

        Friend Function Escribe(ByVal tecla As Char) As Boolean
            If Not AutoCompletion OrElse DropDownStyle = ComboBoxStyle.DropDownList Then Return False
            Dim escrito As String = Text.Substring(0, Math.Min(SelectionStart, Text.Length)) & tecla
            Dim i As Integer = FindString(escrito)
            If i < 0 Then Return False
            SelectedIndex = i
            [Select](escrito.Length, Text.Length - escrito.Length)
            Return True
        End Function

        Public ReadOnly Property ListCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        ' Un valor nulo o que no está en la lista deja el combo sin selección
        Public Shadows Property SelectedValue As Object
            Get
                Return MyBase.SelectedValue
            End Get
            Set(ByVal valor As Object)
                If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then
                    MyBase.SelectedValue = valor
                Else
                    ' Con fuente de datos la primera asignación de -1 deja el renglón 0
                    SelectedIndex = -1
                    SelectedIndex = -1
                End If
            End Set
        End Property

        ' Con fuente de datos el valor es el del ValueMember: mientras no se conoce, el control real no
        ' avisa cambios de valor (se avisa al fijarlo)
        Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
            If DataSource IsNot Nothing AndAlso String.IsNullOrEmpty(ValueMember) Then Return
            MyBase.OnSelectedValueChanged(e)
        End Sub

        ' Fijar el ValueMember avisa el valor del elemento ya elegido, como el control real (el ComboBox de Mono
        ' no lo avisa: la remesa del primer monto de la lista se mandaba sin producto)
        Protected Overrides Sub OnValueMemberChanged(ByVal e As EventArgs)
            MyBase.OnValueMemberChanged(e)
            If DataSource IsNot Nothing AndAlso SelectedIndex >= 0 Then OnSelectedValueChanged(EventArgs.Empty)
        End Sub

        ' Una lista que se vuelve a llenar (estaba vacía) deja el combo sin selección y sin texto, como el
        ' control real: el CurrencyManager pasa al primer renglón y el ComboBox lo tomaría, o el de Mono,
        ' al rehacer sus elementos, queda sin selección pero con el texto del primero
        Private mLista As CurrencyManager, mCuenta As Integer

        Private Sub VigilaLista()
            If mLista Is DataManager Then Return
            If mLista IsNot Nothing Then RemoveHandler mLista.ListChanged, AddressOf Lista_ListChanged
            mLista = DataManager
            If mLista Is Nothing Then Return
            mCuenta = mLista.Count
            AddHandler mLista.ListChanged, AddressOf Lista_ListChanged
        End Sub

        Private Sub Lista_ListChanged(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs)
            Dim antes As Integer = mCuenta
            mCuenta = mLista.Count
            If antes = 0 AndAlso mCuenta > 0 Then Text = ""
        End Sub

        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            VigilaLista()
        End Sub

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            VigilaLista()
        End Sub

        ' Vaciar el texto deja el combo sin selección, como en el control real
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal valor As String)
                If String.IsNullOrEmpty(valor) AndAlso SelectedIndex >= 0 Then SelectedValue = Nothing
                MyBase.Text = valor
            End Set
        End Property

        ' El texto escrito o completado que es el de un elemento de la lista deja el combo en ese
        ' elemento al confirmarlo (Enter) o al salir
        Private Sub SeleccionaPorTexto()
            If Text = "" OrElse (SelectedIndex >= 0 AndAlso GetItemText(SelectedItem) = Text) Then Return
            Dim i As Integer = FindStringExact(Text)
            If i >= 0 Then SelectedIndex = i
        End Sub

        ' Como editor de una columna de la rejilla, Enter y Esc regresan a la rejilla antes de que la
        ' forma los atienda (la rejilla real atiende esas teclas de su edición)
        Friend ColumnaEditada As C1TrueDBGrid.C1DataColumn

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If ColumnaEditada IsNot Nothing AndAlso (keyData = Keys.Enter OrElse keyData = Keys.Escape) Then
                If keyData = Keys.Enter Then SeleccionaPorTexto()
                If ColumnaEditada.TerminaConTecla(keyData) Then Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then SeleccionaPorTexto()
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            SeleccionaPorTexto()
            MyBase.OnLeave(e)
        End Sub

        ' Con LimitToList el texto escrito debe ser un elemento de la lista
        Protected Overrides Sub OnValidating(ByVal e As ComponentModel.CancelEventArgs)
            If LimitToList AndAlso Text <> "" Then SelectedIndex = FindStringExact(Text)
            MyBase.OnValidating(e)
        End Sub
    End Class

End Namespace
