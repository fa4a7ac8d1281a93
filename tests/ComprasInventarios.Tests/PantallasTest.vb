Imports System.Reflection
Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' Pantallas de compras, inventarios y del catálogo de productos contra el suplente de SQL Server,
''' bajo Xvfb: las rejillas se manejan como el
''' usuario (celda, editor de la columna, Enter) y los mensajes de la pantalla se contestan con Sí
''' (con No los de guardar la información o los cambios).
''' </summary>
Public Class PantallasTest
    Implements IDisposable

    Private ReadOnly cn As New Conexion(DatosPrueba.Servidor, "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents contestador As New Timer With {.Interval = 200}

    Public Sub Dispose() Implements IDisposable.Dispose
        contestador.Stop()
        cn.Conection.Close()
    End Sub

    ''' <summary>Contesta Sí a los mensajes que la pantalla abre y anota su texto.</summary>
    Private Sub contestador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles contestador.Tick
        ' Al cerrar la pantalla no se guarda lo que quedó en ella
        ContestarMensajes(mensajes, Function(texto) If(texto.Contains("Desea guardar l"), DialogResult.No, DialogResult.Yes))
    End Sub

    ''' <summary>Un segundo proveedor, que va primero en las listas por su nombre; la prueba lo borra.</summary>
    Private Shared Function OtroProveedor(ByVal datos As DatosPrueba) As Integer
        Dim otro As Integer = datos.Proveedor + 1
        datos.Ejecutar("INSERT INTO catProveedoresCat (codigoProveedor, nombreProveedor, aliasProveedor, RFC, fechaAlta, estatus, tipoProveedor, " &
                       "saldo, importeNotasCredito) VALUES (@p, 'AAAA PROVEEDOR DE PRUEBA', '', 'XAXX010101000', NOW(), 'A', 1, 0, 0)", "@p", otro)
        Return otro
    End Function

    ''' <summary>
    ''' Con dos proveedores sin precio el producto llega sin proveedor; el de la prueba se elige en la
    ''' columna Proveedor con su editor (cboProveedores) y Enter; al generar el pedido (F8, F9) queda
    ''' grabado un pedido a ese proveedor con el producto.
    ''' </summary>
    <Fact>
    Public Sub PedidoSugeridoSeGuardaConElProveedorElegidoEnLaRejilla()
        Using datos As New DatosPrueba()
            Dim otro As Integer = OtroProveedor(datos)
            Dim f As Form = New BelvoVio.comFrmPedidoSugerido(cn, cnf)
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                f.GetType().GetMethod("agregarProducto", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {datos.Codigo})
                Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = Miembro(f, "grdDetallePedido")
                Dim cbo As C1.Win.C1List.C1Combo = Miembro(f, "cboProveedores")
                grd.Item(0, 4) = 3
                grd.Focus()
                grd.Col = 6
                grd.EditActive = True
                Application.DoEvents()
                Assert.True(cbo.Visible)
                Assert.Equal(0, CInt(grd.Item(0, 5)))
                cbo.SelectedValue = datos.Proveedor
                GetType(C1.Win.C1List.C1Combo).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cbo, {New KeyEventArgs(Keys.Enter)})
                Application.DoEvents()
                Assert.Equal(datos.Proveedor, CInt(grd.Item(0, 5)))

                Oprimir(f, "btnGenerarPedido")
                Oprimir(f, "btnProveedoresAceptar")
                contestador.Stop()
                Assert.DoesNotContain(mensajes, Function(m) m.Contains("No hay ningun proveedor"))
                Assert.Equal(3D, CDec(datos.Ejecutar("SELECT D.cantidadPedidaConCargo FROM pedPedidosDet D JOIN pedPedidosCab C ON C.folioPedido = D.folioPedido " &
                                                     "AND C.codigoSucursal = D.codigoSucursal WHERE C.codigoProveedor = @p AND D.codigoProducto = @c",
                                                     "@p", datos.Proveedor, "@c", datos.Producto)))
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
                datos.Ejecutar("DELETE FROM pedPedidosCab WHERE codigoProveedor = @p", "@p", otro)
                datos.Ejecutar("DELETE FROM catProveedoresCat WHERE codigoProveedor = @p", "@p", otro)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Buscar (F3) lista las bonificaciones del proveedor y muestra el detalle de la primera sin
    ''' mensaje de error.
    ''' </summary>
    <Fact>
    Public Sub BusquedaDeBonificacionesListaConSuDetalle()
        Using datos As New DatosPrueba()
            Dim folio As String = "B" & datos.Producto.ToString
            datos.Ejecutar("INSERT INTO comBonificacionesNCCab (folioBonificacion, codigoSucursal, codigoProveedor, fechaBonificacion, " &
                           "importeBonificacion, importeIVA, estatus) VALUES (@f, @s, @p, NOW(), 100, 16, 'V')",
                           "@f", folio, "@s", DatosPrueba.Sucursal, "@p", datos.Proveedor)
            datos.Ejecutar("INSERT INTO comBonificacionesNCDet (folioBonificacion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, " &
                           "cantidad, importeBonificacion) VALUES (@f, @s, @p, 1, @c, 2, 50)",
                           "@f", folio, "@s", DatosPrueba.Sucursal, "@p", datos.Producto, "@c", datos.Codigo)
            Dim menu As New Form
            menu.Controls.Add(New Panel With {.Name = "rbtMenu"})
            Dim f As Form = New BelvoVio.catFrmABCdeProveedoresBonificacionesBuscar(cn, cnf, datos.Proveedor, New ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable)
            Try
                contestador.Start()
                f.Show(menu)
                Application.DoEvents()
                CType(Miembro(f, "dtpFechaIni"), DateTimePicker).Value = Today.AddDays(-1)
                CType(Miembro(f, "dtpFechaFin"), DateTimePicker).Value = Today.AddDays(1)
                Oprimir(f, "btnBuscar")
                For i As Integer = 1 To 5
                    Application.DoEvents()
                Next
                contestador.Stop()
                Assert.Empty(mensajes)
                Dim listado As DataTable = CType(Miembro(f, "grdListadoBonificaciones"), C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource
                Dim detalle As DataTable = CType(Miembro(f, "grdDetalleBonificaciones"), C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource
                Assert.Equal(folio, listado.Rows.Cast(Of DataRow).Single()("folio"))
                Assert.Equal(datos.Codigo, detalle.Rows.Cast(Of DataRow).Single()("codigoRelacionado"))
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
                menu.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Una nota de crédito del proveedor con centavos (subtotal 100.10, IVA 16.02, total 116.12: la suma en
    ''' binario no da justo el total) se registra con Aceptar y Sí, sin el mensaje de datos incompletos.
    ''' </summary>
    <Fact>
    Public Sub NotaDeCreditoConCentavosSeRegistra()
        Using datos As New DatosPrueba()
            Dim f As BelvoVio.catFrmABCdeProveedores = New BelvoVio.catFrmABCdeProveedores(cn, cnf)
            ' Sí también a «¿Desea guardar la información?» de la nota
            Dim contestaSi As New Timer With {.Interval = 200}
            AddHandler contestaSi.Tick, Sub() ContestarMensajes(mensajes, Function(texto) DialogResult.Yes)
            Try
                f.Show()
                Application.DoEvents()
                contestaSi.Start()
                ' Como lo abre la consulta de saldos de proveedores
                f.MostrarEstadoCuenta(datos.Proveedor)
                Oprimir(f, "btnRegNotasCredito")
                CType(Miembro(f, "txtFolioNota"), Control).Text = "NC" & datos.Producto
                CType(Miembro(f, "txtSubTotal"), Control).Text = "100.10"
                CType(Miembro(f, "txtIVA"), Control).Text = "16.02"
                CType(Miembro(f, "TxtTotal"), Control).Text = "116.12"
                Oprimir(f, "btnRegNCOK")
                contestaSi.Stop()
                Assert.DoesNotContain(mensajes, Function(m) m.Contains("llenar todos los datos"))
                Assert.Equal(1, CInt(datos.Ejecutar("SELECT COUNT(*) FROM cxpNotasCredito WHERE codigoProveedor = @p AND folioNota = @f",
                                                    "@p", datos.Proveedor, "@f", "NC" & datos.Producto)))
            Finally
                contestaSi.Stop()
                contestador.Start()
                f.Close()
                contestador.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Consulta de medicamentos por principio activo: IBUPROFENO tiene una sola marca sola (IBUNAL) y una sola
    ''' combinada (DOLOFLEX); el doble clic en cada una abre su ficha en el menú.
    ''' </summary>
    <Fact>
    Public Sub FichaDeLaUnicaMarcaAbreConDobleClic()
        Dim menu As New Form With {.IsMdiContainer = True}
        Dim f As Form = New BelvoVio.catFrmConsultaVademecum(cn, cnf)
        Try
            contestador.Start()
            menu.Show()
            f.MdiParent = menu
            f.Show()
            Application.DoEvents()
            CType(Miembro(f, "cboTipoConsulta"), ComboBox).SelectedIndex = ModuloCatalogos.TipoConsultaVademecum.principioActivo - 1
            CType(Miembro(f, "txtEditor"), Control).Text = "IBUPROFENO"
            Oprimir(f, "btnBuscar")
            For Each rejilla As String In {"grdMarcas", "grdOtraInformacion"}
                Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = Miembro(f, rejilla)
                Assert.Equal(1, grd.Splits(0).Rows.Count)
                grd.GetType().GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grd, {EventArgs.Empty})
                Application.DoEvents()
                Dim ficha As Form = menu.MdiChildren.FirstOrDefault(Function(h) h.Name = "catFrmConsultaVademecumProducto")
                Assert.True(ficha IsNot Nothing, "El doble clic en " & rejilla & " no abrió la ficha")
                ficha.Close()
            Next
            contestador.Stop()
            Assert.Empty(mensajes)
        Finally
            contestador.Start()
            f.Close()
            menu.Close()
            contestador.Stop()
            menu.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Toma selectiva por rango de precios con los precios vacíos: la pantalla pide el rango con su
    ''' mensaje (91).
    ''' </summary>
    <Fact>
    Public Sub TomaSelectivaSinRangoDePreciosLoPide()
        Dim f As Form = New BelvoVio.invFrmTomaInventario(cn, cnf)
        Try
            f.Show()
            Application.DoEvents()
            contestador.Start()
            Miembro(f, "rbInventarioSelectivo").Checked = True
            Oprimir(f, "btnRangoPrecios")
            Oprimir(f, "btnContinuar")
            Application.DoEvents()
            contestador.Stop()
            Assert.Equal({"Proporcione el rango de precios"}, mensajes.Select(Function(m) m.Trim).ToArray)
        Finally
            contestador.Start()
            f.Close()
            contestador.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Toma total: el archivo de conteo (código,7) de un producto con existencia 10 se integra al
    ''' listado sin mensaje y el renglón queda con su ajuste (3, salida).
    ''' </summary>
    <Fact>
    Public Sub TomaTotalIntegraElConteoConSuAjuste()
        Using datos As New DatosPrueba()
            ComprasBDTest.Comprar(datos, "TOT" & datos.Producto)
            Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "conteo" & datos.Producto & ".txt")
            IO.File.WriteAllLines(archivo, {datos.Codigo & ",7"})
            Dim f As Form = New BelvoVio.invFrmTomaInventario(cn, cnf)
            Dim folio As String = ""
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Miembro(f, "rbInventarioTotal").Checked = True
                Oprimir(f, "btnContinuar")
                folio = CStr(f.GetType().GetField("lFolio", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                mensajes.Clear()
                ' lo que hace F5 (Integrar) con el archivo elegido
                f.GetType().GetMethod("integrarConteo", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {archivo})
                Application.DoEvents()
                contestador.Stop()
                Assert.Empty(mensajes)
                Dim renglon As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow =
                    CType(f.GetType().GetField("ldtListadoDet", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), DataTable).Select("codigoProducto = " & datos.Producto).Single()
                Assert.Equal(7D, CDec(renglon.existenciaFisica))
                Assert.Equal("3 Salida", renglon.Ajuste & " " & renglon.tipoAjuste)
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
                IO.File.Delete(archivo)
                datos.Ejecutar("DELETE FROM invListadoTomaInventarioCab WHERE folioListado = @f", "@f", folio)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Inventario individual de un producto a granel buscado por su código (Enter): el conteo acepta
    ''' el punto decimal.
    ''' </summary>
    <Fact>
    Public Sub ConteoIndividualDeProductoAGranelAceptaDecimales()
        Using datos As New DatosPrueba()
            datos.Ejecutar("UPDATE catProductosCat SET tipoProducto = 'G' WHERE codigoProducto = @p", "@p", datos.Producto)
            ComprasBDTest.Comprar(datos, "GRA" & datos.Producto)
            Dim f As Form = New BelvoVio.invFrmInventarioIndividual(cn, cnf)
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Dim consulta As Control = Miembro(f, "txtConsulta")
                consulta.Text = datos.Codigo
                GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(consulta, {New PreviewKeyDownEventArgs(Keys.Enter)})
                Dim punto As New KeyPressEventArgs("."c)
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Miembro(f, "txtConteo"), {punto})
                contestador.Stop()
                Assert.Empty(mensajes)
                Assert.Equal("PRODUCTO DE PRUEBA", CType(Miembro(f, "lblProducto"), Control).Text.Trim)
                Assert.False(punto.Handled)
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Consulta de movimientos: tras consultar hoy (una compra), un periodo sin movimientos deja vacía la
    ''' tabla que se imprime.
    ''' </summary>
    <Fact>
    Public Sub ConsultaSinMovimientosNoImprimeLosDeLaAnterior()
        Using datos As New DatosPrueba()
            ComprasBDTest.Comprar(datos, "KAR" & datos.Producto)
            Dim f As Form = New BelvoVio.invFrmConsultaMovimientos(cn, cnf)
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Dim consulta As Control = Miembro(f, "txtConsulta")
                consulta.Text = datos.Codigo
                GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(consulta, {New PreviewKeyDownEventArgs(Keys.Enter)})
                Oprimir(f, "btnConsultar")
                Dim reporte As DataTable = f.GetType().GetField("ldtReporteIndividual", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Assert.Equal(1, reporte.Rows.Count)
                CType(Miembro(f, "dtFechaInicial"), DateTimePicker).Value = Today.AddDays(-2)
                CType(Miembro(f, "dtFechaFinal"), DateTimePicker).Value = Today.AddDays(-1)
                Oprimir(f, "btnConsultar")
                contestador.Stop()
                Assert.Equal({"No existe información para generar la consulta"}, mensajes.Select(Function(m) m.Trim).ToArray)
                Assert.Equal(0, reporte.Rows.Count)
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Importar un archivo de texto (separado por |) para integrar: la vista previa y, tras
    ''' Continuar, la lista a importar muestran los dos productos, también en una segunda importación.
    ''' </summary>
    <Fact>
    Public Sub ImportacionDeProductosMuestraSusRenglones()
        Using datos As New DatosPrueba()
            Dim archivo As String = IO.Path.Combine(IO.Path.GetTempPath(), "importar" & datos.Producto & ".txt")
            Dim codigos As String() = {"97" & datos.Producto & "01", "97" & datos.Producto & "02"}
            IO.File.WriteAllLines(archivo, codigos.Select(Function(c) c & "|PRODUCTO IMPORTADO " & c & "|SI|10|20|0|20|50|0|20|50|UNIDAD|NO|SI|PRUEBA COMPRAS|||NO"))
            Dim f As Form = New BelvoVio.catFrmABCdeProductosImportarExportar(cn, cnf)
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                For vuelta As Integer = 1 To 2
                    ' Sí a «¿Desea Integrar/Actualizar...?» (btnImpArchivo) es integrar
                    f.GetType().GetField("lTipoIntegracion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 0)
                    Assert.True(f.GetType().GetMethod("importarArchivoExcelTexto", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {archivo, False}))
                    f.GetType().GetMethod("mostrarPanelCargaPrevia", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {0})
                    Application.DoEvents()
                    Assert.Equal(2, CType(Miembro(f, "grdCargaPrevia"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                    Oprimir(f, "btnCargaPreviaContinuar")
                    Assert.Equal(2, CType(Miembro(f, "grdImportarProductos"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                    Oprimir(f, "btnImportarProductosRegresar")
                    Oprimir(f, "btnCargaPreviaRegresar")
                Next
                contestador.Stop()
                Assert.Empty(mensajes)
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
                IO.File.Delete(archivo)
                datos.Ejecutar("DELETE FROM catProductosIntegracionTemp WHERE codigoRelacionado IN (@a, @b)", "@a", codigos(0), "@b", codigos(1))
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Lotes de una entrada de 8 piezas, con clics en la rejilla: el primero (5) se deja con un clic
    ''' en su área vacía en lugar de Enter; el segundo (3) se escribe en la línea que sigue y Aceptar
    ''' deja los dos lotes.
    ''' </summary>
    <Fact>
    Public Sub SegundoLoteSeCapturaTrasDejarElPrimeroConUnClic()
        Dim lotes As New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        EnDialogoDeLotes(8, lotes, Sub(f, grd)
                                       Dim dtp As DateTimePicker = Miembro(f, "dtpFechaCaducidad")
                                       ' Lote en la línea dada (clic en su celda), caducidad en dos años (Enter) y la cantidad
                                       Dim lote = Sub(renglon As Integer, numero As String, cantidad As String, enter As Boolean)
                                                      Dim celda = grd.GetCellDisplayRectangle(3, renglon, False)
                                                      Clic(grd, celda.X + 5, celda.Y + 5)
                                                      Escribir(grd, numero)
                                                      OprimirEnter(grd)
                                                      dtp.Value = Today.AddYears(2)
                                                      GetType(DateTimePicker).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dtp, {New KeyEventArgs(Keys.Enter)})
                                                      grd.Col = 5
                                                      Escribir(grd, cantidad)
                                                      If enter Then OprimirEnter(grd)
                                                  End Sub
                                       grd.Focus()
                                       lote(0, "LX101", "5", False)
                                       Clic(grd, 10, grd.Height - 10)
                                       lote(1, "LX102", "3", True)
                                       Oprimir(f, "btnAceptar")
                                   End Sub)
        Assert.Empty(mensajes)
        Assert.Equal({"LX101 5", "LX102 3"}, lotes.Cast(Of ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow).Select(Function(r) r.numeroLote & " " & r.existenciaActual.ToString("0")).ToArray)
    End Sub

    ''' <summary>
    ''' Primera captura de lotes de una línea de la compra (sin lotes aún): el diálogo abre con el
    ''' cursor en la línea de alta y el lote escrito en seguida, sin clic, queda en ella.
    ''' </summary>
    <Fact>
    Public Sub LoteSeEscribeAlAbrirElDialogoSinClic()
        Dim lotes As New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        EnDialogoDeLotes(1, lotes, Sub(f, grd)
                                       ' Cada tecla (WM_KEYDOWN y WM_CHAR) llega a la ventana con el foco: la rejilla o su celda en edición
                                       For Each c As Char In "lx101"
                                           For Each m As Integer In {&H100, &H102}
                                               Dim destino As Control = If(grd.EditingControl, grd)
                                               GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(destino,
                                                   {Message.Create(destino.Handle, m, New IntPtr(AscW(If(m = &H100, Char.ToUpper(c), c))), IntPtr.Zero)})
                                           Next
                                       Next
                                       OprimirEnter(grd)
                                       Application.DoEvents()
                                       ' antes de cerrar el diálogo (Cancelar descarta lo capturado)
                                       Assert.Empty(mensajes)
                                       Assert.Equal({"LX101"}, lotes.Cast(Of ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow).Select(Function(r) r.numeroLote).ToArray)
                                   End Sub)
    End Sub

    ''' <summary>Lo que el usuario hace en una rejilla: un clic en un punto, escribir en la celda actual y Enter.</summary>
    Private Shared Sub Clic(ByVal grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal x As Integer, ByVal y As Integer)
        GetType(C1.Win.C1TrueDBGrid.C1TrueDBGrid).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grd, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Private Shared Sub Escribir(ByVal grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByVal texto As String)
        grd.EditActive = True
        grd.EditingControl.Text = texto
    End Sub

    Private Shared Sub OprimirEnter(ByVal grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        GetType(C1.Win.C1TrueDBGrid.C1TrueDBGrid).GetMethod("ProcessDataGridViewKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grd, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' El diálogo de lotes de una línea de la compra (entrada, sin lotes aún, como lo abre la compra) con la
    ''' cantidad dada, mostrado sobre una forma con ribbon como el menú; al final se cierra.
    ''' </summary>
    Private Sub EnDialogoDeLotes(ByVal cantidad As Integer, ByVal lotes As DataTable, ByVal prueba As Action(Of Form, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
        Using datos As New DatosPrueba(True)
            Dim menu As New Form
            menu.Controls.Add(New Panel With {.Name = "rbtMenu"})
            Dim f As Form = New BelvoVio.invFrmCapturaLoteCaducidad(cn, cnf, datos.Producto, datos.Codigo, cantidad, "PRODUCTO DE PRUEBA",
                                                                    BelvoVio.invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada, lotes, "", "")
            Try
                contestador.Start()
                f.Show(menu)
                Application.DoEvents()
                prueba(f, Miembro(f, "grdDetalle"))
                contestador.Stop()
            Finally
                contestador.Start()
                If Not f.IsDisposed Then Oprimir(f, "btnCancelar")
                contestador.Stop()
                menu.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Una compra con los valores dejados con un clic en la celda que sigue o con Enter: la cantidad
    ''' (12) con un clic en el precio farmacia, el precio (17.80) con Enter, que pasa a la columna
    ''' siguiente; guardar (F12) deja la compra con los dos.
    ''' </summary>
    <Fact>
    Public Sub CompraConValoresDejadosConUnClicSeGuardaConEllos()
        Using datos As New DatosPrueba()
            ' el precio especial, que el catálogo de productos guarda y la compra lee
            datos.Ejecutar("UPDATE catProductosCat SET precioEspecialVenta = 90 WHERE codigoProducto = @p", "@p", datos.Producto)
            Dim f As Form = New BelvoVio.comFrmCompras(cn, cnf)
            Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = Miembro(f, "grdDetalleCompra")
            Dim clicEnColumna = Sub(columna As Integer)
                                    Dim celda = grd.GetCellDisplayRectangle(columna, 0, False)
                                    Clic(grd, celda.X + 5, celda.Y + 5)
                                End Sub
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                ' el proveedor como lo deja su búsqueda («?» en su caja)
                f.GetType().GetField("lCodigoProveedor", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, datos.Proveedor)
                CType(Miembro(f, "txtDocumento"), Control).Text = "FAC" & datos.Producto
                f.GetType().GetMethod("agregarProducto", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {datos.Codigo})
                grd.Focus()
                clicEnColumna(3)
                Escribir(grd, "12")
                clicEnColumna(6)
                Escribir(grd, "17.80")
                OprimirEnter(grd)
                Assert.Equal({0, 7}, {grd.Row, grd.Col})
                Oprimir(f, "btnGuardar")
                contestador.Stop()
                Assert.Contains(mensajes, Function(m) m.Contains("Compra registrada"))
                Assert.Equal("12.0000 17.8000", datos.Ejecutar("SELECT CONCAT(cantidadCompra, ' ', precioUnitario) FROM comComprasDet WHERE codigoProducto = @p",
                                                               "@p", datos.Producto))
            Finally
                contestador.Stop()
                f.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' En el catálogo de productos, limpiar (lo que sigue a guardar) vuelve a llenar la lista de
    ''' proveedores (aquí dos); el Nuevo que sigue no pregunta si se guardan cambios.
    ''' </summary>
    <Fact>
    Public Sub ProductoLimpioNoPideGuardarCambios()
        Using datos As New DatosPrueba()
            Dim otro As Integer = OtroProveedor(datos)
            Dim f As Form = New BelvoVio.catFrmABCdeProductos(cn, cnf)
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Oprimir(f, "btnNuevo")
                mensajes.Clear()
                f.GetType().GetMethod("limpiar").Invoke(f, Nothing)
                Oprimir(f, "btnNuevo")
                contestador.Stop()
                Assert.DoesNotContain(mensajes, Function(m) m.Contains("guardar los cambios"))
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
                datos.Ejecutar("DELETE FROM catProveedoresCat WHERE codigoProveedor = @p", "@p", otro)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' En el alta de un producto sin IVA (costo 60, precio máximo 100), un precio uno de 120 se ajusta al
    ''' máximo con su mensaje y su margen pasa al del precio ajustado: 40, no el 33.33 del precio 90 de antes.
    ''' </summary>
    <Fact>
    Public Sub PrecioMayorAlMaximoQuedaConElMargenDelMaximo()
        Using datos As New DatosPrueba()
            Dim f As Form = New BelvoVio.catFrmABCdeProductos(cn, cnf)
            ' Escribe en la caja y la deja (su Validating)
            Dim escribir = Sub(caja As String, texto As String)
                               Dim c As Control = CType(Miembro(f, caja), Control)
                               c.Text = texto
                               GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New System.ComponentModel.CancelEventArgs})
                               Application.DoEvents()
                           End Sub
            Try
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Oprimir(f, "btnNuevo")
                Miembro(f, "chkGravaIVA").Checked = False
                escribir("txtCosto", "60")
                escribir("txtPrecioMaximoPublico", "100")
                escribir("txtPrecioUno", "90")
                escribir("txtPrecioUno", "120")
                contestador.Stop()
                Assert.Contains(mensajes, Function(m) m.Contains("no puede ser mayor al precio máximo"))
                Assert.Equal(100.0, CDbl(Miembro(f, "txtPrecioUno").Value))
                Assert.Equal(40.0, Math.Round(CDbl(Miembro(f, "txtMargenPrecioUno").Value), 2))
            Finally
                contestador.Start()
                f.Close()
                contestador.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' El producto de la prueba se vuelve a dar de alta por la importación (integrar, como Aceptar en la
    ''' pantalla de importación), sin clave de mensaje, y toma el número y el código del de la prueba.
    ''' </summary>
    Private Sub ImportarProducto(ByVal datos As DatosPrueba)
        datos.Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = @p", "@p", datos.Producto)
        datos.Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = @p", "@p", datos.Producto)
        datos.Ejecutar("INSERT INTO catProductosIntegracionTemp (codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra, " &
                       "precioPublicoVenta, precioFinalVenta, tipoProducto, seguimiento, activo, descripcionDepartamento, caducidad, estatus) " &
                       "VALUES (@c, @d, 'NO', 50, 100, 100, 'UNIDAD', 'NO', 'SI', 'PRUEBA COMPRAS', 'NO', '')",
                       "@c", datos.Codigo, "@d", "PRODUCTO IMPORTADO " & datos.Codigo)
        Try
            Assert.True(New ModuloCatalogos.Productos(cn).integrarCatalogoProductos())
        Finally
            datos.Ejecutar("DELETE FROM catProductosIntegracionTemp WHERE codigoRelacionado = @c", "@c", datos.Codigo)
        End Try
        datos.Ejecutar("UPDATE catProductosCat SET codigoProducto = @p WHERE codigoProducto = (SELECT codigoProducto FROM catProductosCodigosCat " &
                       "WHERE codigoRelacionado = @c)", "@p", datos.Producto, "@c", datos.Codigo)
        datos.Ejecutar("UPDATE catProductosCodigosCat SET codigoProducto = @p WHERE codigoRelacionado = @c", "@p", datos.Producto, "@c", datos.Codigo)
    End Sub

    ''' <summary>
    ''' Un producto que entra al catálogo por la importación (integrar) se compra; en la devolución de
    ''' compras, elegida la compra por su folio, su código agrega el renglón a devolver con una pieza.
    ''' </summary>
    <Fact>
    Public Sub DevolucionDeCompraDeProductoImportadoAgregaSuRenglon()
        Using datos As New DatosPrueba()
            Dim f As Form = Nothing
            ' los avisos de error de la captura son MessageBox: se cierran y se anota su texto (el de Mono)
            Dim cerrarAvisos As EventHandler = Sub(s, e)
                                                   For Each m As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                                       mensajes.Add(CStr(m.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m)))
                                                       m.Close()
                                                   Next
                                               End Sub
            AddHandler contestador.Tick, cerrarAvisos
            Try
                ImportarProducto(datos)
                Dim folio As String = CStr(ComprasBDTest.Comprar(datos, "DEV" & datos.Producto)(ModuloCompras.Compras.campo.folioCompra))

                f = New BelvoVio.comFrmComprasDevoluciones(cn, cnf)
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Dim filtro As C1.Win.C1Input.C1TextBox = Miembro(f, "txtFiltro")
                Dim producto As C1.Win.C1Input.C1TextBox = Miembro(f, "txtConsultaProducto")
                Dim enter As MethodInfo = GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' Enter en el folio lista la compra y Enter en la lista abre su captura
                filtro.Text = folio
                enter.Invoke(filtro, {New PreviewKeyDownEventArgs(Keys.Enter)})
                enter.Invoke(Miembro(f, "grdListadoCompras"), {New PreviewKeyDownEventArgs(Keys.Enter)})
                producto.Text = datos.Codigo
                enter.Invoke(producto, {New PreviewKeyDownEventArgs(Keys.Enter)})
                contestador.Stop()

                Assert.Empty(mensajes)
                Dim devolucion As ModuloCompras.DevolucionesDS = Miembro(f, "DevolucionesDS")
                Assert.Equal(1, devolucion.DevolucionDT.Rows.Count)
                Assert.Equal(1D, devolucion.DevolucionDT(0).Cantidad)
                Assert.Equal(1D, devolucion.comDevolucionesDet(0).cantidadDevuelta)
            Finally
                contestador.Start()
                If f IsNot Nothing Then f.Close()
                contestador.Stop()
                RemoveHandler contestador.Tick, cerrarAvisos
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' En la devolución de compras, una cantidad escrita antes del código con espacios al principio (« 2*código» y
    ''' Enter) agrega el renglón con esa cantidad.
    ''' </summary>
    <Fact>
    Public Sub DevolucionDeCompraConCantidadYEspaciosAlPrincipioAgregaEsaCantidad()
        Using datos As New DatosPrueba()
            Dim f As Form = Nothing
            Try
                ImportarProducto(datos)
                Dim folio As String = CStr(ComprasBDTest.Comprar(datos, "DVE" & datos.Producto)(ModuloCompras.Compras.campo.folioCompra))
                f = New BelvoVio.comFrmComprasDevoluciones(cn, cnf)
                f.Show()
                Application.DoEvents()
                contestador.Start()
                Dim filtro As C1.Win.C1Input.C1TextBox = Miembro(f, "txtFiltro")
                Dim producto As C1.Win.C1Input.C1TextBox = Miembro(f, "txtConsultaProducto")
                Dim enter As MethodInfo = GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                filtro.Text = folio
                enter.Invoke(filtro, {New PreviewKeyDownEventArgs(Keys.Enter)})
                enter.Invoke(Miembro(f, "grdListadoCompras"), {New PreviewKeyDownEventArgs(Keys.Enter)})
                producto.Text = " 2*" & datos.Codigo
                enter.Invoke(producto, {New PreviewKeyDownEventArgs(Keys.Enter)})
                contestador.Stop()

                Assert.Empty(mensajes)
                Dim devolucion As ModuloCompras.DevolucionesDS = Miembro(f, "DevolucionesDS")
                Assert.Equal(2D, devolucion.DevolucionDT.Rows.Cast(Of ModuloCompras.DevolucionesDS.DevolucionDTRow).Single().Cantidad)
            Finally
                contestador.Start()
                If f IsNot Nothing Then f.Close()
                contestador.Stop()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Un producto importado sin mensaje y con existencia por una compra: en la venta su código y Enter agregan su
    ''' renglón con una pieza.
    ''' </summary>
    <Fact>
    Public Sub VentaDeProductoImportadoAgregaSuRenglon()
        Using datos As New DatosPrueba()
            ImportarProducto(datos)
            ComprasBDTest.Comprar(datos, "VTA" & datos.Producto)
            TeclearEnLaVenta(datos.Codigo, Sub(venta)
                                               Assert.Equal(1, venta.VentasDetDT.Rows.Count)
                                               Assert.Equal(datos.Producto, venta.VentasDetDT(0).codigoProducto)
                                               Assert.Equal(1.0, CDbl(venta.VentasDetDT(0).cantidad))
                                           End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' En la venta, un precio escrito antes del código con su marca (80$código y Enter; F7 en la pantalla) es el
    ''' precio que se cobra en el renglón nuevo, no el del catálogo (100).
    ''' </summary>
    <Fact>
    Public Sub VentaConPrecioEscritoCobraEsePrecio()
        Using datos As New DatosPrueba()
            ImportarProducto(datos)
            ComprasBDTest.Comprar(datos, "VTP" & datos.Producto)
            TeclearEnLaVenta("80$" & datos.Codigo, Sub(venta)
                                                       Assert.Equal(1, venta.VentasDetDT.Rows.Count)
                                                       Assert.Equal(80.0, CDbl(venta.VentasDetDT(0).precioUnitario))
                                                       Assert.Equal(80.0, CDbl(venta.VentasDetDT(0).precioUnitarioConIva))
                                                   End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' Abre la venta (cajFrmCapturaVentas, con la publicidad abierta como la deja el menú), teclea el texto y Enter en
    ''' su captura, revisa que no haya mensajes y pasa la venta a revisar antes de cerrar la pantalla.
    ''' </summary>
    Private Sub TeclearEnLaVenta(ByVal texto As String, ByVal revisar As Action(Of ModuloVentas.VentasDS))
        Dim publicidad As Form = New BelvoVio.cnfFrmPublicidad(cn)
        publicidad.Show()
        Dim f As Form = New BelvoVio.cajFrmCapturaVentas(cn, cnf)
        Try
            f.Show()
            Application.DoEvents()
            contestador.Start()
            Dim entrada As C1.Win.C1Input.C1TextBox = Miembro(f, "txtEntradaDatos")
            entrada.Text = texto
            GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(entrada, {New PreviewKeyDownEventArgs(Keys.Enter)})
            contestador.Stop()

            Assert.Empty(mensajes)
            revisar(Miembro(f, "VentasDS1"))
        Finally
            contestador.Start()
            f.Close()
            contestador.Stop()
            publicidad.Close()
        End Try
    End Sub

End Class
