' Partial form class that sets up a configuration screen: the constructor takes a connection and a
' configuration object, creates the catalog helpers and typed data tables, and fills the country
' lists. If the configuration object holds data, it loads it and its branch. It then records the
' database and server of the open connection, selects the company section and sets up the grids,
' the button bar and the tab control. MuestraBotonSeleccionado maps each section to its panel,
' header text, indicator image and indicator height. The constructor and other code both use it to
' switch sections.
Imports Torvavan.ConexionSQL
Imports ModuloCatalogos
Imports BelvoVio.ModuloCatalogos.General
Imports ProyectoBase.Clases.Utilidades
Imports ProyectoBase.Forms.Formularios
Imports Torvavan.TI.CalleRo
Imports System.Net.Mail
Imports Torvavan.FacturacionElectronica
Imports blDataBajas.blDataBajas
Imports System.ServiceProcess
Imports Ionic.Zip
Imports System.Management
Imports BelvoVio.clsUtilidades

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Panel placement values kept as Short, set at declaration and not changed in this part of the
    ''' class.
    ''' </summary>
    Private lPanelTop As Short = 56
    Private lPanelLeft As Short = 150
    Private lPanelWidth As Short = 720
    Private lPanelHeight As Short = 519

    Private sIDUsuario As String = ""
    Private lRutaArchivo As String = ""
    ''' <summary>
    ''' Default name only; the constructor always replaces it with the database of the open
    ''' connection.
    ''' </summary>
    Private lCNombreBaseDeDatos As String = "BDBelvoVio"
    ''' <summary>
    ''' Filled in the constructor from the connection's DataSource.
    ''' </summary>
    Private lCServidor As String = ""
    ''' <summary>
    ''' True only when the configuration object passed to the constructor reported data.
    ''' </summary>
    Private lExisteConfiguracion As Boolean = False
    Private lHayRitmo As Boolean = False

    Private Proveedor As Integer = 0

    ''' <summary>
    ''' VB runs field initializers after the base constructor and before the rest of New. So this
    ''' form exists before InitializeComponent, and its events can be handled through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents lFormaRevocacion As New cnfFrmRevocarLicencia(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1)
    Private lFormaActivada As Boolean = False

    Private lbandera As Short = 0 'Esta variable la utilizo para el datagrid de Impresoras
    Private lbandera2 As Short = 0
    Private lbandera3 As Short = 0
    Private lbandera4 As Short = 0
    Private lbandera5 As Short = 0

    Private lbanderas As Short = 0
    Private lbanderas2 As Short = 0
    Private lbanderas3 As Short = 0
    Private lbanderas4 As Short = 0
    Private lbanderas5 As Short = 0
    Private lbanderas6 As Short = 0

    Private lResultadoCadena1 As String = String.Empty
    Private lResultadoCadena2 As String = String.Empty
    Private lResultado5 As Boolean = False

    Private lValida1 As String = String.Empty
    Private lValida2 As String = String.Empty
    Private lValida3 As String = String.Empty
    Private lValida4 As String = String.Empty
    Private lValida5 As String = String.Empty
    Private lValida6 As String = String.Empty
    Private lValida7 As String = String.Empty
    Private lValida8 As String = String.Empty
    Private lValida9 As String = String.Empty
    Private lValida10 As String = String.Empty
    Private lValida11 As String = String.Empty
    Private lValida12 As String = String.Empty
    Private lValida13 As String = String.Empty
    Private lValida14 As String = String.Empty
    Private lValida15 As String = String.Empty
    Private lValida16 As String = String.Empty
    Private lValida17 As String = String.Empty
    Private lValida18 As String = String.Empty
    Private lValida19 As String = String.Empty
    Private lValida20 As String = String.Empty
    Private lValida21 As String = String.Empty
    Private lValida22 As String = String.Empty

    Private lCatalagoGastoAnterior As String = ""
    Private lConfiguraciosGastoAnterior As String = ""

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Order matters: the base form receives the connection first, and InitializeComponent must run
    ''' before any control is touched.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Inserta en todas las formas esta condición
        Me.CerrarPantallaEsc = True
        ' Stored before the Try block because the HayDatos check and CargaConfiguracion below
        ' depend on it.
        lClsConfiguracionGeneral = cnf
        ConfiguraPanels()
        MuestraPanelCorrespondiente(pnlInformacionEmpresa)
        lblEncabezadoConfiguracion.Text = "Información Empresa"
        ' Any failure while loading data or setting up controls is rethrown with a generic
        ' message, with the original as the inner exception.
        Try
            lSucursales = New Sucursales(cn)
            lclsProveedores = New Proveedores(cn)
            lclsClientes = New Clientes(cn)
            ldtImpresoras = New ConfiguracionGeneralDS.impresorasDTDataTable
            ldtServicios = New ConfiguracionGeneralDS.serviciosDTDataTable
            ldtTelefonicasLDI = New ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
            ldtProveedoresListado = New ProveedoresDS.ProveedoresListadoDTDataTable
            lDSConfiguracion = New ConfiguracionGeneralDS
            ldsConfigCopia = New ConfiguracionGeneralDS
            ldtComboProgramas = New ProgramasBeneficiosDS.comboProgramasDTDataTable
            ldtProgramasBeneficios = New ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            ldtRitmoDeVentas = New ConfiguracionGeneralDS.RitmoDeVentasDTDataTable
            ldtCatalagoGastos = New ConfiguracionGeneralDS.catalagoGastosDTDataTable
            ldtConfiguracionGastos = New ConfiguracionGeneralDS.configuracionGastosDTDataTable

            PaisesDS = New PaisesDS
            ldtPaises = New PaisesDS.PaisesDTDataTable
            ldtEstados = New PaisesDS.EstadosDTDataTable
            ldtMunicipios = New PaisesDS.MunicipiosDTDataTable
            ldtColonias = New PaisesDS.ColoniasCPDTDataTable


            ' A second, separate set of location tables, so its cascade of country, state,
            ' municipality and colony lists does not change the first set.
            ldtExpedidoPaises = New PaisesDS.PaisesDTDataTable
            ldtExpedidoEstados = New PaisesDS.EstadosDTDataTable
            ldtExpedidoMunicipios = New PaisesDS.MunicipiosDTDataTable
            ldtExpedidoColonias = New PaisesDS.ColoniasCPDTDataTable

            ' Both country tables are filled from the same source; only the country level is
            ' loaded here.
            lSucursales.FillDataPais(ldtPaises)

            lSucursales.FillDataPais(ldtExpedidoPaises)

            llenaCombo()

            ' When configuration exists, its branch code is used to load the branch. If that
            ' lookup finds nothing, CargaSucursal is skipped and the branch fields stay empty.
            If lClsConfiguracionGeneral.HayDatos Then
                CargaConfiguracion()
                lExisteConfiguracion = True

                lSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)
                If lSucursales.HayDatos Then
                    CargaSucursal()
                End If
            Else
                lExisteConfiguracion = False
            End If

            ' Runs whether or not configuration exists. For example, a connection to database X on
            ' server Y leaves lCNombreBaseDeDatos = X and lCServidor = Y.
            lCNombreBaseDeDatos = lcnConexion.Conection.Database
            lCServidor = lcnConexion.Conection.DataSource

            ' Starts on the company section, the same panel already shown before the Try block, so
            ' the indicator and header match it.
            lSeccionSeleccionada = SeccionConfig.ConfigEmpresa
            MuestraBotonSeleccionado(lSeccionSeleccionada)

            configuraGridTelefonicasLDI()

            CaracteristicasTrueBDGrid(grdCambioPrecios)
            CaracteristicasTrueBDGrid(grdPreciosPedido)
            CaracteristicasTrueBDGrid(grdOfertasPedido)
            CaracteristicasTrueBDGrid(grdFacturas)

            CaracteristicasTrueBDGrid(grdCatalogo)
            CaracteristicasTrueBDGrid(grdNotasCreditoRecip)

            ConfiguraGridsLayOuts()


            ' Locks the button bar so the user cannot drag groups. Drag mode CustomOnly leaves
            ' dragging to code.
            barraBotones.AllowDragGroups = False
            barraBotones.DragMode = Janus.Windows.ButtonBar.DragMode.CustomOnly
            barraBotones.AllowDragGroups = False
            barraBotones.Groups(0).ButtonBar.AllowDragGroups = False

            ' Removes the tenth tab page by index. With fewer than ten pages this throws, and the
            ' Catch wraps the error. Later pages shift down one index.
            TabControl1.TabPages.RemoveAt(9)
            TabControl1.Update()
            TabControl1.Refresh()


        Catch ex As Exception
            Throw New Exception("Error al tratar de acceder a este formulario", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each section sets four things: the panel to show, the header text, the indicator image and
    ''' its Top. Top rises by 48 per section from 60, so ConfigCompras, the fifth, gets 60 + 4 × 48
    ''' = 252.
    ''' </summary>
    Private Sub MuestraBotonSeleccionado(ByVal Seccion As SeccionConfig)
        Try
            ' If Seccion matches no case, this new empty panel and an empty header text are what
            ' get shown.
            Dim lpnlAsignado As New Panel
            Dim lTextoAsignado As String = ""

            ' Left is fixed; only Top changes with the section.
            picBotonSeleccionado.Left = 60

            Select Case Seccion
                Case SeccionConfig.ConfigEmpresa
                    lpnlAsignado = pnlInformacionEmpresa
                    lTextoAsignado = "Información Empresa"
                    picBotonSeleccionado.Top = 60
                    picBotonSeleccionado.Image = My.Resources.Pharmacy1
                Case SeccionConfig.ConfigGeneral
                    lpnlAsignado = pnlOpcionesGenerales
                    ' The header for this section comes from ModOpcionesGenerales rather than a
                    ' literal.
                    lTextoAsignado = ModOpcionesGenerales
                    picBotonSeleccionado.Top = 108
                    picBotonSeleccionado.Image = My.Resources.Run_64
                Case SeccionConfig.ConfigVentas
                    lpnlAsignado = pnlVentas
                    lTextoAsignado = "Personalizar Ventas"
                    picBotonSeleccionado.Top = 156
                    picBotonSeleccionado.Image = My.Resources.cash_register
                Case SeccionConfig.ConfigInventarios
                    lpnlAsignado = pnlInventarios
                    lTextoAsignado = "Personalizar Inventarios"
                    picBotonSeleccionado.Top = 204
                    picBotonSeleccionado.Image = My.Resources.barcode
                Case SeccionConfig.ConfigCompras
                    lpnlAsignado = pnlCompras
                    lTextoAsignado = "Personalizar Compras"
                    picBotonSeleccionado.Top = 252
                    picBotonSeleccionado.Image = My.Resources.balanceca6
                Case SeccionConfig.ConfigDispositivos
                    lpnlAsignado = pnlDispositivos
                    lTextoAsignado = "Dispositivos"
                    picBotonSeleccionado.Top = 300
                    picBotonSeleccionado.Image = My.Resources.impresora11

                Case SeccionConfig.ConfigRespaldos
                    lpnlAsignado = pnlRespaldos
                    lTextoAsignado = "Respaldos"
                    picBotonSeleccionado.Top = 348
                    picBotonSeleccionado.Image = My.Resources.Download

                Case SeccionConfig.ConfigTickets
                    lpnlAsignado = pnlTickets
                    lTextoAsignado = "Tickets"
                    picBotonSeleccionado.Top = 396
                    picBotonSeleccionado.Image = My.Resources.Txt1

                Case SeccionConfig.ConfigInterfacesMay
                    lpnlAsignado = pnlInterfacesMayoristas
                    lTextoAsignado = "Interfaces con Mayoristas"
                    picBotonSeleccionado.Top = 444
                    picBotonSeleccionado.Image = My.Resources.packagesettings

                Case SeccionConfig.ConfigFacturaElectronica
                    lpnlAsignado = pnlFacturaElectronica
                    lTextoAsignado = "Factura Electrónica"
                    picBotonSeleccionado.Top = 492
                    picBotonSeleccionado.Image = My.Resources.Documentoxml1
            End Select

            ' Header and panel are updated after the Select, so both always reflect the same
            ' section.
            lblEncabezadoConfiguracion.Text = lTextoAsignado
            MuestraPanelCorrespondiente(lpnlAsignado)
            ' Keeps the indicator image drawn above any overlapping controls after the panel
            ' switch.
            picBotonSeleccionado.BringToFront()

        Catch ex As Exception
            ' Rethrows with an empty message; the real cause is only in the inner exception.
            Throw New Exception("", ex)
        End Try
    End Sub

#End Region

End Class
