' Drives a medicine lookup window: the user picks one of six query modes in cboTipoConsulta, types
' a term in txtEditor and presses the search button or F3. Each mode has a Load...Query method
' that clears and lays out up to three grids. SearchingInformation asks the shared Vademecum
' object for the main list, binds it to grdMain and fills grdMarcas and grdOtraInformacion from
' the first row. Moving to another grdMain row repeats that secondary lookup, and a double-click
' or Enter on a brand row opens a product window through Instanciador. The mode is read as
' cboTipoConsulta.SelectedIndex + 1 and compared with TipoConsultaVademecum, so the combo items
' must stay in the enum's order.
Imports ModuloCatalogos.ClientesDS
Imports ModuloVentas
Imports ModuloVentas.VentasDS
Imports ModuloVentas.DevolucionesDS
Imports ModuloVentas.Ventas
Imports ModuloCatalogos
Imports ModuloCatalogos.ProductosDS
Imports ModuloInventarios
Imports ModuloInventarios.CorteDS
Imports ModuloVentas.CotizacionesDS
Imports BelvoVio.ReportesAccesoDatos
Imports ModuloVentas.ComprasDS
Imports ModuloVentas.PedidosDS



Public Class catFrmConsultaVademecum

    Private Const FILTER_COLUMN_CBOTIPOCONSULTA As String = "prValueDisplay"

#Region "Atributos del Formulario"

#Region "Generales"
    ''' <summary>
    ''' Single Vademecum instance created in the constructor and shared by every query. After a
    ''' search grdMain is bound to its prInformacionGeneral list, and the brand, contraindication
    ''' and product lookups also go through it.
    ''' </summary>
    Dim clsVademecum As Vademecum
    ''' <summary>
    ''' Set to False at the start of SearchingInformation and set to the query's Boolean result only
    ''' when the search finishes without an exception.
    ''' </summary>
    Dim lBusquedaConResultado As Boolean = False
#Region "Clases"

    Dim lCLProductos As Productos
    Dim lCLClientes As Clientes
    Dim lCLVentas As Ventas
    Dim lCLDevoluciones As Devoluciones
    Dim lCLFolios As Folios
    Dim lCLInventarios As Inventarios
    Dim lCLCotizaciones As Cotizaciones
    '----------------------- Datatables para la captura inicial del forma ---------------------------
    Dim lDTlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable
#End Region

#Region "Datasets para traer la inforamcion del detalle y la cabecera"
    'dataset dedicado para traer laiformacion de los abonos registrados en sistema para 
    'mostrarlos en la ventana de tipo de pago
    Dim lDSVentas As ModuloVentas.VentasDS = New VentasDS

    Dim lDTDevolucionDetAux As DevolucionesDS.DevolucionDTDataTable = New DevolucionesDS.DevolucionDTDataTable
    Dim lDSDevolucionesAux As DevolucionesDS = New DevolucionesDS
    'DATASET
    Dim lDSCotizaciones As CotizacionesDS = New CotizacionesDS
    'VARIABLES
    'Variables: Programador
    Dim bEntro As Boolean = False
    Dim foliador As Integer = 26            '--- Folios de lso Datagridviews, con el fin de crear diferentes repoirtes
    Dim lAutorizo As String             '--- Guarda el nombre de la persona que hizo un descuento


    Dim bCantidadVenta As Double = 0
    Dim bCantidadDevol As Double = 0
    Dim iUnidad As Integer = 0       '------- Identificador de la unidad/gramo disponible del articulo
    Dim iCProd As Integer = 0
    Dim lSuprimeProducto As Boolean = False
    Dim lAbortaChange As Boolean = False
    Dim lCargaDevolucion As Boolean = False
    Dim lTieneContraVales As Boolean = False
    Dim lAfectaVales As Boolean = False
    Dim lEstatusContraVale As String = ""
    Dim lAlturaFormaNormal As Int16
    Dim lAlturaFormaCompleta As Int16
    Dim lTiempoAire As Boolean

    Dim lcodigoCliente As Integer
    Dim lnombreCliente As String

    Dim lCostoPromedio As Double
    Dim Bandera As Boolean = False

    Dim filtrorow As ListadoCotizacionesCabRow
    Dim filtrorowarreglo() As ListadoCotizacionesCabRow

    ' Instanciadores para las ventanas MDI
    Private lCreaInstancia As Instanciador       ' Objeto para crear Instancia de las formas MDI
    Dim lformaGeneral As System.Windows.Forms.Form

#End Region


#End Region

#Region "Clases"

#End Region

#Region "Enumeradores"
    'Columnas de la consulta rápida (código oculto y nombre)
    Private Enum FilaGridConsultaRapida
        ''' <summary>
        ''' Member order fixes the column index: Codigo is 0 and Nombre is 1, matching the two
        ''' columns of the quick-search table.
        ''' </summary>
        Codigo
        Nombre
    End Enum

    ''' <summary>
    ''' Values follow declaration order, from 0 for codigoCliente to 2 for limiteCredito, and stand
    ''' for grid column positions.
    ''' </summary>
    Private Enum ColumnaGridConsultaClientes

        codigoCliente
        nombreCliente
        limiteCredito
    End Enum
    ''' <summary>
    ''' Positions 0 to 7 of grdMain's columns when it shows a quotation list. importe is 3, the same
    ''' index that FormatoGridListadoCotizaciones formats a second time through the literal
    ''' Columns(3).
    ''' </summary>
    Private Enum ColumnaGridListadoCotizacion

        folioCotizacion
        fechaCotizacion
        fechavigencia
        importe
        codigoCliente
        nombreCliente
        estatus
        marcar

    End Enum
    ''' <summary>
    ''' Column positions 0 to 11 of grdMarcas for quotation detail rows.
    ''' FormatoGridDetalleCotizaciones shows only codigoRelacionado, descripcionProducto, cantidad
    ''' and precioConIVA.
    ''' </summary>
    Private Enum ColumnaGridDetalleCotizaciones

        folioCotizacion
        codigoProducto
        codigoRelacionado
        descripcionProducto
        cantidad
        precioUnitario
        porcentajeDescuento
        importeDescuento
        codigoTasaIVA
        porcentajeTasaIVA
        importeTasaIVA
        precioConIVA

    End Enum

    Private Enum ColumnaGridCotzacionSeleccionada

        folioCotizacion

    End Enum

#End Region

#Region "Metodos Generales"

#Region "Form"


#End Region

#End Region


#End Region


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Takes the database connection for the base form and the general configuration. It builds the
    ''' Vademecum object, the MDI form creator and a ProyectoBase.ClaseBase over the same
    ''' connection. InitializeComponent must run before the grid setup calls, because those calls
    ''' touch designer-created grids.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        'CODIGO REQUERIDO POR EL DISEÑADOR DE WINDOWS FORMS
        InitializeComponent()

        'AGREGUE CODIGO DE INICIALIZACION DESPUES DE LLAMAR A INITIALIZECOMPONENT

        Me.CaracteristicasTrueBDGrid(Me.grdMain)
        Me.CaracteristicasTrueBDGrid(Me.grdMarcas)

        clsVademecum = New Vademecum

        Me.lClsConfiguracionGeneral = cnf

        ' LoadingInformationProduct uses this object to open the product window.
        lCreaInstancia = New Instanciador
        Me.lClsBase = New ProyectoBase.ClaseBase(cn)

        Me.lblEncabezadoForma.Text = "Consulta de Medicamentos - Vademecum"



    End Sub

#End Region

#Region ""

    ''' <summary>
    ''' Binds the quick-search table to grdConsultaRapida as a fixed, read-only two-column list. The
    ''' code column is kept at width 10 and hidden, and the name column takes 477 of the grid's 500
    ''' pixels under the caption Cliente. Columns are addressed through FilaGridConsultaRapida, so
    ''' the table must keep code first and name second.
    ''' </summary>
    Private Sub FormatoGridConsultaRapidaClientes()
        Try
            With Me.grdConsultaRapida

                ' GridConsultaRapidaDT must already hold the code and name columns when this runs,
                ' because the display columns are addressed by position right after binding.
                .DataSource = GridConsultaRapidaDT


                .AllowRowSelect = True
                .AllowColSelect = False

                .AllowUpdate = False
                .AllowSort = False
                .Width = 500
                .AllowColMove = False
                .AllowDrag = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
                .AllowVerticalSplit = False


                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Codigo).Visible = False
                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Nombre).Visible = True
                .Columns(FilaGridConsultaRapida.Nombre).Caption = "Cliente"

                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Codigo).Locked = True
                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Nombre).Locked = True

                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Codigo).Width = 10
                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Nombre).Width = 477

                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Codigo).AllowSizing = False
                .Splits(0).DisplayColumns(FilaGridConsultaRapida.Nombre).AllowSizing = False

            End With
        Catch ex As Exception

            ' Rethrows with the whole text of the original exception, stack trace included, as the
            ' new message. The original exception object is not attached as an inner exception.
            ' Most methods below follow the same pattern.
            Throw New Exception(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Lays out grdMain for a quotation list: cells are read-only, sorting is allowed, and captions
    ''' and widths come from ColumnaGridListadoCotizacion. codigoCliente, estatus and marcar are
    ''' hidden. The bound source must have at least eight columns in that enum's order.
    ''' </summary>
    Private Sub FormatoGridListadoCotizaciones()
        Try
            With grdMain
                .AllowDelete = False
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = True

                .Columns(ColumnaGridListadoCotizacion.folioCotizacion).Caption = "Folio"
                .Columns(ColumnaGridListadoCotizacion.fechaCotizacion).Caption = "Fecha"
                .Columns(ColumnaGridListadoCotizacion.fechavigencia).Caption = "Vigencia"
                .Columns(ColumnaGridListadoCotizacion.nombreCliente).Caption = "Cliente"
                .Columns(ColumnaGridListadoCotizacion.importe).Caption = "Importe"

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.codigoCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.codigoCliente).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.estatus).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.marcar).Visible = False

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).Width = 120
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).Width = 120
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).Width = 150
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Width = 120

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center


                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center


                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center


                ' importe gets a number format here through its display column and again through
                ' Columns(3) below, which is the same column because importe is position 3.
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).DataColumn.NumberFormat = "#,###,##0.00"

                .Columns(3).NumberFormat = "#,###,##0.00"
                ' On a date column NumberFormat takes a .NET date pattern: day, abbreviated month,
                ' year and 12-hour time.
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).DataColumn.NumberFormat = "dd/MMM/yyyy hh:mm"
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).DataColumn.NumberFormat = "dd/MMM/yyyy hh:mm"

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
            End With
        Catch ex As Exception

            Throw New Exception(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Lays out grdMarcas for quotation detail lines. Every cell is locked, only code, description,
    ''' quantity and price with tax are visible, and quantity and price are right-aligned with
    ''' thousands separators. The bound source must follow the column order of
    ''' ColumnaGridDetalleCotizaciones.
    ''' </summary>
    Private Sub FormatoGridDetalleCotizaciones()
        Try
            With grdMarcas

                .AllowDelete = False
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioUnitario).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.porcentajeDescuento).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.importeDescuento).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.importeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Visible = True

                .Columns(ColumnaGridDetalleCotizaciones.folioCotizacion).Caption = "Folio"
                .Columns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Caption = "Código"
                .Columns(ColumnaGridDetalleCotizaciones.descripcionProducto).Caption = "Descripción"
                .Columns(ColumnaGridDetalleCotizaciones.cantidad).Caption = "Cantidad"
                .Columns(ColumnaGridDetalleCotizaciones.precioConIVA).Caption = "Precio"

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Width = 10
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Width = 110
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Width = 450
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Width = 100

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).DataColumn.NumberFormat = "###,##0.00"

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
            End With
        Catch ex As Exception

            Throw New Exception(ex.ToString)

        End Try
    End Sub


#End Region

    ''' <summary>
    ''' F3 runs the same search as the search button. The KeyEventArgs is passed on as the EventArgs
    ''' argument, which btnBuscar_Click does not read.
    ''' </summary>
    Private Sub catFrmConsultaVademecum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F3
                    Call btnBuscar_Click(sender, e)
            End Select
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' LoadInitialValues selects brand mode through SelectedValue, then LoadMarkQuery builds the
    ''' empty brand layout. Errors are shown to the user, not rethrown, so a failed load still
    ''' leaves the form open.
    ''' </summary>
    Private Sub catFrmConsultaVademecum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            'Carga parámetros iniciales
            Call LoadInitialValues()
            Call LoadMarkQuery()
            ' If this changes the index, SelectedIndexChanged fires and rebuilds the layout for
            ' whichever mode index 0 maps to.
            Me.cboTipoConsulta.SelectedIndex = 0
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub catFrmConsultaVademecum_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#Region "Botones"

    ''' <summary>
    ''' Clears the error marker left on txtEditor by an earlier empty-field attempt before the new
    ''' search runs.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Me.ErrorProvider1.Clear()

            Call SearchingInformation()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Interaccion con Datos"

    Private Sub InicializaObjetos()
        Try

        Catch ex As Exception
            Throw New Exception("Error al inicializar objetos.", ex)
        End Try
    End Sub

#End Region

#Region "Funciones Txt"

    Private Sub txtFiltro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Call Me.txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call Me.txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Funciones Chk"


    Private Sub chkCobradas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Metodos Generales"


    ''' <summary>
    ''' Resets the form's quotation data and client selection: both quotation datasets are emptied,
    ''' the client code and name go back to 0 and empty, both text boxes are blanked and the mode
    ''' returns to index 0.
    ''' </summary>
    Private Sub Limpiar()
        Try
            'LIMPIA DATASET
            Me.CotizacionesDS.Clear()
            Me.lDSCotizaciones.Clear()

            lcodigoCliente = 0
            lnombreCliente = ""
            Me.txtConsulta.Value = ""

            ' Both Value and Text are cleared on txtEditor, and SearchingInformation tests Text.
            Me.txtEditor.Value = ""
            Me.txtEditor.Text = ""

            ' This assignment can raise SelectedIndexChanged, which then rebuilds the grid layout
            ' for that mode.
            Me.cboTipoConsulta.SelectedIndex = 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar el formulario", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds each of the three grids to a new empty list of ResultadoBusqueda instead of Nothing.
    ''' Each grid is emptied but keeps the columns of the result type, and the Setting*Grid methods
    ''' that follow address columns 0 to 3 by position.
    ''' </summary>
    Private Sub CleanGridsInformation()
        Me.grdMain.DataSource = New System.ComponentModel.BindingList(Of ResultadoBusqueda)
        Me.grdMarcas.DataSource = New System.ComponentModel.BindingList(Of ResultadoBusqueda)
        Me.grdOtraInformacion.DataSource = New System.ComponentModel.BindingList(Of ResultadoBusqueda)
    End Sub

    ''' <summary>
    ''' Runs one search for the current mode in a fixed order: empty-text check, then credential
    ''' check, then the mode's query, then binding and the first secondary lookup. An empty
    ''' txtEditor stops before any call to Vademecum and marks the box with ErrorProvider1. A
    ''' credential result whose Codigo is not 1 shows its message and stops, leaving the grids as
    ''' they were.
    ''' </summary>
    Private Sub SearchingInformation()
        Me.lBusquedaConResultado = False
        ' Only an exactly empty string is rejected. A term made of spaces goes on to the query.
        If Me.txtEditor.Text = String.Empty Then
            Call mostrarMensaje("Proporcione el dato por el cual se desea consultar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Me.ErrorProvider1.SetError(Me.txtEditor, "Campo requerido para la consulta")
            Exit Sub
        End If

        Try
            Dim resultadoCredenciales = Me.clsVademecum.ValidarCredenciales()
            If resultadoCredenciales.Codigo <> 1 Then
                Call mostrarMensaje("Ocurrió la validacion de crendenciales devolvio el siguiente mensaje: " & resultadoCredenciales.Mensaje, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            End If

            Dim resultadoEsperado As Boolean = False
            ' SelectedIndex + 1 is matched with TipoConsultaVademecum, so combo item 0 maps to the
            ' enum member whose value is 1.
            Select Case Me.cboTipoConsulta.SelectedIndex + 1
                ' Brand mode differs from the others. The not-found reset runs before binding,
                ' then any rows are bound and SettingMainGrid sets the 300-high layout with
                ' Presentación and División shown, even after that reset. No secondary grid is
                ' filled.
                Case TipoConsultaVademecum.marca
                    resultadoEsperado = Me.clsVademecum.ObtenerInformacionPorMarca(Me.txtEditor.Text)
                    If Not resultadoEsperado Then Call ShowMessageInformationNotFound()
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    Call SettingMainGrid(300, "Marca", 300, True)
                Case TipoConsultaVademecum.principioActivo
                    resultadoEsperado = Me.clsVademecum.ObtenerInformacionPorPrincipio(Me.txtEditor.Text)
                    ' The other modes bind first. When the query reports nothing, the reset in
                    ' ShowMessageInformationNotFound clears the grid again.
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    If resultadoEsperado Then
                        ' Row 0 of the newly bound grdMain drives the secondary lookup. Later row
                        ' moves are handled by grdMain_RowColChange with the current row.
                        Call LoadAddInformationPrincipioActivo(0)
                    Else
                        Call ShowMessageInformationNotFound()
                    End If
                Case TipoConsultaVademecum.indicaciones
                    resultadoEsperado = Me.clsVademecum.ObtenerInformacionPorIndicaciones(Me.txtEditor.Text)
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    If resultadoEsperado Then
                        Call LoadInformationToIndicationQuery(0)
                    Else
                        Call ShowMessageInformationNotFound()
                    End If
                Case TipoConsultaVademecum.contraindicaciones
                    resultadoEsperado = Me.clsVademecum.ObtenerInforamcionPorContraIndiciones(Me.txtEditor.Text)
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    If resultadoEsperado Then
                        Call LoadInformationToContraindicationQuery(0)
                    Else
                        Call ShowMessageInformationNotFound()
                    End If
                Case TipoConsultaVademecum.contraindicacionesPorMarca
                    ' This mode lists brands with the same query as brand mode, then loads the
                    ' contraindications of the first brand into grdMarcas.
                    resultadoEsperado = Me.clsVademecum.ObtenerInformacionPorMarca(Me.txtEditor.Text)
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    If resultadoEsperado Then
                        Call LoadInformationToContraindicationAndMarkQuery(0)
                    Else
                        Call ShowMessageInformationNotFound()
                    End If
                Case TipoConsultaVademecum.interacciones
                    resultadoEsperado = Me.clsVademecum.ObtenerInformacionPorInteracciones(Me.txtEditor.Text)
                    If Me.clsVademecum.prInformacionGeneral.Count > 0 Then Me.grdMain.DataSource = Me.clsVademecum.prInformacionGeneral
                    If resultadoEsperado Then
                        Call LoadInformationToInteraction(0)
                    Else
                        Call ShowMessageInformationNotFound()
                    End If
            End Select
            Me.lBusquedaConResultado = resultadoEsperado
        Catch ex As Exception
            ' Any exception here, including one from the credential check, is reported as a
            ' connection error. lBusquedaConResultado stays False.
            Call mostrarMensaje("Ocurrió un error de conexión para la consulta, favor de verificar con su proveedor de sistemas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        End Try

    End Sub

    ''' <summary>
    ''' After the message, rebuilds the empty layout of the current mode with the same Load...Query
    ''' method used on a mode change. That clears all three grids and empties txtEditor through
    ''' SettingTextQuery, so focus returns to an empty search box and the user types a new term.
    ''' Errors are shown here, not rethrown.
    ''' </summary>
    Private Sub ShowMessageInformationNotFound()
        Try
            Call mostrarMensaje("No existe información con el dato de consulta proporcionado", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            ' Uses the same SelectedIndex + 1 mapping as the search, so the reset matches the mode
            ' that was searched.
            Select Case Me.cboTipoConsulta.SelectedIndex + 1
                Case TipoConsultaVademecum.marca
                    Call LoadMarkQuery()
                Case TipoConsultaVademecum.principioActivo
                    Call LoadPrincipioActivoQuery()
                Case TipoConsultaVademecum.indicaciones
                    Call LoadIndicationsQuery()
                Case TipoConsultaVademecum.contraindicaciones
                    Call LoadContraIndicationsQuery()
                Case TipoConsultaVademecum.contraindicacionesPorMarca
                    Call LoadContraIndicationAndMarkQuery()
                Case TipoConsultaVademecum.interacciones
                    Call LoadInteractionActivoQuery()
            End Select
            Me.txtEditor.Focus()

            Me.txtEditor.SelectAll()
        Catch ex As Exception
            Call mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both secondary grids for the active ingredient in grdMain row indice.
    ''' MarcasPorPrincipioActivo is called twice with the same name. True fills grdMarcas under the
    ''' "Marcas con solo" label, and False fills grdOtraInformacion under the "Combinado" label. It
    ''' is called with 0 right after a search and with the current row on row changes.
    ''' </summary>
    Private Sub LoadAddInformationPrincipioActivo(ByVal indice As Integer)

        Try
            Dim descripcion As String = Me.grdMain.Item(indice, "prDescripcion").ToString()
            Me.lblMarcas.Text = "Marcas con solo " & descripcion & ": "
            Me.grdMarcas.DataSource = Me.clsVademecum.MarcasPorPrincipioActivo(descripcion, True)
            Me.lblConOtra.Text = "Marcas con " & descripcion & " Combinado (a):"
            Me.grdOtraInformacion.DataSource = Me.clsVademecum.MarcasPorPrincipioActivo(descripcion, False)

            ' The layout is applied after the data. The main grid is 190 high with a 760-wide
            ' description column and no Presentación or División. Each side grid is 400 wide with
            ' visible columns 40 + 130 + 98 + 98 = 366.
            Call SettingMainGrid(190, "Principio Activo", 760, False)
            Call SettingMarksGrid(400, 40, "Marca", 130, 98, 98, True)
            Call SettingOthersGrid(400, 40, "Marca", 130, 98, 98, True)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills grdMarcas with the brands for the indication in grdMain row indice and hides
    ''' grdOtraInformacion. grdMarcas takes grdMain's current width, and its four columns add up to
    ''' 40 + 344 + 229 + 150 = 763.
    ''' </summary>
    Private Sub LoadInformationToIndicationQuery(ByVal indice As Integer)
        Try
            Dim descripcion As String = Me.grdMain.Item(indice, "prDescripcion").ToString()
            Me.grdMarcas.DataSource = Me.clsVademecum.MarscasPorIndicacion(descripcion)
            Call SettingMainGrid(190, "Indicación", 760, False)
            Me.grdOtraInformacion.Visible = False
            Me.grdMarcas.Visible = True
            Call SettingMarksGrid(Me.grdMain.Width, 40, "Marca", 344, 229, 150, True)


        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the indication lookup, but the brands come from MarcasPorContraindicacion and
    ''' the main column is captioned Contraindicación.
    ''' </summary>
    Private Sub LoadInformationToContraindicationQuery(ByVal indice As Integer)
        Try

            Dim descripcion As String = Me.grdMain.Item(indice, "prDescripcion").ToString()

            Me.grdMarcas.DataSource = Me.clsVademecum.MarcasPorContraindicacion(descripcion)
            Call SettingMainGrid(190, "Contraindicación", 760, False)
            Me.grdOtraInformacion.Visible = False
            Me.grdMarcas.Visible = True
            Call SettingMarksGrid(Me.grdMain.Width, 40, "Marca", 344, 229, 150, True)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Here grdMain holds brands and grdMarcas holds the contraindications of the brand in row
    ''' indice. The main grid shows Presentación and División, so its columns total 40 + 400 + 225 +
    ''' 225 = 890. grdMarcas keeps one 760-wide contraindication column next to the 40-wide number
    ''' column; its Presentación and División get width 0 and are hidden by passing False.
    ''' </summary>
    Private Sub LoadInformationToContraindicationAndMarkQuery(ByVal indice As Integer)
        Try
            Dim descripcion As String = Me.grdMain.Item(indice, "prDescripcion").ToString()

            Me.grdMarcas.DataSource = Me.clsVademecum.ContraindicacionesPorMarcas(descripcion)
            Call SettingMainGrid(190, "Marca", 400, True)
            Me.grdMarcas.Visible = True
            Call SettingMarksGrid(Me.grdMain.Width, 40, "Contraindicación", 760, 0, 0, False)
            Me.grdOtraInformacion.Visible = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses only the first ';'-separated entry of prDescripcion. For "A ; B", Split gives "A " and
    ''' " B", and the trimmed "A" is the name sent to the active-ingredient lookups, so both
    ''' secondary grids list brands with A alone or combined. Unlike the other loaders, a failure
    ''' here shows the connection message itself instead of rethrowing.
    ''' </summary>
    Private Sub LoadInformationToInteraction(ByVal indice As Integer)
        Try

            Dim indicaciones() As String = Me.grdMain.Item(indice, "prDescripcion").ToString.Split(";"c)
            If indicaciones.Length > 0 Then
                ' The Boolean result is discarded. The call runs on the same Vademecum object
                ' before the two brand lookups below.
                Me.clsVademecum.ObtenerInformacionPorPrincipio(indicaciones(0).Trim())

                Me.lblMarcas.Text = "Marcas con solo " & indicaciones(0).Trim & " : "
                Me.grdMarcas.DataSource = Me.clsVademecum.MarcasPorPrincipioActivo(indicaciones(0).Trim, True)
                Me.lblConOtra.Text = "Marcas con " & indicaciones(0).Trim & " Combinado(a) :"
                Me.grdOtraInformacion.DataSource = Me.clsVademecum.MarcasPorPrincipioActivo(indicaciones(0).Trim, False)

                Call SettingMainGrid(190, "Interacción", 760, False)
                Call SettingMarksGrid(400, 40, "Marca", 130, 98, 98, True)
                Call SettingOthersGrid(400, 40, "Marca", 130, 98, 98, True)

                Me.grdMarcas.Visible = True
                Me.grdOtraInformacion.Visible = True
            End If
        Catch ex As Exception
            Call mostrarMensaje("Ocurrió un error de conexión para la consulta, favor de verificar con su proveedor de sistemas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        End Try
    End Sub

    ''' <summary>
    ''' Points the combo at brand mode through SelectedValue, which depends on the combo's
    ''' ValueMember, and puts the cursor in txtEditor. Form_Load then also sets SelectedIndex to 0.
    ''' </summary>
    Private Sub LoadInitialValues()
        Try
            Me.cboTipoConsulta.SelectedValue = ModuloCatalogos.TipoConsultaVademecum.marca
            Me.txtEditor.Focus()
            Me.txtEditor.SelectAll()
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

#Region "Load Forma Layuot"

    ''' <summary>
    ''' Empty layout for brand mode: all grids cleared, labels hidden and blanked, grdMain 300 high
    ''' with a 400-wide Marca column and the extra columns hidden, and both secondary grids hidden.
    ''' </summary>
    Private Sub LoadMarkQuery()
        Try
            Call Me.CleanGridsInformation()
            Call Me.ShowFodLabels(False)
            Call Me.SettingMainGrid(300, "Marca", 400, False)
            Me.grdMarcas.Visible = False
            Me.grdOtraInformacion.Visible = False
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the two secondary-grid labels. Their text is always blanked, so the lookup
    ''' methods must set it again after this runs.
    ''' </summary>
    Private Sub ShowFodLabels(ByVal [show] As Boolean)
        Try
            Me.lblConOtra.Visible = [show]
            Me.lblConOtra.Text = String.Empty
            Me.lblMarcas.Visible = [show]
            Me.lblMarcas.Text = String.Empty
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' With showColumns True, Presentación and División are shown; False hides them.
    ''' With both shown, the visible widths are 40 + widthColumn_1 + 225 + 225, for example 40 + 300
    ''' + 450 = 790 for a brand search.
    ''' </summary>
    Private Sub SettingMainGrid(ByVal height As Integer, ByVal headerCaption As String, ByVal widthColumn_1 As Integer, Optional ByVal showColumns As Boolean = True)
        Try
            Me.grdMain.Height = height
            ' Captions are set again on every call because all six modes reuse the same grid. Only
            ' the column 1 caption changes between them.
            Me.grdMain.Columns(0).Caption = "No."
            Me.grdMain.Columns(1).Caption = headerCaption
            Me.grdMain.Columns(2).Caption = "Presentación"
            Me.grdMain.Columns(3).Caption = "División"

            Me.grdMain.Splits(0).DisplayColumns(0).Width = 40
            Me.grdMain.Splits(0).DisplayColumns(1).Width = widthColumn_1
            Me.grdMain.Splits(0).DisplayColumns(2).Width = 225
            Me.grdMain.Splits(0).DisplayColumns(3).Width = 225

            Me.grdMain.Splits(0).DisplayColumns(2).Visible = showColumns
            Me.grdMain.Splits(0).DisplayColumns(3).Visible = showColumns

            Me.grdMain.Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empties txtEditor and puts the cursor there. Every Load...Query ends with this call, so any
    ''' mode change or not-found reset discards the typed search term.
    ''' </summary>
    Private Sub SettingTextQuery()
        Try
            Me.txtEditor.Text = String.Empty
            Me.txtEditor.Focus()
            Me.txtEditor.SelectAll()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empty layout for active-ingredient mode: both labels visible but blank, grids cleared, the
    ''' main grid 190 high with the description column at 760, and both side grids shown at 400
    ''' wide.
    ''' </summary>
    Private Sub LoadPrincipioActivoQuery()
        Try

            Call Me.ShowFodLabels(True)
            Call Me.CleanGridsInformation()
            Call SettingMainGrid(190, "Principio Activo", 760, False)
            Call Me.SettingMarksGrid(400, 40, "Marca", 130, 98, 98, True)
            Call Me.SettingOthersGrid(400, 40, "Marca", 130, 98, 98, True)

            Me.grdMarcas.Visible = True
            Me.grdOtraInformacion.Visible = True
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' showColumns is a String. Boolean arguments become "True" or "False" and convert back to
    ''' Boolean when assigned to Visible. True shows Presentación and División and False hides
    ''' them.
    ''' </summary>
    Private Sub SettingMarksGrid(ByVal grdWidth As Integer, ByVal colWidth_1 As Integer, ByVal colHeader As String, ByVal colWidth_2 As Integer, ByVal colWidth_3 As Integer, ByVal colWidth_4 As Integer, Optional ByVal showColumns As String = "True")
        Try
            ' Only the width, column widths, captions and visibility of grdMarcas are set. Its
            ' height is not changed here.
            Me.grdMarcas.Width = grdWidth
            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(0).Width = colWidth_1

            Me.grdMarcas.Columns(0).Caption = "No."
            Me.grdMarcas.Columns(1).Caption = colHeader
            Me.grdMarcas.Columns(2).Caption = "Presentación"
            Me.grdMarcas.Columns(3).Caption = "División"

            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(1).Width = colWidth_2
            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(2).Width = colWidth_3
            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(3).Width = colWidth_4

            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(2).Visible = showColumns
            Me.grdMarcas.Splits.Item(0).DisplayColumns.Item(3).Visible = showColumns

            Me.grdMain.Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same layout rules as SettingMarksGrid to grdOtraInformacion, including the
    ''' String showColumns parameter that is assigned to Visible. With the values used here (400
    ''' wide, columns 40 + 130 + 98 + 98 = 366), the four columns fit inside the grid.
    ''' </summary>
    Private Sub SettingOthersGrid(ByVal grdWidth As Integer, ByVal colWidth_1 As Integer, ByVal colHeader As String, ByVal colWidth_2 As Integer, ByVal colWidth_3 As Integer, ByVal colWidth_4 As Integer, Optional ByVal showColumns As String = "True")
        Try
            Me.grdOtraInformacion.Width = grdWidth
            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(0).Width = colWidth_1

            Me.grdOtraInformacion.Columns(0).Caption = "No."
            Me.grdOtraInformacion.Columns(1).Caption = colHeader
            Me.grdOtraInformacion.Columns(2).Caption = "Presentación"
            Me.grdOtraInformacion.Columns(3).Caption = "División"

            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(1).Width = colWidth_2
            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(2).Width = colWidth_3
            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(3).Width = colWidth_4

            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(2).Visible = showColumns
            Me.grdOtraInformacion.Splits.Item(0).DisplayColumns.Item(3).Visible = showColumns

            Me.grdMain.Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empty layout for indication mode. Only grdMarcas is shown, sized to grdMain's current width.
    ''' </summary>
    Private Sub LoadIndicationsQuery()
        Try

            Call Me.ShowFodLabels(False)
            Call Me.CleanGridsInformation()
            Call SettingMainGrid(190, "Indicación", 760, False)
            Me.grdOtraInformacion.Visible = False
            Me.grdMarcas.Visible = True
            Call Me.SettingMarksGrid(Me.grdMain.Width, 40, "Marca", 344, 229, 150, True)
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the indication layout, with the main column captioned Contraindicación.
    ''' </summary>
    Private Sub LoadContraIndicationsQuery()
        Try

            Call Me.ShowFodLabels(False)
            Call Me.CleanGridsInformation()
            Call SettingMainGrid(190, "Contraindicación", 760, False)
            Me.grdOtraInformacion.Visible = False
            Me.grdMarcas.Visible = True
            Call Me.SettingMarksGrid(Me.grdMain.Width, 40, "Marca", 344, 229, 150, True)
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empty layout for contraindication-by-brand mode: brands in grdMain with Presentación and
    ''' División shown, contraindications in grdMarcas, and grdOtraInformacion hidden. It matches
    ''' the layout that LoadInformationToContraindicationAndMarkQuery applies after a search.
    ''' </summary>
    Private Sub LoadContraIndicationAndMarkQuery()
        Try

            Call Me.ShowFodLabels(False)
            Call Me.CleanGridsInformation()
            Call Me.SettingMainGrid(190, "Marca", 400, True)
            Me.grdMarcas.Visible = True
            Call Me.SettingMarksGrid(Me.grdMain.Width, 40, "Contraindicación", 760, 0, 0, False)
            Me.grdOtraInformacion.Visible = False
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Empty layout for interaction mode. It is the same as the active-ingredient layout except for
    ''' the main caption, because interaction results are shown as brands of the first listed
    ''' ingredient.
    ''' </summary>
    Private Sub LoadInteractionActivoQuery()
        Try

            Call Me.ShowFodLabels(True)
            Call Me.CleanGridsInformation()
            Call SettingMainGrid(190, "Interacción", 760, False)
            Call Me.SettingMarksGrid(400, 40, "Marca", 130, 98, 98, True)
            Call Me.SettingOthersGrid(400, 40, "Marca", 130, 98, 98, True)
            Me.grdMarcas.Visible = True
            Me.grdOtraInformacion.Visible = True
            Call Me.SettingTextQuery()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the product detail window through Instanciador, passing this form's MdiParent. The
    ''' product comes from ObtenerProducto with the brand, the presentation and the current mode
    ''' (SelectedIndex + 1 cast to TipoConsultaVademecum), and it is passed as the single
    ''' constructor argument. resultadoEsperado starts as Nothing and is not read after the call.
    ''' </summary>
    Private Sub LoadingInformationProduct(ByVal marca As String, ByVal presentacion As String)
        Try
            Dim resultadoEsperado As catFrmConsultaVademecumProducto = Nothing
            lCreaInstancia.Instanciar(resultadoEsperado, "catFrmConsultaVademecumProducto", New Object() {Me.clsVademecum.ObtenerProducto(marca, presentacion, CType(Me.cboTipoConsulta.SelectedIndex + 1, TipoConsultaVademecum))}, MdiParent)
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario", ex)
        End Try
    End Sub
#End Region

#Region "Eventos de los controles"

#Region "ComboBox"

    ''' <summary>
    ''' Lets only Up and Down reach the combo. Every other key is suppressed, so the mode cannot be
    ''' changed by typing into the combo. Errors here are rethrown, not shown.
    ''' </summary>
    Private Sub cboTipoConsulta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboTipoConsulta.KeyDown
        Try
            If e.KeyCode = Keys.Up Then Exit Sub
            If e.KeyCode = Keys.Down Then Exit Sub
            e.SuppressKeyPress = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each mode change clears the grids and builds that mode's empty layout. The chosen
    ''' Load...Query also clears the grids and empties txtEditor, so switching modes drops the
    ''' current search.
    ''' </summary>
    Private Sub cboTipoConsulta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTipoConsulta.SelectedIndexChanged
        Try
            Call CleanGridsInformation()
            ' Same mapping as SearchingInformation. An index that matches none of the six modes
            ' leaves only the grid clearing done above.
            Select Case Me.cboTipoConsulta.SelectedIndex + 1
                Case TipoConsultaVademecum.marca
                    LoadMarkQuery()
                Case TipoConsultaVademecum.principioActivo
                    LoadPrincipioActivoQuery()
                Case TipoConsultaVademecum.indicaciones
                    LoadIndicationsQuery()
                Case ModuloCatalogos.TipoConsultaVademecum.contraindicaciones
                    LoadContraIndicationsQuery()
                Case TipoConsultaVademecum.contraindicacionesPorMarca
                    LoadContraIndicationAndMarkQuery()
                Case TipoConsultaVademecum.interacciones
                    LoadInteractionActivoQuery()
            End Select
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboTipoConsulta_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles cboTipoConsulta.SelectedValueChanged
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid Marcas"

    ''' <summary>
    ''' Opens the product window only in the two modes where grdMain lists brands: brand and
    ''' contraindication by brand. The current row's prDescripcion is passed as the brand and
    ''' prPresentacion as the presentation. And and Or here evaluate both operands.
    ''' </summary>
    Private Sub grdMain_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdMain.DoubleClick

        Try
            If Me.grdMain.Splits(0).Rows.Count > 0 _
            And (Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.marca Or Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.contraindicacionesPorMarca) Then
                Call LoadingInformationProduct(Me.grdMain.Item(Me.grdMain.Row, "prDescripcion").ToString.Trim, Me.grdMain.Item(Me.grdMain.Row, "prPresentacion").ToString.Trim)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Enter does the same as a double-click on grdMain.
    ''' </summary>
    Private Sub grdMain_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMain.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                If Me.grdMain.Splits(0).Rows.Count > 0 _
            And (Me.cboTipoConsulta.SelectedIndex + 1 = TipoConsultaVademecum.marca Or Me.cboTipoConsulta.SelectedIndex + 1 = TipoConsultaVademecum.contraindicacionesPorMarca) Then
                    Call LoadingInformationProduct(Me.grdMain.Item(Me.grdMain.Row, "prDescripcion").ToString.Trim, Me.grdMain.Item(Me.grdMain.Row, "prPresentacion").ToString.Trim)
                End If

            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the secondary grids in step with the current grdMain row: every mode except brand
    ''' reloads its detail for grdMain.Row. RowColChange also fires on column moves, so moving
    ''' across cells in one row repeats the lookup.
    ''' </summary>
    Private Sub grdMain_RowColChange(sender As Object, e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdMain.RowColChange
        Try

            ' With no rows nothing is loaded, and the secondary grids keep what they had.
            If Me.grdMain.Splits(0).Rows.Count > 0 Then
                If Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.principioActivo Then
                    Call Me.LoadAddInformationPrincipioActivo(Me.grdMain.Row)

                ElseIf Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.indicaciones Then
                    Call Me.LoadInformationToIndicationQuery(Me.grdMain.Row)

                ElseIf Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.contraindicaciones Then
                    Call Me.LoadInformationToContraindicationQuery(Me.grdMain.Row)

                ElseIf Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.contraindicacionesPorMarca Then
                    Call Me.LoadInformationToContraindicationAndMarkQuery(Me.grdMain.Row)

                ElseIf Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.interacciones Then
                    Call Me.LoadInformationToInteraction(Me.grdMain.Row)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid Marcas"

    ''' <summary>
    ''' In the modes where grdMarcas lists brands (every mode except brand and contraindication by
    ''' brand), opens the product window for the selected brand and presentation. grdMain must have
    ''' rows and the brand cell must not be empty.
    ''' </summary>
    Private Sub grdMarcas_DoubleClick(sender As System.Object, e As System.EventArgs) Handles grdMarcas.DoubleClick
        Try
            If Me.grdMarcas.Splits(0).Rows.Count > 0 _
                And (Me.cboTipoConsulta.SelectedIndex + 1 <> ModuloCatalogos.TipoConsultaVademecum.marca _
                     And Me.cboTipoConsulta.SelectedIndex + 1 <> ModuloCatalogos.TipoConsultaVademecum.contraindicacionesPorMarca) Then

                If Me.grdMain.Splits(0).Rows.Count > 0 Then
                    If Me.grdMarcas.Item(Me.grdMarcas.Row, "prDescripcion").ToString() <> "" Then
                        Call LoadingInformationProduct(Me.grdMarcas.Item(Me.grdMarcas.Row, "prDescripcion").ToString().Trim, Me.grdMarcas.Item(Me.grdMarcas.Row, "prPresentacion").ToString().Trim)
                    End If

                End If

            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter version of the double-click above. It has the same mode and empty-description checks,
    ''' but not the grdMain row-count check.
    ''' </summary>
    Private Sub grdMarcas_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMarcas.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.grdMarcas.Splits(0).Rows.Count > 0 _
                    And (Me.cboTipoConsulta.SelectedIndex + 1 <> ModuloCatalogos.TipoConsultaVademecum.marca _
                         And Me.cboTipoConsulta.SelectedIndex + 1 <> ModuloCatalogos.TipoConsultaVademecum.contraindicacionesPorMarca) Then
                    If Me.grdMarcas.Item(Me.grdMarcas.Row, "prDescripcion").ToString() <> "" Then
                        Call LoadingInformationProduct(Me.grdMarcas.Item(Me.grdMarcas.Row, "prDescripcion").ToString().Trim, Me.grdMarcas.Item(Me.grdMarcas.Row, "prPresentacion").ToString().Trim)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid Criterio Secundario"

    ''' <summary>
    ''' grdOtraInformacion is filled only in active-ingredient and interaction modes, so only those
    ''' two modes open the product window from it. A row with an empty description is skipped.
    ''' </summary>
    Private Sub grdOtraInformacion_DoubleClick(sender As Object, e As System.EventArgs) Handles grdOtraInformacion.DoubleClick
        Try
            If Me.grdOtraInformacion.Splits(0).Rows.Count > 0 _
                And (Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.interacciones Or Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.principioActivo) Then
                If Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prDescripcion").ToString() <> "" Then
                    Call LoadingInformationProduct(Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prDescripcion").ToString().Trim, Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prPresentacion").ToString().Trim)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter does the same as a double-click on this grid.
    ''' </summary>
    Private Sub grdOtraInformacion_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdOtraInformacion.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.grdOtraInformacion.Splits(0).Rows.Count > 0 _
                    And (Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.interacciones Or Me.cboTipoConsulta.SelectedIndex + 1 = ModuloCatalogos.TipoConsultaVademecum.principioActivo) Then
                    If Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prDescripcion").ToString() <> "" Then
                        Call LoadingInformationProduct(Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prDescripcion").ToString().Trim, Me.grdOtraInformacion.Item(Me.grdOtraInformacion.Row, "prPresentacion").ToString().Trim)
                    End If
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#End Region

End Class
