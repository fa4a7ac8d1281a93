' Stand-in de los controles de ComponentOne: la rejilla C1TrueDBGrid sobre DataGridView.
Namespace C1.Win.C1TrueDBGrid

    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Event RowColChange As EventHandler(Of RowColChangeEventArgs)
        Public Event FilterChange As EventHandler
        Public Event BeforeColEdit As EventHandler(Of BeforeColEditEventArgs)
        Public Event AfterColEdit As EventHandler(Of ColEventArgs)
        Public Event BeforeColUpdate As EventHandler(Of BeforeColUpdateEventArgs)
        Public Event AfterColUpdate As EventHandler(Of ColEventArgs)
        Public Event BeforeUpdate As EventHandler(Of CancelEventArgs)
        Public Event ColResize As EventHandler(Of ColResizeEventArgs)
        Public Event FetchRowStyle As EventHandler(Of FetchRowStyleEventArgs)
        Public Event [Error] As EventHandler(Of ErrorEventArgs)

        Private mUltFila As Integer = -1, mUltCol As Integer = -1
        Private mModificada, mEditando As Boolean
        Private mValorAnterior As Object, mTextoAnterior As String
        ' Renglón de alta: el que la rejilla agregó a la fuente al empezar a escribir en la línea de alta
        Private mAlta As Object, mAltaCambio As Boolean, mAdminAlta As CurrencyManager
        Private mSinAviso, mAjustando, mTerminando, mFocoInterno, mEscrita As Boolean
        Private mColActualizada, mColEditada As C1DataColumn
        Private mCeldaTecla As DataGridViewCell
        ' Columna cuyo control externo está abierto
        Friend mEditorCol As C1DataColumn
        Private mFiltros As New List(Of TextBox)
        Private mFilterBar As Boolean
        Private mMarquee As MarqueeEnum = MarqueeEnum.DottedCellBorder
        Private mEstilos As New Dictionary(Of String, Style)
        Private mEstiloFiltro As New DataGridViewCellStyle

        ' Valores de diseño que se aceptan tal cual
        Public Property Images As New List(Of Image)
        Public Property PreviewInfo As New PreviewInfo
        Public Property PrintInfo As New PrintInfo
        Public Property RowDivider As New GridLines
        Public Property RowSubDividerColor As Color
        Public Property CaptionHeight As Integer
        Public Property ColumnCaptionHeight As Integer
        Public Property ColumnFooterHeight As Integer
        Public Property GroupByCaption As String
        Public Property AllowSort As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowColSelect As Boolean = True
        Public Property AllowRowSelect As Boolean = True
        Public Property AllowDrag As Boolean
        Public Property AllowHorizontalSplit As Boolean
        Public Property AllowVerticalSplit As Boolean
        Public Property EmptyRows As Boolean
        Public Property ExtendRightColumn As Boolean
        Public Property LinesPerRow As Integer = 1
        Public Property FetchRowStyles As Boolean
        Public Property ScrollTips As Boolean
        Public Property AllowArrows As Boolean = True
        Public Property AllowUpdateOnBlur As Boolean = True
        Public Property DirectionAfterEnter As DirectionAfterEnterEnum = DirectionAfterEnterEnum.MoveRight
        ' La real despliega la rejilla hija bajo el renglón del padre que tiene detalle: aquí la hija se
        ' ve mientras el renglón actual del padre tiene renglones de detalle
        Private mHija As C1TrueDBGrid, mEsHija As Boolean

        Public Property ChildGrid As C1TrueDBGrid
            Get
                Return mHija
            End Get
            Set(ByVal valor As C1TrueDBGrid)
                mHija = valor
                If valor IsNot Nothing Then valor.mEsHija = True : valor.MuestraHija()
            End Set
        End Property

        Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
            MyBase.OnRowsAdded(e)
            MuestraHija()
        End Sub

        Protected Overrides Sub OnRowsRemoved(ByVal e As DataGridViewRowsRemovedEventArgs)
            MyBase.OnRowsRemoved(e)
            MuestraHija()
        End Sub

        Private Sub MuestraHija()
            If mEsHija Then Visible = RowCount > 0
        End Sub
        Public Property DataView As DataViewEnum
        Public Shadows Property MultiSelect As MultiSelectEnum

        Public Sub New()
            RowDivider.Rejilla = Me
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AutoGenerateColumns = False
        End Sub

        Public ReadOnly Property Splits As New SplitCollection(Me)

        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return New C1DataColumnCollection(Me)
            End Get
        End Property

        Friend ReadOnly Property ColumnasBase As DataGridViewColumnCollection
            Get
                Return MyBase.Columns
            End Get
        End Property

        ' El CurrencyManager sale del BindingContext, y el de la forma nace hasta que alguien lo pide:
        ' se pide aquí, cuando la rejilla ya está en su forma
        Private Function Contexto() As BindingContext
            If MyBase.BindingContext IsNot Nothing Then Return MyBase.BindingContext
            Dim raiz As Control = Me
            Do While raiz.Parent IsNot Nothing
                raiz = raiz.Parent
            Loop
            If TypeOf raiz Is ContainerControl Then Return raiz.BindingContext
            Return Nothing
        End Function

        ' Columnas: las del diseño de la forma y las que crea el enlace, una por campo de la fuente que
        ' el diseño no tenga. La rejilla las crea al enlazarse (la DataGridView no las genera: las
        ' suyas se rehacen, sin su formato, cada vez que cambia el BindingContext) y las conserva
        ' mientras la fuente traiga los mismos campos.
        Private mGeneradas As New List(Of DataGridViewColumn)
        Private mDiseno As String = ""

        ' Diseño de la rejilla (recurso de la forma): un renglón por columna, «nombre|título|campo»
        Public Property PropBag As String
            Get
                Return mDiseno
            End Get
            Set(ByVal valor As String)
                mDiseno = If(valor, "")
                For Each renglon As String In mDiseno.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim partes As String() = (renglon & "||").Split("|"c)
                    MyBase.Columns.Add(New DataGridViewTextBoxColumn With {.Name = partes(0).Trim, .HeaderText = partes(1).Trim, .DataPropertyName = partes(2).Trim})
                Next
                GenerarColumnas(mFuente, mMiembro, True)
            End Set
        End Property

        ' Campos de la fuente con su título y tipo: los de la tabla (también al final de una ruta de
        ' relaciones de un DataSet) o las propiedades de los elementos de la lista
        Private Function Campos(ByVal fuente As Object, ByVal miembro As String) As List(Of Tuple(Of String, String, Type))
            Dim tabla As DataTable = TablaDe(fuente)
            Dim ds As DataSet = TryCast(fuente, DataSet)
            If ds IsNot Nothing Then
                If miembro = "" Then Return Nothing
                Dim partes As String() = miembro.Split("."c)
                tabla = ds.Tables(partes(0))
                For i As Integer = 1 To partes.Length - 1
                    If tabla Is Nothing OrElse Not tabla.ChildRelations.Contains(partes(i)) Then Return Nothing
                    tabla = tabla.ChildRelations(partes(i)).ChildTable
                Next
                If tabla Is Nothing Then Return Nothing
            End If
            If tabla IsNot Nothing Then
                ' Una tabla que recibe sus columnas ya enlazada (al llenarla) rehace las de la rejilla
                If tabla IsNot mTablaEsquema Then
                    If mTablaEsquema IsNot Nothing Then RemoveHandler mTablaEsquema.Columns.CollectionChanged, AddressOf CambioEsquema
                    mTablaEsquema = tabla
                    AddHandler tabla.Columns.CollectionChanged, AddressOf CambioEsquema
                End If
                Return (From c As DataColumn In tabla.Columns Select Tuple.Create(c.ColumnName, c.ColumnName, c.DataType)).ToList
            End If
            If fuente Is Nothing OrElse miembro <> "" Then Return Nothing
            Return (From p As ComponentModel.PropertyDescriptor In ListBindingHelper.GetListItemProperties(fuente)
                    Where p.IsBrowsable AndAlso Not GetType(IList).IsAssignableFrom(p.PropertyType)
                    Select Tuple.Create(p.Name, p.DisplayName, p.PropertyType)).ToList
        End Function

        ' La tabla de una fuente que es una tabla o una vista de ella
        Private Shared Function TablaDe(ByVal fuente As Object) As DataTable
            Return If(TryCast(fuente, DataTable), If(TryCast(fuente, DataView) IsNot Nothing, CType(fuente, DataView).Table, Nothing))
        End Function

        Private mTablaEsquema As DataTable

        Private Sub CambioEsquema(ByVal sender As Object, ByVal e As ComponentModel.CollectionChangeEventArgs)
            GenerarColumnas(mFuente, mMiembro)
        End Sub

        Private Sub GenerarColumnas(ByVal fuente As Object, ByVal miembro As String, Optional ByVal rehacer As Boolean = False)
            Dim lista = Campos(fuente, miembro)
            If lista Is Nothing Then Return
            ' Una columna del diseño con un campo lógico es una casilla, como la que crea el enlace
            Dim logicos = lista.Where(Function(x) x.Item3 Is GetType(Boolean)).Select(Function(x) x.Item1).ToList
            For Each c In (From x As DataGridViewColumn In MyBase.Columns Where TypeOf x Is DataGridViewTextBoxColumn AndAlso Not mGeneradas.Contains(x) AndAlso logicos.Contains(x.DataPropertyName, StringComparer.OrdinalIgnoreCase)).ToList
                Dim i As Integer = c.Index
                MyBase.Columns.Remove(c)
                MyBase.Columns.Insert(i, New DataGridViewCheckBoxColumn With {.Name = c.Name, .HeaderText = c.HeaderText, .DataPropertyName = c.DataPropertyName, .ValueType = GetType(Boolean)})
            Next
            Dim disenadas = (From c As DataGridViewColumn In MyBase.Columns Where Not mGeneradas.Contains(c) Select c.DataPropertyName).ToList
            lista = lista.Where(Function(x) Not disenadas.Contains(x.Item1, StringComparer.OrdinalIgnoreCase)).ToList
            If Not rehacer AndAlso mGeneradas.Select(Function(c) c.DataPropertyName).SequenceEqual(lista.Select(Function(x) x.Item1), StringComparer.OrdinalIgnoreCase) Then Return
            For Each c In mGeneradas
                MyBase.Columns.Remove(c)
            Next
            mGeneradas.Clear()
            For Each campo In lista
                Dim col As DataGridViewColumn
                If campo.Item3 Is GetType(Boolean) Then
                    col = New DataGridViewCheckBoxColumn
                ElseIf campo.Item3 Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(campo.Item3) Then
                    col = New DataGridViewImageColumn
                Else
                    col = New DataGridViewTextBoxColumn
                End If
                col.Name = campo.Item1
                col.HeaderText = campo.Item2
                col.DataPropertyName = campo.Item1
                col.ValueType = campo.Item3
                ' Con diseño, los campos que no trae existen para el código pero no se ven
                col.Visible = disenadas.Count = 0
                MyBase.Columns.Add(col)
                mGeneradas.Add(col)
            Next
        End Sub

        ' Columna por índice, nombre, campo o título
        Friend Function Columna(ByVal indice As Object) As C1DataColumn
            Dim c As DataGridViewColumn = Nothing
            If TypeOf indice Is String Then
                c = MyBase.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) String.Equals(x.DataPropertyName, indice, StringComparison.OrdinalIgnoreCase) _
                        OrElse String.Equals(x.Name, indice, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(x.HeaderText, indice, StringComparison.OrdinalIgnoreCase))
                If c Is Nothing Then Throw New ArgumentException("No existe la columna " & CStr(indice))
            ElseIf TypeOf indice Is DataGridViewColumn Then
                c = indice
            Else
                c = MyBase.Columns(CInt(indice))
            End If
            Return If(TryCast(c.Tag, C1DataColumn), New C1DataColumn(Me, c))
        End Function

        Friend ReadOnly Property Administrador As CurrencyManager
            Get
                If mMiembroPendiente IsNot Nothing AndAlso Contexto() IsNot Nothing Then Enlazar(mFuente, mMiembro)
                If mRuta IsNot Nothing Then Return mRuta.Administrador
                If MyBase.DataSource Is Nothing OrElse Contexto() Is Nothing OrElse mMiembroPendiente IsNot Nothing Then Return Nothing
                Return TryCast(BindingContext(MyBase.DataSource, MyBase.DataMember), CurrencyManager)
            End Get
        End Property

        ' La rejilla guarda la fuente y el miembro pedidos: al quitar la fuente, DataGridView borra el
        ' miembro. Una ruta de relaciones (Tabla.FK_...) se enlaza a la vista que lleva su RutaRelacion,
        ' que sale del BindingContext de la forma: sin él, espera (mMiembroPendiente).
        Private mMiembro As String = "", mMiembroPendiente As String, mFuente As Object
        Private WithEvents mRuta As RutaRelacion

        Public Shadows Property DataSource As Object
            Get
                Return mFuente
            End Get
            Set(ByVal value As Object)
                Enlazar(value, mMiembro)
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return mMiembro
            End Get
            Set(ByVal value As String)
                Enlazar(mFuente, If(value, ""))
            End Set
        End Property

        ' Una DataView enlazada antes de recibir su tabla (el diseñador la enlaza y luego le da la
        ' tabla) rehace las columnas cuando la recibe
        Private WithEvents mVista As DataView

        Private Sub mVista_ListChanged(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs) Handles mVista.ListChanged
            If mVista.Table IsNot Nothing AndAlso mVista.Table IsNot mTablaEsquema AndAlso mFuente Is mVista Then GenerarColumnas(mFuente, mMiembro)
        End Sub

        ' Con otro campo la columna lee otra propiedad de la fuente (la DataGridView de Mono guarda
        ' en la columna el índice de la propiedad que halló al enlazarse, en DataColumnIndex)
        Private Shared ReadOnly IndiceDeCampo As Reflection.PropertyInfo = GetType(DataGridViewColumn).GetProperty("DataColumnIndex", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        Friend Sub CambioCampo(ByVal col As DataGridViewColumn)
            Dim cm = Administrador
            If cm Is Nothing OrElse IndiceDeCampo Is Nothing Then Return
            Dim props = cm.GetItemProperties()
            IndiceDeCampo.SetValue(col, props.IndexOf(props.Find(col.DataPropertyName, True)), Nothing)
            InvalidateColumn(col.Index)
        End Sub

        Private Sub Enlazar(ByVal fuente As Object, ByVal miembro As String)
            If mAlta IsNot Nothing Then CancelaAlta()
            mFuente = fuente
            mVista = TryCast(fuente, DataView)
            mMiembro = miembro
            mMiembroPendiente = Nothing
            mRuta = Nothing
            ' Un miembro con el nombre de la tabla enlazada es la tabla misma
            Dim tabla As DataTable = TablaDe(fuente)
            If tabla IsNot Nothing AndAlso Not tabla.ChildRelations.Contains(miembro) Then miembro = ""
            GenerarColumnas(fuente, miembro)
            Dim ds As DataSet = TryCast(fuente, DataSet)
            If ds IsNot Nothing AndAlso miembro.Contains(".") Then
                Dim bc As BindingContext = Contexto()
                If bc Is Nothing Then
                    MyBase.DataSource = Nothing
                    mMiembroPendiente = miembro
                Else
                    mRuta = RutaRelacion.Obtener(bc, ds, miembro)
                    MyBase.DataSource = mRuta.Vista
                End If
                Return
            End If
            ' Mono borra el miembro al cambiar la fuente: primero la fuente, luego el miembro
            MyBase.DataSource = fuente
            If fuente IsNot Nothing Then MyBase.DataMember = miembro
        End Sub

        Private Sub mRuta_CambioVista(ByVal sender As Object, ByVal e As EventArgs) Handles mRuta.CambioVista
            MyBase.DataSource = mRuta.Vista
        End Sub

        ' Ya en su forma, la ruta que esperaba se enlaza; con otra forma, la ruta es la de esa forma.
        ' Al volver a enlazarse con la fila de alta vacía, la DataGridView de Mono intenta poner la
        ' celda actual en una fila que aún no crea (ArgumentOutOfRangeException): el enlace ya quedó
        ' hecho y la rejilla se queda sin celda actual, como una lista vacía.
        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            Try
                MyBase.OnBindingContextChanged(e)
            Catch ex As ArgumentOutOfRangeException
            End Try
            If (mMiembroPendiente IsNot Nothing OrElse mRuta IsNot Nothing) AndAlso Contexto() IsNot Nothing Then Enlazar(mFuente, mMiembro)
        End Sub

        ' Al crear su ventana la DataGridView de Mono vuelve a enlazarse y deja la celda actual en el
        ' renglón de la fuente (o sin ella, con la fuente vacía): el renglón pedido antes se conserva
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            Dim f As Integer = Row
            MyBase.OnHandleCreated(e)
            If f >= 0 AndAlso Row <> f Then Row = f
        End Sub

        ' Valor de la celda: el texto en edición si es la celda actual, si no el de la fuente de datos
        Friend Function Valor(ByVal fila As Integer, ByVal col As C1DataColumn) As Object
            If IsCurrentCellInEditMode AndAlso CurrentCell.ColumnIndex = col.Columna.Index AndAlso fila = Row Then
                Return EditingControl.Text
            End If
            Dim cm = Administrador
            If cm Is Nothing OrElse fila < 0 OrElse fila >= cm.Count Then Return DBNull.Value
            Dim p = cm.GetItemProperties().Find(col.DataField, True)
            If p Is Nothing Then Return If(fila < RowCount, Rows(fila).Cells(col.Columna.Index).Value, DBNull.Value)
            Return If(p.GetValue(cm.List(fila)), DBNull.Value)
        End Function

        Friend Sub AsignaValor(ByVal col As C1DataColumn, ByVal valor As Object)
            Dim cm = Administrador
            If IsCurrentCellInEditMode AndAlso CurrentCell.ColumnIndex = col.Columna.Index Then EditingControl.Text = Convert.ToString(valor)
            If cm Is Nothing OrElse cm.Position < 0 Then Return
            Dim p = cm.GetItemProperties().Find(col.DataField, True)
            If valor Is Nothing OrElse (TypeOf valor Is String AndAlso valor = "" AndAlso p.PropertyType IsNot GetType(String)) Then valor = DBNull.Value
            If Not IsDBNull(valor) AndAlso p.PropertyType IsNot GetType(Object) Then valor = Convert.ChangeType(valor, p.PropertyType)
            ' Un renglón que no estaba en edición queda con el valor escrito en la fuente
            Dim drv = TryCast(cm.Current, DataRowView)
            Dim enEdicion As Boolean = drv Is Nothing OrElse drv.IsNew OrElse drv.Row.HasVersion(DataRowVersion.Proposed)
            p.SetValue(cm.Current, valor)
            If Not enEdicion Then drv.EndEdit()
            InvalidateRow(cm.Position)
        End Sub

        Default Public Shadows Property Item(ByVal fila As Integer, ByVal col As Object) As Object
            Get
                Return Valor(fila, Columna(col))
            End Get
            Set(ByVal valor As Object)
                Me.Row = fila
                AsignaValor(Columna(col), valor)
            End Set
        End Property

        ' Valor de una columna en el renglón actual
        Default Public Shadows Property Item(ByVal col As Object) As Object
            Get
                Return Valor(Row, Columna(col))
            End Get
            Set(ByVal valor As Object)
                AsignaValor(Columna(col), valor)
            End Set
        End Property

        ' Renglón actual: la posición en la fuente de datos; la línea de alta es el renglón que sigue al último
        Public Property Row As Integer
            Get
                Dim cm = Administrador
                If cm Is Nothing Then Return -1
                If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = NewRowIndex Then Return cm.Count
                Return cm.Position
            End Get
            Set(ByVal valor As Integer)
                Dim cm = Administrador
                mFilaPedida = -1
                If cm Is Nothing OrElse valor < 0 OrElse valor > cm.Count Then Return
                Dim f As Integer = If(valor = cm.Count, NewRowIndex, valor)
                Dim c = (From x As DataGridViewColumn In MyBase.Columns Where x.Visible Order By If(CurrentCell IsNot Nothing AndAlso x.Index = CurrentCell.ColumnIndex, -1, x.DisplayIndex)).FirstOrDefault
                If f >= 0 AndAlso f < RowCount AndAlso c IsNot Nothing Then
                    CurrentCell = Rows(f).Cells(c.Index)
                ElseIf valor = cm.Count Then
                    ' la línea de alta aún no existe (la rejilla no se muestra): se pone al mostrarse
                    mFilaPedida = valor
                End If
                If valor < cm.Count AndAlso cm.Position <> valor Then cm.Position = valor
            End Set
        End Property

        Private mFilaPedida As Integer = -1

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible AndAlso mFilaPedida >= 0 AndAlso CurrentCell Is Nothing Then Row = mFilaPedida
        End Sub

        Public Property Col As Integer
            Get
                Return If(CurrentCell Is Nothing, 0, CurrentCell.ColumnIndex)
            End Get
            Set(ByVal valor As Integer)
                Dim f = Row
                If f >= 0 AndAlso f < RowCount AndAlso valor >= 0 AndAlso valor < ColumnCount AndAlso MyBase.Columns(valor).Visible Then CurrentCell = Rows(f).Cells(valor)
            End Set
        End Property

        Public ReadOnly Property VisibleRows As Integer
            Get
                Return DisplayedRowCount(False)
            End Get
        End Property

        ' Inicio de la selección en el texto de la celda en edición
        Public Property SelectionStart As Integer
            Get
                Dim t = TryCast(EditingControl, TextBox)
                Return If(t Is Nothing, 0, t.SelectionStart)
            End Get
            Set(ByVal valor As Integer)
                Dim t = TryCast(EditingControl, TextBox)
                If t IsNot Nothing Then t.SelectionStart = valor
            End Set
        End Property

        Public ReadOnly Property HScrollBar As ScrollBar
            Get
                Return HorizontalScrollBar
            End Get
        End Property

        Public Property EditActive As Boolean
            Get
                Return IsCurrentCellInEditMode
            End Get
            Set(ByVal valor As Boolean)
                If valor Then BeginEdit(True) Else TerminaEdicion()
            End Set
        End Property

        ' La celda en edición y el renglón actual pasan a la fuente
        Public Sub UpdateData()
            TerminaEdicion()
            If CurrentCell IsNot Nothing Then ActualizaRenglon(CurrentCell.RowIndex)
        End Sub

        Public Shadows Sub Update()
            UpdateData()
        End Sub

        ' Borra el renglón actual; el de alta se descarta
        Public Sub Delete()
            Dim cm = Administrador
            If cm Is Nothing OrElse cm.Position < 0 OrElse Row >= cm.Count Then Return
            If mAlta IsNot Nothing AndAlso cm.Current Is mAlta Then
                CancelaAlta()
            Else
                cm.RemoveAt(cm.Position)
            End If
        End Sub

        Public Sub MoveLast()
            Dim cm = Administrador
            If cm IsNot Nothing Then cm.Position = cm.Count - 1
        End Sub

        ' Permisos y apariencia que pasan a la DataGridView
        Public Property AllowAddNew As Boolean
            Get
                Return AllowUserToAddRows
            End Get
            Set(ByVal valor As Boolean)
                AllowUserToAddRows = valor
            End Set
        End Property

        Public Property AllowDelete As Boolean
            Get
                Return AllowUserToDeleteRows
            End Get
            Set(ByVal valor As Boolean)
                AllowUserToDeleteRows = valor
            End Set
        End Property

        Public Property AllowUpdate As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal valor As Boolean)
                [ReadOnly] = Not valor
            End Set
        End Property

        Public Property AllowColMove As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(ByVal valor As Boolean)
                AllowUserToOrderColumns = valor
            End Set
        End Property

        Public Property AllowRowSizing As RowSizingEnum
            Get
                Return If(AllowUserToResizeRows, RowSizingEnum.IndividualRows, RowSizingEnum.None)
            End Get
            Set(ByVal valor As RowSizingEnum)
                AllowUserToResizeRows = valor <> RowSizingEnum.None
            End Set
        End Property

        Public Property AlternatingRows As Boolean

        Public Property RecordSelectors As Boolean
            Get
                Return RowHeadersVisible
            End Get
            Set(ByVal valor As Boolean)
                RowHeadersVisible = valor
            End Set
        End Property

        Public Property RecordSelectorWidth As Integer
            Get
                Return RowHeadersWidth
            End Get
            Set(ByVal valor As Integer)
                RowHeadersWidth = Math.Max(valor, 4)
            End Set
        End Property

        Public Property ColumnHeaders As Boolean
            Get
                Return ColumnHeadersVisible
            End Get
            Set(ByVal valor As Boolean)
                ColumnHeadersVisible = valor
            End Set
        End Property

        ' La DataGridView de Mono no dibuja el texto de una celda en la que no cabe completo (4 píxeles
        ' de margen y la línea divisoria): el renglón crece hasta que cabe su fuente, también al cambiarla
        Private mAltoRenglon As Integer

        Public Property RowHeight As Integer
            Get
                Return RowTemplate.Height
            End Get
            Set(ByVal valor As Integer)
                mAltoRenglon = valor
                AjustaAltoRenglon()
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            If mAltoRenglon > 0 Then AjustaAltoRenglon()
        End Sub

        Private Sub AjustaAltoRenglon()
            RowTemplate.Height = Math.Max(mAltoRenglon, Font.Height + 5)
        End Sub

        Public Property MarqueeStyle As MarqueeEnum
            Get
                Return mMarquee
            End Get
            Set(ByVal valor As MarqueeEnum)
                mMarquee = valor
                SelectionMode = If(valor = MarqueeEnum.HighlightRow OrElse valor = MarqueeEnum.HighlightRowRaiseCell, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            End Set
        End Property

        Public Property TabAction As TabActionEnum
            Get
                Return If(StandardTab, TabActionEnum.ControlNavigation, TabActionEnum.GridNavigation)
            End Get
            Set(ByVal valor As TabActionEnum)
                StandardTab = valor = TabActionEnum.ControlNavigation
            End Set
        End Property

        ' Estilos: los que tienen par en la DataGridView se le enlazan; los de renglones pares e impares se aplican al dar formato
        Private Function Estilo(ByVal nombre As String) As Style
            If Not mEstilos.ContainsKey(nombre) Then EstiloAsigna(nombre, New Style)
            Return mEstilos(nombre)
        End Function

        Private Sub EstiloAsigna(ByVal nombre As String, ByVal valor As Style)
            mEstilos(nombre) = valor
            Select Case nombre
                Case "Style" : valor.Enlazar(DefaultCellStyle)
                Case "HeadingStyle"
                    EnableHeadersVisualStyles = False
                    valor.Enlazar(ColumnHeadersDefaultCellStyle)
                Case "RecordSelectorStyle" : valor.Enlazar(RowHeadersDefaultCellStyle)
                Case "HighLightRowStyle", "SelectedStyle" : valor.Enlazar(DefaultCellStyle, True)
                Case "FilterBarStyle" : valor.Enlazar(mEstiloFiltro)
            End Select
        End Sub

        Public Shadows Property Style As Style
            Get
                Return Estilo("Style")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("Style", valor)
            End Set
        End Property

        Public Property HeadingStyle As Style
            Get
                Return Estilo("HeadingStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("HeadingStyle", valor)
            End Set
        End Property

        Public Property EvenRowStyle As Style
            Get
                Return Estilo("EvenRowStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("EvenRowStyle", valor)
            End Set
        End Property

        Public Property OddRowStyle As Style
            Get
                Return Estilo("OddRowStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("OddRowStyle", valor)
            End Set
        End Property

        Public Property RecordSelectorStyle As Style
            Get
                Return Estilo("RecordSelectorStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("RecordSelectorStyle", valor)
            End Set
        End Property

        Public Property CaptionStyle As Style
            Get
                Return Estilo("CaptionStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("CaptionStyle", valor)
            End Set
        End Property

        Public Property FooterStyle As Style
            Get
                Return Estilo("FooterStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("FooterStyle", valor)
            End Set
        End Property

        Public Property HighLightRowStyle As Style
            Get
                Return Estilo("HighLightRowStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("HighLightRowStyle", valor)
            End Set
        End Property

        Public Property SelectedStyle As Style
            Get
                Return Estilo("SelectedStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("SelectedStyle", valor)
            End Set
        End Property

        Public Property FilterBarStyle As Style
            Get
                Return Estilo("FilterBarStyle")
            End Get
            Set(ByVal valor As Style)
                EstiloAsigna("FilterBarStyle", valor)
            End Set
        End Property

        ' Barra de filtro: una caja de texto por columna al pie de los encabezados
        Public Property FilterBar As Boolean
            Get
                Return mFilterBar
            End Get
            Set(ByVal valor As Boolean)
                mFilterBar = valor
                ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                ColumnHeadersHeight = If(valor, 42, 23)
                ColumnHeadersDefaultCellStyle.Padding = New Padding(0, 0, 0, If(valor, 20, 0))
                UbicaFiltros()
            End Set
        End Property

        Private Sub UbicaFiltros()
            Do While mFiltros.Count < If(mFilterBar, ColumnCount, 0)
                Dim t As New TextBox With {.BorderStyle = Windows.Forms.BorderStyle.None}
                AddHandler t.TextChanged, AddressOf Filtro_TextChanged
                mFiltros.Add(t)
                Controls.Add(t)
            Loop
            For i As Integer = 0 To mFiltros.Count - 1
                Dim t = mFiltros(i)
                Dim r = If(mFilterBar AndAlso i < ColumnCount, GetCellDisplayRectangle(i, -1, True), Rectangle.Empty)
                t.Visible = r.Width > 4
                If t.Visible Then t.SetBounds(r.X + 1, r.Bottom - 20, r.Width - 2, 18)
                If Not mEstiloFiltro.BackColor.IsEmpty Then t.BackColor = mEstiloFiltro.BackColor
                If Not mEstiloFiltro.ForeColor.IsEmpty Then t.ForeColor = mEstiloFiltro.ForeColor
            Next
        End Sub

        ' Edición en la barra de filtro: la caja de la columna actual tiene el foco
        Public Property FilterActive As Boolean
            Get
                Return mFiltros.Any(Function(t) t.Focused)
            End Get
            Set(ByVal valor As Boolean)
                If valor AndAlso mFilterBar AndAlso Col < mFiltros.Count Then
                    mFiltros(Col).Focus()
                ElseIf Not valor AndAlso FilterActive Then
                    Focus()
                End If
            End Set
        End Property

        ' La tecla que activó el filtro o el control externo de la columna se escribe en él
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If mEditorCol IsNot Nothing AndAlso Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim cb = TryCast(mEditorCol.Editor, ComboBox)
                If TypeOf mEditorCol.Editor Is TextBoxBase Then
                    CType(mEditorCol.Editor, TextBoxBase).SelectedText = e.KeyChar
                ElseIf TypeOf cb Is C1List.C1Combo AndAlso CType(cb, C1List.C1Combo).Escribe(e.KeyChar) Then
                ElseIf cb IsNot Nothing AndAlso cb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    cb.SelectedIndex = cb.FindString(e.KeyChar)
                ElseIf cb IsNot Nothing Then
                    cb.SelectedText = e.KeyChar
                End If
                e.Handled = True
                Return
            End If
            Dim t = mFiltros.FirstOrDefault(Function(x) x.Focused)
            If e.Handled OrElse t Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
            t.SelectedText = e.KeyChar
            e.Handled = True
        End Sub

        Private Sub Filtro_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim i = mFiltros.IndexOf(sender)
            If i >= ColumnCount Then Return
            Columna(i).FilterText = CType(sender, TextBox).Text
            RaiseEvent FilterChange(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            If mFilterBar Then UbicaFiltros()
        End Sub

        Protected Overrides Sub OnScroll(ByVal e As ScrollEventArgs)
            MyBase.OnScroll(e)
            If mFilterBar Then UbicaFiltros()
        End Sub

        Protected Overrides Sub OnColumnWidthChanged(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnWidthChanged(e)
            If mFilterBar Then UbicaFiltros()
            RaiseEvent ColResize(Me, New ColResizeEventArgs(Columna(e.Column)))
        End Sub

        ' Eventos de la rejilla a partir de los de la DataGridView. Mientras se llena la tabla enlazada
        ' (BeginLoadData … EndLoadData: el DataAdapter aún tiene abierto su lector) la rejilla real no
        ' avisa RowColChange; se avisa después, ya terminado el llenado
        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            If TablaEnCarga() Then
                If IsHandleCreated AndAlso Not mCambioPendiente Then
                    mCambioPendiente = True
                    BeginInvoke(New MethodInvoker(AddressOf AvisaCambioCelda))
                End If
                Return
            End If
            AvisaCambioCelda()
        End Sub

        Private mCambioPendiente As Boolean
        Private Shared ReadOnly RestriccionesDe As Reflection.PropertyInfo = GetType(DataTable).GetProperty("EnforceConstraints", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        ' Una tabla se llena con sus restricciones suspendidas hasta que termina (EndLoadData)
        Private Function TablaEnCarga() As Boolean
            Dim cm = Administrador
            Dim tabla As DataTable = If(cm Is Nothing, Nothing, TablaDe(cm.List))
            Return tabla IsNot Nothing AndAlso RestriccionesDe IsNot Nothing AndAlso Not CBool(RestriccionesDe.GetValue(tabla, Nothing))
        End Function

        Private Sub AvisaCambioCelda()
            mCambioPendiente = False
            If IsDisposed Then Return
            Dim f = Row, c = Col
            If f = mUltFila AndAlso c = mUltCol Then Return
            Dim args As New RowColChangeEventArgs(mUltFila)
            mUltFila = f
            mUltCol = c
            RaiseEvent RowColChange(Me, args)
        End Sub

        ' La edición de una celda, como en la rejilla real: BeforeColEdit (cancelable); en la línea de alta
        ' la rejilla agrega primero el renglón nuevo a la fuente (una sola vez) y edita ése; el renglón
        ' guarda los valores escritos como propuestos (IEditableObject) hasta que se deja.
        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            mModificada = False
            mEscrita = False
            Dim col = Columna(e.ColumnIndex)
            If mEditorCol IsNot Nothing Then
                e.Cancel = True
                Return
            End If
            If Not mSinAviso Then
                Dim args As New BeforeColEditEventArgs(col)
                RaiseEvent BeforeColEdit(Me, args)
                e.Cancel = e.Cancel OrElse args.Cancel
            End If
            If e.Cancel Then Return
            If e.RowIndex = NewRowIndex AndAlso Administrador IsNot Nothing Then
                e.Cancel = True
                If Not Alta() Then Return
                mSinAviso = True
                Try
                    If col.Editor Is Nothing Then BeginEdit(True) Else MuestraEditor(col)
                Finally
                    mSinAviso = False
                End Try
                Return
            End If
            Dim item = TryCast(Rows(e.RowIndex).DataBoundItem, ComponentModel.IEditableObject)
            If item IsNot Nothing Then item.BeginEdit()
            mValorAnterior = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            mTextoAnterior = Convert.ToString(Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue)
            mEditando = True
            If col.Editor Is Nothing Then Return
            e.Cancel = True
            MuestraEditor(col)
        End Sub

        ' La columna se edita con su control externo, puesto sobre la celda
        Private Sub MuestraEditor(ByVal col As C1DataColumn)
            Dim ed = col.Editor
            If ed.Parent Is Nothing Then Parent.Controls.Add(ed)
            Dim r = GetCellDisplayRectangle(col.Columna.Index, CurrentCell.RowIndex, False)
            ed.Bounds = New Rectangle(ed.Parent.PointToClient(PointToScreen(r.Location)), r.Size)
            ed.Text = col.Text
            mEditorCol = col
            ed.Visible = True
            ed.BringToFront()
            ed.Focus()
        End Sub

        ' Pasa el texto del control externo a la celda, con los eventos de actualización, y termina la
        ' edición con AfterColEdit, como la edición en la celda (también al descartarla)
        Friend Sub TerminaEditor(ByVal col As C1DataColumn, Optional ByVal aceptar As Boolean = True)
            Dim ed = col.Editor
            mEditorCol = Nothing
            ' Mono pasaría el foco del control que se oculta al siguiente de la forma
            If ed.ContainsFocus Then Focus()
            ed.Visible = False
            If aceptar Then
                Dim nuevo As Object = If(TypeOf ed Is DateTimePicker, CType(ed, DateTimePicker).Value, ed.Text)
                Dim args As New BeforeColUpdateEventArgs(col, col.Value)
                RaiseEvent BeforeColUpdate(Me, args)
                If args.Cancel Then Return
                col.Value = nuevo
                If mAlta IsNot Nothing Then mAltaCambio = True
                RaiseEvent AfterColUpdate(Me, New ColEventArgs(col))
            End If
            RaiseEvent AfterColEdit(Me, New ColEventArgs(col))
        End Sub

        ' BeforeColUpdate con el valor aún fuera del renglón (la DataGridView de Mono valida antes de
        ' escribirlo); AfterColUpdate y AfterColEdit cuando la edición ya terminó (TerminaEdicion)
        Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
            MyBase.OnCellValidating(e)
            ' Solo cuando en la celda se escribió algo
            If Not mEditando Then Return
            mEditando = False
            If Not mEscrita AndAlso Convert.ToString(e.FormattedValue) = mTextoAnterior Then Return
            Dim args As New BeforeColUpdateEventArgs(Columna(e.ColumnIndex), mValorAnterior)
            RaiseEvent BeforeColUpdate(Me, args)
            e.Cancel = args.Cancel
            mEditando = args.Cancel
            mModificada = Not args.Cancel
        End Sub

        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            mColEditada = Columna(e.ColumnIndex)
            If mModificada Then mColActualizada = mColEditada
            mModificada = False
            If Not mTerminando Then AvisaFinEdicion()
        End Sub

        ' Columna editada mientras se avisa el fin de la edición: si un manejador rehace la lista (el
        ' AcceptChanges de la tabla, un Reset), la DataGridView de Mono quita la celda actual y la vuelve
        ' a poner en la primera columna visible; la rejilla real deja el cursor en su columna
        Private mColAviso As Integer = -1

        Private Sub AvisaFinEdicion()
            Dim actualizada = mColActualizada, editada = mColEditada
            mColActualizada = Nothing
            mColEditada = Nothing
            mColAviso = Col
            Try
                If actualizada IsNot Nothing Then
                    If mAlta IsNot Nothing Then mAltaCambio = True
                    RaiseEvent AfterColUpdate(Me, New ColEventArgs(actualizada))
                End If
                If editada IsNot Nothing Then RaiseEvent AfterColEdit(Me, New ColEventArgs(editada))
            Finally
                mColAviso = -1
            End Try
        End Sub

        ' Termina la edición de la celda: el valor pasa al renglón y después se avisa, ya fuera de la
        ' edición de la DataGridView, para que los manejadores puedan mover el cursor
        Friend Function TerminaEdicion() As Boolean
            If Not IsCurrentCellInEditMode Then Return True
            FocoDeEdicion()
            mTerminando = True
            Dim ok As Boolean
            Try
                ok = EndEdit()
            Catch ex As Exception
                ' Si el valor no se pudo escribir, la DataGridView de Mono termina la edición de todo el renglón
                Errores(ex)
            Finally
                mTerminando = False
            End Try
            If ok Then AvisaFinEdicion()
            Return ok
        End Function

        ' La DataGridView de Mono quita el control de edición con el foco en él, y el foco pasa a otro
        ' control de la forma antes de volver: la rejilla lo toma antes, sin avisar GotFocus (en la
        ' rejilla real la edición no sale de ella)
        Private Sub FocoDeEdicion()
            If EditingControl Is Nothing OrElse Not EditingControl.ContainsFocus Then Return
            mFocoInterno = True
            Try
                Focus()
            Finally
                mFocoInterno = False
            End Try
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            If Not mFocoInterno Then MyBase.OnGotFocus(e)
        End Sub

        ' El renglón de alta se agrega a la fuente al empezar a escribir en la línea de alta (la
        ' DataGridView de Mono lo agrega al llegar a la línea, y otra vez al moverse a él)
        Protected Overrides Sub OnUserAddedRow(ByVal e As DataGridViewRowEventArgs)
            If Administrador Is Nothing Then MyBase.OnUserAddedRow(e)
        End Sub

        Private Function Alta() As Boolean
            Dim cm = Administrador
            Dim c As Integer = Col
            Try
                cm.AddNew()
            Catch ex As Exception
                Return False
            End Try
            mAlta = cm.Current
            mAltaCambio = False
            mAdminAlta = cm
            AddHandler cm.ListChanged, AddressOf AltaAjena
            If CurrentCell Is Nothing OrElse CurrentCell.RowIndex <> cm.Position Then CurrentCell = Rows(cm.Position).Cells(c)
            Return True
        End Function

        Private Sub QuitaAlta()
            If mAdminAlta IsNot Nothing Then RemoveHandler mAdminAlta.ListChanged, AddressOf AltaAjena
            mAlta = Nothing
            mAdminAlta = Nothing
        End Sub

        ' Se descarta el renglón de alta; el cursor queda en el renglón dado o en la línea de alta
        Private Sub CancelaAlta(Optional ByVal renglon As Integer = -1)
            Dim item = TryCast(mAlta, ComponentModel.IEditableObject)
            Dim c As Integer = Col
            QuitaAlta()
            mAjustando = True
            Try
                If item IsNot Nothing Then item.CancelEdit()
                Resincroniza()
            Finally
                mAjustando = False
            End Try
            Dim f As Integer = If(renglon >= 0, renglon, NewRowIndex)
            If f >= 0 AndAlso f < RowCount AndAlso c < ColumnCount AndAlso MyBase.Columns(c).Visible Then CurrentCell = Rows(f).Cells(c)
        End Sub

        ' Un renglón que el código agrega a la fuente mientras la rejilla tiene su renglón de alta sin
        ' guardar toma su lugar: el de la rejilla se descarta y el cursor queda en el agregado
        Private Sub AltaAjena(ByVal sender As Object, ByVal e As ComponentModel.ListChangedEventArgs)
            If e.ListChangedType <> ComponentModel.ListChangedType.ItemAdded OrElse mAlta Is Nothing Then Return
            Dim cm = mAdminAlta
            If e.NewIndex >= 0 AndAlso e.NewIndex < cm.Count AndAlso cm.List(e.NewIndex) Is mAlta Then Return
            CancelaAlta(e.NewIndex)
        End Sub

        ' Al dejar un renglón sus valores pasan a la fuente (BeforeUpdate, cancelable); un error pasa
        ' al evento Error. Un renglón de alta que quedó vacío se descarta.
        Friend Function ActualizaRenglon(ByVal fila As Integer) As Boolean
            Dim cm = Administrador
            If cm Is Nothing OrElse fila < 0 OrElse fila >= cm.Count Then Return True
            Dim item = cm.List(fila)
            Dim drv = TryCast(item, DataRowView)
            If item Is mAlta AndAlso mAlta IsNot Nothing Then
                If Not mAltaCambio OrElse (drv IsNot Nothing AndAlso drv.Row.ItemArray.All(Function(v) IsDBNull(v) OrElse Equals(v, ""))) Then
                    CancelaAlta(fila)
                    Return True
                End If
            ElseIf drv Is Nothing OrElse Not drv.Row.HasVersion(DataRowVersion.Proposed) Then
                Return True
            ElseIf drv.Row.HasVersion(DataRowVersion.Current) AndAlso Not drv.Row.Table.Columns.Cast(Of DataColumn).Any(Function(c) Not Equals(drv.Row(c, DataRowVersion.Proposed), drv.Row(c, DataRowVersion.Current))) Then
                drv.EndEdit()
                Return True
            End If
            Dim args As New CancelEventArgs
            RaiseEvent BeforeUpdate(Me, args)
            If args.Cancel Then Return False
            If item Is mAlta Then QuitaAlta()
            mAjustando = True
            Try
                CType(item, ComponentModel.IEditableObject).EndEdit()
            Catch ex As Exception
                CType(item, ComponentModel.IEditableObject).CancelEdit()
                Errores(ex)
            Finally
                Resincroniza()
                mAjustando = False
            End Try
            Return True
        End Function

        ' Al guardar o descartar el renglón de alta la vista avisa un renglón agregado más, que la
        ' DataGridView de Mono también agrega: sus renglones se rehacen con los de la fuente
        Private Sub Resincroniza()
            Dim cm = Administrador
            If cm IsNot Nothing AndAlso RowCount - If(NewRowIndex >= 0, 1, 0) <> cm.Count Then cm.Refresh()
        End Sub

        Private Sub Errores(ByVal ex As Exception)
            Dim args As New ErrorEventArgs(ex)
            RaiseEvent [Error](Me, args)
            If Not args.Handled Then MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ' Antes de mover la celda actual termina su edición (los manejadores de sus eventos pueden
        ' mover el cursor ellos mismos) y el renglón que se deja pasa sus valores a la fuente. A la
        ' línea de alta se llega desde el último renglón: la DataGridView de Mono mueve ahí la
        ' posición de la fuente y regresaría a él. Mientras la lista se rehace (Reset, con la rejilla
        ' aún sin sus renglones) la línea de alta no sigue a los renglones de la fuente y no se mueve:
        ' la DataGridView fallaría y la tabla, al terminar su llenado, callaría el aviso a las demás.
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Dim actual = CurrentCell
            If Not mAjustando AndAlso actual IsNot Nothing AndAlso (actual.ColumnIndex <> columnIndex OrElse actual.RowIndex <> rowIndex) Then
                If actual.IsInEditMode Then
                    If Not TerminaEdicion() Then Return False
                    If CurrentCell IsNot actual Then Return False
                End If
                If rowIndex <> actual.RowIndex AndAlso Not ActualizaRenglon(actual.RowIndex) Then Return False
            End If
            ' Durante los avisos del fin de la edición, la celda que la lista rehecha vuelve a poner queda en la columna editada
            If actual Is Nothing AndAlso rowIndex >= 0 AndAlso columnIndex >= 0 AndAlso mColAviso >= 0 AndAlso mColAviso < ColumnCount AndAlso MyBase.Columns(mColAviso).Visible Then columnIndex = mColAviso
            Dim cm = Administrador
            If rowIndex >= 0 AndAlso rowIndex = NewRowIndex AndAlso cm IsNot Nothing AndAlso NewRowIndex = cm.Count AndAlso cm.Count > 0 AndAlso cm.Position <> cm.Count - 1 Then cm.Position = cm.Count - 1
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ' Enter termina la edición y pasa a la celda que indica DirectionAfterEnter, salvo que los
        ' eventos de la edición ya hayan movido el cursor; Tab y las flechas también terminan antes la
        ' edición; Esc fuera de la edición descarta el renglón de alta
        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            ' Una tecla que los manejadores de KeyDown atendieron o con la que movieron el cursor ya no la mueve la rejilla
            If mCeldaTecla IsNot Nothing AndAlso (e.Handled OrElse CurrentCell IsNot mCeldaTecla) Then Return True
            Dim actual = CurrentCell
            Select Case e.KeyCode
                Case Keys.Enter
                    ' por su dirección, como el clic: la lista rehecha en los avisos trae otras celdas
                    Dim direccion = CurrentCellAddress
                    If Not TerminaEdicion() OrElse actual Is Nothing OrElse CurrentCellAddress <> direccion Then Return True
                    If DirectionAfterEnter = DirectionAfterEnterEnum.MoveRight Then
                        Dim siguiente = (From c As DataGridViewColumn In MyBase.Columns Where c.Visible AndAlso c.DisplayIndex > MyBase.Columns(direccion.X).DisplayIndex Order By c.DisplayIndex).FirstOrDefault
                        If siguiente IsNot Nothing Then CurrentCell = Rows(direccion.Y).Cells(siguiente.Index)
                    End If
                    Return True
                Case Keys.Tab, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Prior, Keys.Next
                    If actual IsNot Nothing AndAlso actual.IsInEditMode Then
                        If Not TerminaEdicion() OrElse CurrentCell IsNot actual Then Return True
                    End If
                Case Keys.Escape
                    FocoDeEdicion()
                    If Not IsCurrentCellInEditMode AndAlso mAlta IsNot Nothing AndAlso Row < Administrador.Count AndAlso Administrador.List(Row) Is mAlta Then
                        CancelaAlta()
                        Return True
                    End If
            End Select
            Return MyBase.ProcessDataGridViewKey(e)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            mCeldaTecla = CurrentCell
            Try
                MyBase.OnKeyDown(e)
            Finally
                mCeldaTecla = Nothing
            End Try
        End Sub

        ' Durante la edición las teclas llegan a la celda: Enter y Tab se atienden antes aquí
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If IsCurrentCellInEditMode AndAlso (keyData = Keys.Enter OrElse keyData = Keys.Tab OrElse keyData = (Keys.Tab Or Keys.Shift)) AndAlso ProcessDataGridViewKey(New KeyEventArgs(keyData)) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ' Al salir de la rejilla la celda y el renglón pasan a la fuente, salvo al pasar al control
        ' externo con que se edita la columna
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            If mEditorCol Is Nothing Then
                TerminaEdicion()
                If AllowUpdateOnBlur AndAlso CurrentCell IsNot Nothing Then ActualizaRenglon(CurrentCell.RowIndex)
            End If
            MyBase.OnLeave(e)
        End Sub

        ' Un clic en la rejilla (otra celda, los encabezados o su área vacía) termina antes la edición:
        ' la DataGridView de Mono la termina en su EndEdit con los avisos dentro, y si un manejador pasa
        ' a la línea de alta, Mono la deja como un renglón sin datos y agrega otra. El clic sigue a su
        ' celda salvo que los avisos dejen el cursor en otra (por su dirección: la lista rehecha trae
        ' otros renglones)
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If IsCurrentCellInEditMode Then
                Dim actual = CurrentCellAddress
                If Not TerminaEdicion() OrElse CurrentCellAddress <> actual Then Return
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            Dim args As New ErrorEventArgs(e.Exception)
            RaiseEvent [Error](Me, args)
            If Not args.Handled Then MessageBox.Show(e.Exception.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 Then Return
            ' Renglones pares e impares con su estilo cuando se alternan
            If AlternatingRows Then Estilo(If(e.RowIndex Mod 2 = 0, "EvenRowStyle", "OddRowStyle")).Aplicar(e.CellStyle)
            If Not FetchRowStyles Then Return
            Dim args As New FetchRowStyleEventArgs(e.RowIndex)
            RaiseEvent FetchRowStyle(Me, args)
            args.CellStyle.Aplicar(e.CellStyle)
        End Sub

        ' Las teclas escritas en la celda en edición llegan al KeyPress de la rejilla
        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            RemoveHandler e.Control.KeyPress, AddressOf Editor_KeyPress
            AddHandler e.Control.KeyPress, AddressOf Editor_KeyPress
        End Sub

        Private Sub Editor_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            OnKeyPress(e)
            If Not e.Handled Then mEscrita = True
        End Sub

        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            MuestraHija()
            If mFilterBar Then UbicaFiltros()
        End Sub
    End Class

    ' Lista desplegable de una columna: una rejilla más
    Public Class C1TrueDBDropdown
        Inherits C1TrueDBGrid
    End Class

End Namespace
