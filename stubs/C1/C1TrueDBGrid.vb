' Stand-in de los controles de ComponentOne: C1.Win.C1TrueDBGrid sobre DataGridView.

Namespace C1.Win.C1TrueDBGrid

    Public Enum AlignHorzEnum
        General
        Near
        Center
        Far
        Justify
    End Enum

    Public Enum AlignVertEnum
        Top
        Center
        Bottom
    End Enum

    Public Enum MarqueeEnum
        DottedCellBorder
        SolidCellBorder
        HighlightCell
        HighlightRow
        HighlightRowRaiseCell
        NoMarquee
    End Enum

    Public Enum LineStyleEnum
        None
        [Single]
    End Enum

    Public Enum RowSizingEnum
        None
        IndividualRows
    End Enum

    Public Enum TabActionEnum
        ControlNavigation
        ColumnNavigation
        GridNavigation
    End Enum

    Public Enum MultiSelectEnum
        None
        Simple
    End Enum

    Public Enum DirectionAfterEnterEnum
        MoveNone
        MoveRight
    End Enum

    Public Enum BorderTypeEnum
        None
        Raised
    End Enum

    Public Enum PresentationEnum
        Normal
        CheckBox
    End Enum

    Public Enum DataViewEnum
        Normal
        Inverted
    End Enum

    ' Estilo: guarda solo lo que se le asigna y lo pasa al estilo de celda enlazado
    Public Class Style
        Private mDestino As DataGridViewCellStyle
        Private mBackColor, mForeColor As Color?
        Private mFont As Font
        Private mHorz As AlignHorzEnum = AlignHorzEnum.General
        Private mVert As AlignVertEnum = AlignVertEnum.Center
        Private mAlineado, mSeleccion As Boolean
        Public ReadOnly Property Borders As New GridBorder
        Public Property BackgroundImage As Image

        ' seleccion: los colores van a los de la selección del estilo destino
        Friend Sub Enlazar(ByVal destino As DataGridViewCellStyle, Optional ByVal seleccion As Boolean = False)
            mDestino = destino
            mSeleccion = seleccion
            Aplicar(destino)
        End Sub

        Friend Sub Aplicar(ByVal destino As DataGridViewCellStyle)
            If destino Is Nothing Then Return
            If mSeleccion Then
                If mBackColor.HasValue Then destino.SelectionBackColor = mBackColor.Value
                If mForeColor.HasValue Then destino.SelectionForeColor = mForeColor.Value
                Return
            End If
            If mBackColor.HasValue Then destino.BackColor = mBackColor.Value
            If mForeColor.HasValue Then destino.ForeColor = mForeColor.Value
            If mFont IsNot Nothing Then destino.Font = mFont
            ' General y Near a la izquierda, Center al centro, Far a la derecha
            If mAlineado Then destino.Alignment = CType(CInt(2 ^ (Math.Max(0, CInt(mHorz) - 1) Mod 3 + 4 * CInt(mVert))), DataGridViewContentAlignment)
        End Sub

        Public Property BackColor As Color
            Get
                Return If(mBackColor, Color.Empty)
            End Get
            Set(ByVal valor As Color)
                mBackColor = valor
                Aplicar(mDestino)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return If(mForeColor, Color.Empty)
            End Get
            Set(ByVal valor As Color)
                mForeColor = valor
                Aplicar(mDestino)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return mFont
            End Get
            Set(ByVal valor As Font)
                mFont = valor
                Aplicar(mDestino)
            End Set
        End Property

        Public Property HorizontalAlignment As AlignHorzEnum
            Get
                Return mHorz
            End Get
            Set(ByVal valor As AlignHorzEnum)
                mHorz = valor
                mAlineado = True
                Aplicar(mDestino)
            End Set
        End Property

        Public Property VerticalAlignment As AlignVertEnum
            Get
                Return mVert
            End Get
            Set(ByVal valor As AlignVertEnum)
                mVert = valor
                mAlineado = True
                Aplicar(mDestino)
            End Set
        End Property
    End Class

    Public Class GridBorder
        Public Property BorderType As BorderTypeEnum
        Public Property Color As Color
    End Class

    Public Class ValueItems
        Public Property Presentation As PresentationEnum
    End Class

    ' Líneas divisorias de los renglones: el color pasa a GridColor
    Public Class GridLines
        Friend Rejilla As DataGridView
        Private mColor As Color = Color.DarkGray
        Public Property Style As LineStyleEnum = LineStyleEnum.Single

        Public Property Color As Color
            Get
                Return mColor
            End Get
            Set(ByVal valor As Color)
                mColor = valor
                If Rejilla IsNot Nothing Then Rejilla.GridColor = valor
            End Set
        End Property
    End Class

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        Public Property ZoomFactor As Double
    End Class

    Public Class PrintInfo
        Public Property PageSettings As Drawing.Printing.PageSettings
    End Class

    ' Columna de datos: lee y escribe el renglón actual de la fuente de datos
    Public Class C1DataColumn
        Friend Rejilla As C1TrueDBGrid
        Friend Columna As DataGridViewColumn
        Friend Mostrar As C1DisplayColumn
        Public Property FilterText As String = ""
        Public ReadOnly Property ValueItems As New ValueItems
        Private mEditor As Control

        Friend Sub New(ByVal rejilla As C1TrueDBGrid, ByVal columna As DataGridViewColumn)
            Me.Rejilla = rejilla
            Me.Columna = columna
            columna.Tag = Me
            Mostrar = New C1DisplayColumn(Me)
        End Sub

        ' Ancho de captura: el largo máximo del texto en la celda
        Public Property DataWidth As Integer
            Get
                Dim t = TryCast(Columna, DataGridViewTextBoxColumn)
                Return If(t Is Nothing, 0, t.MaxInputLength)
            End Get
            Set(ByVal valor As Integer)
                Dim t = TryCast(Columna, DataGridViewTextBoxColumn)
                If t IsNot Nothing AndAlso valor > 0 Then t.MaxInputLength = valor
            End Set
        End Property

        ' Control externo con el que se edita la columna: al dejarlo su valor pasa a la celda; Enter
        ' regresa a la rejilla con el valor y Esc sin él
        Public Property Editor As Control
            Get
                Return mEditor
            End Get
            Set(ByVal valor As Control)
                If mEditor IsNot Nothing Then
                    RemoveHandler mEditor.Leave, AddressOf Editor_Leave
                    RemoveHandler mEditor.KeyDown, AddressOf Editor_KeyDown
                End If
                mEditor = valor
                If TypeOf valor Is C1List.C1Combo Then CType(valor, C1List.C1Combo).ColumnaEditada = Me
                If valor IsNot Nothing Then
                    AddHandler valor.Leave, AddressOf Editor_Leave
                    AddHandler valor.KeyDown, AddressOf Editor_KeyDown
                End If
            End Set
        End Property

        Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
            If Rejilla.mEditorCol Is Me AndAlso Rejilla.Row >= 0 Then Rejilla.TerminaEditor(Me)
        End Sub

        Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            e.Handled = TerminaConTecla(e.KeyCode)
        End Sub

        Friend Function TerminaConTecla(ByVal tecla As Keys) As Boolean
            If Rejilla.mEditorCol IsNot Me OrElse (tecla <> Keys.Enter AndAlso tecla <> Keys.Escape) Then Return False
            Rejilla.TerminaEditor(Me, tecla = Keys.Enter)
            Return True
        End Function

        Public Property Caption As String
            Get
                Return Columna.HeaderText
            End Get
            Set(ByVal valor As String)
                Columna.HeaderText = valor
            End Set
        End Property

        Public Property DataField As String
            Get
                Return Columna.DataPropertyName
            End Get
            Set(ByVal valor As String)
                Columna.DataPropertyName = valor
                If Rejilla IsNot Nothing Then Rejilla.CambioCampo(Columna)
            End Set
        End Property

        Public Property NumberFormat As String
            Get
                Return Columna.DefaultCellStyle.Format
            End Get
            Set(ByVal valor As String)
                Columna.DefaultCellStyle.Format = valor
            End Set
        End Property

        Public Property Value As Object
            Get
                Return Rejilla.Valor(Rejilla.Row, Me)
            End Get
            Set(ByVal valor As Object)
                Rejilla.AsignaValor(Me, valor)
            End Set
        End Property

        Public Property Text As String
            Get
                Return CellText(Rejilla.Row)
            End Get
            Set(ByVal valor As String)
                Rejilla.AsignaValor(Me, valor)
            End Set
        End Property

        Public Function CellText(ByVal fila As Integer) As String
            Dim v As Object = Rejilla.Valor(fila, Me)
            If TypeOf v Is IFormattable AndAlso NumberFormat <> "" Then Return CType(v, IFormattable).ToString(NumberFormat, Nothing)
            Return Convert.ToString(v)
        End Function
    End Class

    ' Columna de presentación de un split
    Public Class C1DisplayColumn
        Private mCol As C1DataColumn
        Private mEstilo, mEncabezado As Style

        Friend Sub New(ByVal col As C1DataColumn)
            mCol = col
        End Sub

        Public ReadOnly Property DataColumn As C1DataColumn
            Get
                Return mCol
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return mCol.Columna.Visible
            End Get
            Set(ByVal valor As Boolean)
                mCol.Columna.Visible = valor
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return mCol.Columna.Width
            End Get
            Set(ByVal valor As Integer)
                mCol.Columna.Width = Math.Max(valor, mCol.Columna.MinimumWidth)
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return mCol.Columna.ReadOnly
            End Get
            Set(ByVal valor As Boolean)
                mCol.Columna.ReadOnly = valor
            End Set
        End Property

        Public Property AllowSizing As Boolean
            Get
                Return mCol.Columna.Resizable <> DataGridViewTriState.False
            End Get
            Set(ByVal valor As Boolean)
                mCol.Columna.Resizable = If(valor, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return mCol.Rejilla.RowTemplate.Height
            End Get
            Set(ByVal valor As Integer)
                mCol.Rejilla.RowTemplate.Height = valor
            End Set
        End Property

        Public ReadOnly Property Style As Style
            Get
                If mEstilo Is Nothing Then
                    mEstilo = New Style
                    mEstilo.Enlazar(mCol.Columna.DefaultCellStyle)
                End If
                Return mEstilo
            End Get
        End Property

        Public ReadOnly Property HeadingStyle As Style
            Get
                If mEncabezado Is Nothing Then
                    mEncabezado = New Style
                    mEncabezado.Enlazar(mCol.Columna.HeaderCell.Style)
                End If
                Return mEncabezado
            End Get
        End Property

        Public Sub AutoSize()
            mCol.Columna.Width = mCol.Columna.GetPreferredWidth(DataGridViewAutoSizeColumnMode.AllCells, True)
        End Sub
    End Class

    Public Class C1DataColumnCollection
        Implements IEnumerable
        Private mRejilla As C1TrueDBGrid

        Friend Sub New(ByVal rejilla As C1TrueDBGrid)
            mRejilla = rejilla
        End Sub

        Default Public ReadOnly Property Item(ByVal indice As Object) As C1DataColumn
            Get
                Return mRejilla.Columna(indice)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mRejilla.ColumnasBase.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return (From c As DataGridViewColumn In mRejilla.ColumnasBase Select mRejilla.Columna(c.Index)).GetEnumerator()
        End Function
    End Class

    Public Class C1DisplayColumnCollection
        Private mRejilla As C1TrueDBGrid

        Friend Sub New(ByVal rejilla As C1TrueDBGrid)
            mRejilla = rejilla
        End Sub

        Default Public ReadOnly Property Item(ByVal indice As Object) As C1DisplayColumn
            Get
                Return mRejilla.Columna(indice).Mostrar
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return mRejilla.ColumnasBase.Count
            End Get
        End Property
    End Class

    ' Renglones de un split: cuenta los renglones de datos
    Public Class ViewRowCollection
        Private mRejilla As C1TrueDBGrid

        Friend Sub New(ByVal rejilla As C1TrueDBGrid)
            mRejilla = rejilla
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Dim cm = mRejilla.Administrador
                Return If(cm Is Nothing, 0, cm.Count)
            End Get
        End Property

        Public Sub Clear()
            mRejilla.Invalidate()
        End Sub
    End Class

    Public Class Split
        Private mRejilla As C1TrueDBGrid

        Friend Sub New(ByVal rejilla As C1TrueDBGrid)
            mRejilla = rejilla
        End Sub

        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
            Get
                Return New C1DisplayColumnCollection(mRejilla)
            End Get
        End Property

        Public ReadOnly Property Rows As ViewRowCollection
            Get
                Return New ViewRowCollection(mRejilla)
            End Get
        End Property

        Public Property CaptionHeight As Integer
        Public Property AllowFocus As Boolean = True

        Public Property AllowRowSelect As Boolean
            Get
                Return mRejilla.AllowRowSelect
            End Get
            Set(ByVal valor As Boolean)
                mRejilla.AllowRowSelect = valor
            End Set
        End Property

        Public Property AllowColSelect As Boolean
            Get
                Return mRejilla.AllowColSelect
            End Get
            Set(ByVal valor As Boolean)
                mRejilla.AllowColSelect = valor
            End Set
        End Property
    End Class

    Public Class SplitCollection
        Private mSplit As Split

        Friend Sub New(ByVal rejilla As C1TrueDBGrid)
            mSplit = New Split(rejilla)
        End Sub

        ' La rejilla tiene un solo split
        Default Public ReadOnly Property Item(ByVal indice As Integer) As Split
            Get
                If indice <> 0 Then Throw New ArgumentOutOfRangeException("indice")
                Return mSplit
            End Get
        End Property
    End Class

    Public Class RowColChangeEventArgs
        Inherits EventArgs
        Public ReadOnly LastRow As Integer

        Friend Sub New(ByVal fila As Integer)
            LastRow = fila
        End Sub
    End Class

    Public Class ColEventArgs
        Inherits EventArgs
        Public ReadOnly ColIndex As Integer
        Public ReadOnly Column As C1DataColumn

        Friend Sub New(ByVal col As C1DataColumn)
            ColIndex = col.Columna.Index
            Column = col
        End Sub
    End Class

    Public Class BeforeColEditEventArgs
        Inherits ColEventArgs
        Public Cancel As Boolean

        Friend Sub New(ByVal col As C1DataColumn)
            MyBase.New(col)
        End Sub
    End Class

    Public Class BeforeColUpdateEventArgs
        Inherits ColEventArgs
        Public Cancel As Boolean
        Public ReadOnly OldValue As Object

        Friend Sub New(ByVal col As C1DataColumn, ByVal anterior As Object)
            MyBase.New(col)
            OldValue = anterior
        End Sub
    End Class

    Public Class ColResizeEventArgs
        Inherits ColEventArgs

        Friend Sub New(ByVal col As C1DataColumn)
            MyBase.New(col)
        End Sub
    End Class

    Public Class CancelEventArgs
        Inherits EventArgs
        Public Cancel As Boolean
    End Class

    Public Class ErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Exception As Exception
        Public Handled As Boolean

        Friend Sub New(ByVal ex As Exception)
            Exception = ex
        End Sub
    End Class

    Public Class FetchRowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Row As Integer
        Public ReadOnly CellStyle As New Style

        Friend Sub New(ByVal fila As Integer)
            Row = fila
        End Sub
    End Class

End Namespace
