' Sets up the product catalog form: the constructor creates the data-access objects and the empty
' working tables, positions the hidden panels, and then loads the listing and the department,
' message, laboratory and supplier lookups. Each llena method refills one data-access object and
' rebinds its combo through a configura method. That method hides the key columns, sets captions
' and widths, and keeps the bound table in a form field. configuraGrid binds the listing, barcode
' and supplier-code grids, while the department, message, laboratory and price-change grids are
' cleared and refilled on demand. configuraGridCambioPrecios builds the price-change candidates
' and, when none exist, restores the toolbar to match the visible panel.
#Region "Imports"

Imports ModuloCatalogos
Imports ModuloInventarios
Imports System.Math
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.ComponentModel

#End Region

Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

#Region "Declaraciones"

    ''' <summary>
    ''' Starts as the literal "vacio" rather than an empty string, so its first comparison against
    ''' an empty value comes out unequal.
    ''' </summary>
    Dim lCodigoRelacionadoAnterior As String = "vacio"
    Dim lNombreProveedorAnterior As String = ""
    Dim lDepartamentoAnterior As String = ""
    Dim lLaboratorioAnterior As String = ""
    Dim lMensajeAnterior As String = ""
    Dim lcodigoMensajeAnterior As String = ""

    ''' <summary>
    ''' Starts False and is not assigned anywhere in this file.
    ''' </summary>
    Dim lCargado As Boolean = False
#End Region

#Region "Eventos Generador Codigo"
    ''' <summary>
    ''' Controls exist only after InitializeComponent, so every control setting comes after it. The
    ''' data objects and tables are created before limpiar, mostrarPanelListado and the combo
    ''' loaders use them. Any failure is rethrown as one exception with the original as its inner
    ''' exception.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            'Llamada necesaria para el Diseñador de Windows Forms.
            InitializeComponent()
            'Agregue cualquier inicialización después de la llamada a InitializeComponent().
            CerrarPantallaEsc = True
            ' Kept because configuraGridCambioPrecios reads the branch VAT rate from it.
            lClsConfiguracionGeneral = cnf
            lclsProductos = New ModuloCatalogos.Productos(cn)
            lclsInventarios = New Inventarios(cn)
            lclsDepartamentos = New Departamentos(cn)
            lclsLaboratorios = New Laboratorios(cn)
            ' Suppliers are loaded with the Listado query type; its prListadoDT table feeds the
            ' supplier combo.
            lclsProveedores = New Proveedores(cn, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            lCreaInstancia = New Instanciador
            pnlDepartamentos.Visible = False
            ' The department and laboratory panels start hidden at the same fixed position, 150
            ' from the left and 110 from the top, so they overlay the same area when shown.
            pnlDepartamentos.Top = 110
            pnlDepartamentos.Left = 150
            grdDepartamentos.Visible = True
            ' configuraGrid casts claseCatalogos to Productos to reach the listing table, so it
            ' must point to the product object before any grid setup runs.
            Me.claseCatalogos = lclsProductos

            'Datos Laboratorios
            pnlLaboratorios.Visible = False
            pnlLaboratorios.Top = 110
            pnlLaboratorios.Left = 150
            grdLaboratorios.Visible = True

            'Datos Codigos de barras
            ldtProductosCodigos = New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
            ' Each Temp table has the same typed schema as its partner table.
            ldtProductosCodigosTemp = New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable

            'Codigos relacionados
            ldtProductosProveedoresCodigos = New ModuloCatalogos.ProductosDS.ProveedoresCodigosGridDTDataTable
            ldtProductosProveedoresCodigosTemp = New ModuloCatalogos.ProductosDS.ProveedoresCodigosGridDTDataTable
            ldtDepartamentos = New ModuloCatalogos.DepartamentosDS.DepartamentosDTDataTable
            ldtProductos = New ModuloCatalogos.ProductosDS.ListadoConsultaDTDataTable
            ldtProductosMensajes = New ModuloCatalogos.ProductosDS.MensajesDTDataTable
            ldtLaboratorios = New ModuloCatalogos.LaboratoriosDS.LaboratoriosDTDataTable
            ' Order matters: limpiar resets the form, the listing panel is shown, then the
            ' department, message and laboratory combos are filled, and the supplier combo is
            ' configured last.
            limpiar()
            Me.mostrarPanelListado()
            Me.llenaCombo()
            Me.llenaComboMensajes()
            Me.llenaComboLabs()
            Me.configuraComboProv()
            ' Modify starts disabled when the table held in ldtProductos has no rows at this
            ' point.
            If ldtProductos.Rows.Count = 0 Then
                Me.btnModificar.Enabled = False
            End If
            btnPruebas.Visible = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de intanciar el catalogo de productos", ex)
        End Try
    End Sub
#End Region


#Region "Configuracion de controles"
    ''' <summary>
    ''' Binds three grids by column position, so the indexes below depend on the column order of
    ''' each bound table. The listing grid is read-only apart from sorting. The barcode and
    ''' supplier-code grids are bound to tables the form owns.
    ''' </summary>
    Sub configuraGrid()
        Try
            With Me.grdListadoProductos
                .DataSource = (CType(claseCatalogos, ModuloCatalogos.Productos)).prProductosListadoDT
                .DataMember = (CType(claseCatalogos, ModuloCatalogos.Productos)).prProductosListadoDT.TableName
                ' Turns off resizing for every column before the specific widths are set.
                For cols As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(cols).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowFilter = False
                .AllowSort = True
                ' Hides columns 0, 5 and 7 through 10, which leaves columns 1, 2, 3, 4 and 6
                ' visible.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(9).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False

                ' Each visible column is bound to its table field by name, and its caption is set
                ' to match.
                .Columns(1).DataField = "descripcionProducto"
                .Columns(2).DataField = "codigoRelacionado"
                .Columns(3).DataField = "precioVenta"
                .Columns(3).Caption = "Precio Pub."
                .Splits(0).DisplayColumns(3).Width = 85
                ' The format shows thousands separators and two decimals: 1234.5 displays as
                ' 1,234.50 and 0 displays as 0.00.
                .Splits(0).DisplayColumns(3).DataColumn.NumberFormat = "###,##0.00"
                .Splits(0).DisplayColumns(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                .Columns(1).Caption = "Producto"
                .Splits(0).DisplayColumns(1).Width = 400
                .Columns(2).Caption = "Código"
                .Splits(0).DisplayColumns(2).Width = 105

                .Columns(4).DataField = "descripcionDepartamento"
                .Columns(6).DataField = "estatus"
                .Columns(4).Caption = "Departamento"
                .Splits(0).DisplayColumns(4).Width = 200
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(4).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
                .Columns(6).Caption = "Estatus"
                .Splits(0).DisplayColumns(6).Width = 55
                .Splits(0).DisplayColumns(6).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(6).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
            End With
            ' ldtProductos now refers to the same table the grid shows, so later row-count checks
            ' such as enabling Modify reflect the listing.
            ldtProductos = (CType(claseCatalogos, ModuloCatalogos.Productos)).prProductosListadoDT

            With Me.grdCodigoBarras
                .DataSource = ldtProductosCodigos
                .DataMember = ldtProductosCodigos.TableName()
                For cols As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(cols).AllowSizing = False
                Next
                ' The barcode grid shows only the code (column 1) and the unit (column 3).
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(4).Visible = False
                .Columns(1).Caption = "Código"
                ' DataWidth caps entry length: a code takes at most 13 characters and a unit at
                ' most 4.
                .Columns(1).DataWidth = 13
                .Splits(0).DisplayColumns(1).Width = 130
                .Columns(3).Caption = "Unidad"
                .Columns(3).DataWidth = 4
                .Splits(0).DisplayColumns(3).Width = 80
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
            End With

            With Me.grdCodigosProveedor
                .DataSource = ldtProductosProveedoresCodigos
                .DataMember = ldtProductosProveedoresCodigos.TableName()
                For cols As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(cols).AllowSizing = False
                Next
                ' The first two columns of the supplier-code grid are hidden; only the supplier
                ' and its code are shown.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Columns(2).Caption = "Proveedor"
                ' Supplier cells are edited through cboProveedores. configuraComboProv leaves that
                ' combo hidden and blank, and sizes its column to 227, three less than this
                ' 230-pixel grid column.
                .Columns(2).Editor = cboProveedores
                .Splits(0).DisplayColumns(2).Width = 230
                .Columns(3).Caption = "Código"
                .Columns(3).DataWidth = 13
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The grid table is cleared before fillData so that reopening the panel does not duplicate
    ''' rows. The department grid is refilled this way on each call.
    ''' </summary>
    Private Sub configuraGridDeptos()
        Try
            With Me.grdDepartamentos
                .Columns(1).Editor = txtDepartamento

            End With
            DepartamentosDS1.DepartamentoGridDT.Clear()
            lclsDepartamentos.fillData(0, DepartamentosDS1.DepartamentoGridDT, 2)
            ' Column 2 accepts at most three characters.
            Me.grdDepartamentos.Columns(2).DataWidth = 3
            Me.grdDepartamentos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de departamentos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same clear-then-fill pattern for the messages grid. The message code accepts up to
    ''' 8 characters and the text up to 200.
    ''' </summary>
    Private Sub configuraGridMsg()
        Try
            With Me.grdMensajes
                .Columns(1).Editor = txtDepartamento

            End With
            ProductosDS1.MensajesGridDT.Clear()
            lclsProductos.fillDataMensajes(0, ProductosDS1.MensajesGridDT, 2)
            Me.grdMensajes.Columns(0).DataWidth = 8
            Me.grdMensajes.Columns(1).DataWidth = 200
            Me.grdMensajes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when no product needs a price change, and True after the grid table holds the
    ''' candidates. Both tables are cleared first, so the grid always reflects a fresh fetch.
    ''' </summary>
    Private Function configuraGridCambioPrecios() As Boolean
        Try
            With Me.grdCambioPrecios
                .AllowUpdate = True
                .AllowAddNew = False
                .AllowDelete = False
                .AllowSort = False
                .AllowSort = True
                .AllowFilter = False
                .FilterActive = False
                .FilterBar = False
            End With
            ' countPrecio holds the VAT amount added to the price, not a count.
            Dim countPrecio As Double
            Dim SumaPrecio As Double
            ' The select-all checkbox is unchecked on every refresh, matching the new rows, which
            ' are all added unselected.
            chkPreciosTodos.Checked = False
            ProductosDS1.CambioPreciosGridDT.Clear()
            ProductosDS1.CambioPreciosDT.Clear()
            lclsProductos.fillDataCambioPrecios(ProductosDS1.CambioPreciosDT, 1)
            ' With no candidates, message 193 is shown and the panel is hidden. The toolbar is
            ' then reset for whichever panel is visible. From the listing, Save and Search are
            ' disabled and Modify depends on the listing having rows. From the detail, Save and
            ' Search are enabled and Modify is disabled. If neither panel is visible, the buttons
            ' are left unchanged.
            If ProductosDS1.CambioPreciosDT.Rows.Count = 0 Then
                mostrarMensaje(193)
                pnlCambioPrecios.Visible = False
                ProductosDS1.CambioPreciosGridDT.Clear()
                ProductosDS1.CambioPreciosDT.Clear()
                If Me.pnlListadoCatalogo.Visible = True Then
                    Me.pnlListadoCatalogo.Enabled = True
                    Me.grdListadoProductos.Enabled = True
                    Me.btnGuardar.Enabled = False
                    Me.btnNuevo.Enabled = True
                    If ldtProductos.Rows.Count > 0 Then
                        Me.btnModificar.Enabled = True
                    Else
                        Me.btnModificar.Enabled = False
                    End If

                    Me.btnImprimir.Enabled = True
                    Me.btnBuscar.Enabled = False
                    Me.btnMensajes.Enabled = True
                    Me.btnCambioPrecios.Enabled = True
                    Me.btnDepartamentos.Enabled = True
                    Me.grdListadoProductos.Focus()
                ElseIf Me.pnlDetalleCatalogo.Visible = True Then
                    Me.pnlDetalleCatalogo.Enabled = True
                    Me.btnGuardar.Enabled = True
                    Me.btnNuevo.Enabled = True
                    Me.btnModificar.Enabled = False
                    Me.btnImprimir.Enabled = True
                    Me.btnBuscar.Enabled = True
                    Me.btnMensajes.Enabled = True
                    Me.btnCambioPrecios.Enabled = True
                    Me.btnDepartamentos.Enabled = True

                End If
                Return False
            End If
            ' For each row, the target retail price is the new price plus VAT when gravaIVA is 1,
            ' otherwise the new price as is. Example: precioNuevo 100 at a branch rate of 16 gives
            ' countPrecio 16 and SumaPrecio 116. A product already selling at 116 is left out, and
            ' only rows whose price differs to the cent reach the grid.
            For Each row As ModuloCatalogos.ProductosDS.CambioPreciosDTRow In ProductosDS1.CambioPreciosDT
                With row
                    If row.gravaIVA = 1 Then
                        countPrecio = row.precioNuevo * (lClsConfiguracionGeneral.prTasaIVASucursal / 100)
                        SumaPrecio = row.precioNuevo + countPrecio

                        ' Both sides are rounded to two decimals, so a computed 115.999999 still
                        ' matches a stored 116. The branch without VAT compares the raw values.
                        If Round(row.precioPublicoVenta, 2) <> Round(SumaPrecio, 2) Then
                            ' The first argument starts the row unselected. The current public
                            ' price and the computed target price are carried side by side for
                            ' display.
                            ProductosDS1.CambioPreciosGridDT.AddCambioPreciosGridDTRow(False, .departamento, .codigoProducto, .codigoRelacionado, .descripcionProducto, .precioPublicoVenta, SumaPrecio)
                        End If
                    Else
                        If row.precioPublicoVenta <> row.precioNuevo Then
                            ProductosDS1.CambioPreciosGridDT.AddCambioPreciosGridDTRow(False, .departamento, .codigoProducto, .codigoRelacionado, .descripcionProducto, .precioPublicoVenta, .precioNuevo)
                        End If
                    End If
                End With
            Next
            ' AcceptChanges marks the built rows as unchanged, so only the user's later edits in
            ' the grid count as modifications.
            ProductosDS1.CambioPreciosGridDT.AcceptChanges()
            grdCambioPrecios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
            grdCambioPrecios.Update()
            ' UpdateData commits any pending cell edit in the grid to its bound table.
            grdCambioPrecios.UpdateData()
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de cambio de precios", ex)
        End Try

    End Function

    'labs--
    Private Sub configuraGridLabs()
        Try
            With Me.grdLaboratorios
                .Columns(1).Editor = txtLaboratorio

            End With
            LaboratoriosDS1.LaboratoriosGridDT.Clear()
            lclsLaboratorios.fillData(0, LaboratoriosDS1.LaboratoriosGridDT, 2)
            Me.grdLaboratorios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Column names come from the typed table rather than literals, so they follow the dataset
    ''' schema. Only the description is visible. For example, a 200-pixel combo gets a 197-pixel
    ''' description column.
    ''' </summary>
    Private Sub configuraCombo()
        Try
            Dim Colum0, ColumnId, ColumnDias, ColumnModificar As String
            Colum0 = lclsDepartamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
            ColumnId = lclsDepartamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
            ColumnDias = lclsDepartamentos.prDepartamentosDT.diasInventarioColumn.ColumnName
            ColumnModificar = lclsDepartamentos.prDepartamentosDT.ModificarColumn.ColumnName
            With cboDepartamento
                'Detalle del combo al estilo vb6
                .DataSource = lclsDepartamentos.prDepartamentosDT
                .ValueMember = Colum0
                .DisplayMember = ColumnId
                ' The code, inventory-days and Modificar columns are hidden but stay in the bound
                ' table.
                .Splits(0).DisplayColumns(Colum0).Visible = False
                .Splits(0).DisplayColumns(ColumnDias).Visible = False
                .Splits(0).DisplayColumns(ColumnModificar).Visible = False


                .Splits(0).DisplayColumns(ColumnId).Width = .Width - 3
                .Splits(0).DisplayColumns(ColumnId).AllowSizing = False


                .Columns(ColumnId).Caption = "Descripción"
                .AutoCompletion = True
                ' LimitToList accepts only values present in the list, and AutoCompletion
                ' completes typed text from it.
                .LimitToList = True
                .SuperBack = True
            End With
            ' The combo's table is kept in ldtDepartamentos for use outside the combo.
            ldtDepartamentos = lclsDepartamentos.prDepartamentosDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the supplier listing to the combo used as the in-grid editor for supplier codes. It is
    ''' left invisible and blank so it appears only as that column's editor. Unlike the other
    ''' combos, its table is not stored in a field.
    ''' </summary>
    Private Sub configuraComboProv()
        Try
            Dim Colum0, ColumnId, ColumnEstado As String
            Colum0 = lclsProveedores.prListadoDT.codigoProveedorColumn.ColumnName
            ColumnEstado = lclsProveedores.prListadoDT.estatusColumn.ColumnName
            ColumnId = lclsProveedores.prListadoDT.nombreProveedorColumn.ColumnName
            With cboProveedores
                'Detalle del combo al estilo vb6
                .DataSource = lclsProveedores.prListadoDT
                .ValueMember = Colum0
                .DisplayMember = ColumnId
                .Splits(0).DisplayColumns(Colum0).Visible = False
                .Splits(0).DisplayColumns(ColumnEstado).Visible = False
                ' 227 pixels is three less than the 230-pixel supplier column set in
                ' configuraGrid.
                .Splits(0).DisplayColumns(ColumnId).Width = 227
                .Splits(0).DisplayColumns(ColumnId).AllowSizing = False

                .Columns(ColumnId).Caption = "Descripción"
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
                .Visible = False
                .Text = ""
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the message combo in the same way as departments. The text column is three pixels
    ''' narrower than the combo, and the bound table is kept in ldtProductosMensajes.
    ''' </summary>
    Private Sub configuraComboMensajes()
        Try
            Dim Colum0, ColumnId, ColumnModificar As String
            Colum0 = lclsProductos.prProductosMensajesDT.codigoMensajeColumn.ColumnName
            ColumnId = lclsProductos.prProductosMensajesDT.mensajeColumn.ColumnName
            ColumnModificar = lclsProductos.prProductosMensajesDT.ModificarColumn.ColumnName
            With cboMensajes
                'Detalle del combo 
                .DataSource = lclsProductos.prProductosMensajesDT
                .ValueMember = Colum0
                .DisplayMember = ColumnId
                .Splits(0).DisplayColumns(Colum0).Visible = False
                .Splits(0).DisplayColumns(ColumnModificar).Visible = False
                .Splits(0).DisplayColumns(ColumnId).Width = .Width - 3
                .Splits(0).DisplayColumns(ColumnId).AllowSizing = False

                .Columns(ColumnId).Caption = "Mensaje"
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
            End With
            ldtProductosMensajes = lclsProductos.prProductosMensajesDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the laboratory combo. Here the description column takes the full combo width, and the
    ''' bound table is kept in ldtLaboratorios.
    ''' </summary>
    Private Sub configuraComboLaboratorios()
        Try
            Dim Colum0, ColumnId, ColumnModificar As String
            Colum0 = lclsLaboratorios.prLaboratoriosDT.codigoLaboratorioColumn.ColumnName
            ColumnId = lclsLaboratorios.prLaboratoriosDT.descripcionLaboratorioColumn.ColumnName
            ColumnModificar = lclsLaboratorios.prLaboratoriosDT.ModificarColumn.ColumnName
            With cboLaboratorio
                'Detalle del combo
                .DataSource = lclsLaboratorios.prLaboratoriosDT
                .ValueMember = Colum0
                .DisplayMember = ColumnId
                .Splits(0).DisplayColumns(Colum0).Visible = False
                .Splits(0).DisplayColumns(ColumnModificar).Visible = False


                .Splits(0).DisplayColumns(ColumnId).Width = .Width
                .Splits(0).DisplayColumns(ColumnId).AllowSizing = False


                .Columns(ColumnId).Caption = "Descripción"
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
            End With
            ldtLaboratorios = lclsLaboratorios.prLaboratoriosDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebinding happens only when fillData returns True; otherwise the combo keeps its previous
    ''' binding. Clearing DataSource first makes configuraCombo bind again from scratch.
    ''' </summary>
    Public Sub llenaCombo()
        Try
            If lclsDepartamentos.fillData() Then
                Me.cboDepartamento.DataSource = Nothing
                configuraCombo()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the llenaCombo pattern, reloading messages through the product object.
    ''' </summary>
    Public Sub llenaComboMensajes()
        Try
            If lclsProductos.fillDataComboMensaje() Then
                Me.cboMensajes.DataSource = Nothing
                configuraComboMensajes()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike llenaCombo, configuraComboLaboratorios runs whatever fillData returns; only the
    ''' unbinding depends on that result.
    ''' </summary>
    Public Sub llenaComboLabs()
        Try
            If lclsLaboratorios.fillData() Then
                Me.cboLaboratorio.DataSource = Nothing
            End If
            configuraComboLaboratorios()
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub

End Class
