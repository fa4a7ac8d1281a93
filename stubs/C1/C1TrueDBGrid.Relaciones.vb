' Stand-in de los controles de ComponentOne: las rutas de relaciones de un DataSet («Tabla.Relación...»)
' a las que se enlazan las rejillas de detalle. Cada ruta lleva la vista hija del renglón actual de su
' ruta padre, y las rejillas de la misma forma y ruta la comparten: el detalle sigue al renglón
' elegido en la rejilla padre, también en varios niveles y cuando el DataSet se llena ya enlazado.
' (El CurrencyManager de relaciones de Mono pide el renglón actual de una lista vacía y no sigue a
' la lista padre cuando ésta cambia sin moverse.)
Imports System.Runtime.CompilerServices

Namespace C1.Win.C1TrueDBGrid

    Friend Class RutaRelacion
        Private Shared ReadOnly mRutas As New ConditionalWeakTable(Of BindingContext, Dictionary(Of Tuple(Of DataSet, String), RutaRelacion))

        ' Cambió el renglón actual o la lista de la ruta (las rutas hijas se recalculan)
        Public Event Movio As EventHandler
        ' La ruta tiene otra vista (las rejillas enlazadas a ella se vuelven a enlazar)
        Public Event CambioVista As EventHandler

        Private ReadOnly mContexto As BindingContext
        Private ReadOnly mPadre As RutaRelacion
        Private ReadOnly mRelacion As DataRelation
        Private mAdministrador As CurrencyManager
        Private mLista As ComponentModel.IBindingList
        Private mRenglon As DataRow
        Public Tabla As DataTable
        Public Vista As DataView

        Public Shared Function Obtener(ByVal bc As BindingContext, ByVal ds As DataSet, ByVal ruta As String) As RutaRelacion
            Dim rutas = mRutas.GetOrCreateValue(bc)
            Dim llave = Tuple.Create(ds, ruta.ToLowerInvariant)
            If Not rutas.ContainsKey(llave) Then rutas(llave) = New RutaRelacion(bc, ds, ruta)
            Return rutas(llave)
        End Function

        Private Sub New(ByVal bc As BindingContext, ByVal ds As DataSet, ByVal ruta As String)
            mContexto = bc
            Dim i As Integer = ruta.LastIndexOf("."c)
            If i < 0 Then
                Tabla = ds.Tables(ruta)
                Seguir(CType(bc(ds, ruta), CurrencyManager))
            Else
                mPadre = Obtener(bc, ds, ruta.Substring(0, i))
                mRelacion = mPadre.Tabla.ChildRelations(ruta.Substring(i + 1))
                Tabla = mRelacion.ChildTable
                AddHandler mPadre.Movio, AddressOf Recalcular
                Recalcular(Nothing, EventArgs.Empty)
            End If
        End Sub

        Public ReadOnly Property Administrador As CurrencyManager
            Get
                Return mAdministrador
            End Get
        End Property

        ' Vista hija del renglón actual de la ruta padre; sin renglón padre, una vista vacía
        Private Sub Recalcular(ByVal sender As Object, ByVal e As EventArgs)
            Dim cm = mPadre.Administrador
            Dim actual As DataRowView = If(cm.Position >= 0 AndAlso cm.Position < cm.Count, TryCast(cm.Current, DataRowView), Nothing)
            Dim renglon As DataRow = If(actual Is Nothing, Nothing, actual.Row)
            If Vista IsNot Nothing AndAlso renglon Is mRenglon Then Return
            mRenglon = renglon
            Vista = If(actual Is Nothing, New DataView(Tabla, "1 = 0", "", DataViewRowState.CurrentRows), actual.CreateChildView(mRelacion))
            Seguir(CType(mContexto(Vista), CurrencyManager))
            RaiseEvent CambioVista(Me, EventArgs.Empty)
            RaiseEvent Movio(Me, EventArgs.Empty)
        End Sub

        Private Sub Seguir(ByVal cm As CurrencyManager)
            If mAdministrador IsNot Nothing Then RemoveHandler mAdministrador.PositionChanged, AddressOf Aviso
            If mLista IsNot Nothing Then RemoveHandler mLista.ListChanged, AddressOf Aviso
            mAdministrador = cm
            mLista = TryCast(cm.List, ComponentModel.IBindingList)
            AddHandler mAdministrador.PositionChanged, AddressOf Aviso
            If mLista IsNot Nothing Then AddHandler mLista.ListChanged, AddressOf Aviso
        End Sub

        Private Sub Aviso(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Movio(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
