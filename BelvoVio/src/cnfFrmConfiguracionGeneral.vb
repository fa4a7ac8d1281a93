' Declares, as one part of the partial configuration form that inherits cnfFrmBase, the controls
' of an expense-configuration section and the form-wide state that other parts of the class work
' on. The fields hold typed data tables for printers, services, long-distance carriers, benefit
' programs, sales rhythm, expenses and suppliers. They also hold FTP path and credential strings,
' validation result flags, and two parallel address chains of country, state, municipality and
' postal-code tables with their selected codes. As ordinary instance fields, they are shared by
' every part of the partial class for the life of one form instance.
Imports System.Windows.Forms
Imports System.ServiceProcess
Imports ModuloCatalogos
Imports ModuloCatalogos.RutinasTextBox
Imports ModuloCatalogos.ValidacionCampos
Imports ModuloVentas.VentasPagosProveedorDS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'Requerido por el Diseñador de Windows Forms

    Friend WithEvents Label286 As System.Windows.Forms.Label
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents cboConfiguracionGastos As System.Windows.Forms.ComboBox
    Friend WithEvents btnConfiguracionGastosBuscar As System.Windows.Forms.Button
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents grdConfiguracionGastos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    ''' <summary>
    ''' A ComponentOne input box rather than a standard TextBox, so its value and events follow that
    ''' library's API.
    ''' </summary>
    Friend WithEvents txtGasto As C1.Win.C1Input.C1TextBox

#Region " Variables Generales "

    Dim lSucursales As Sucursales
    ''' <summary>
    ''' Like every Boolean field here, it starts as False when the form is constructed and stays so
    ''' until some code sets it.
    ''' </summary>
    Dim lComponentesInicializados As Boolean
    Dim lAbortaChange As Boolean
    Dim lFTPCambiosPrecio As String
    Dim lFTPPreciosPedido As String
    Dim lFTPPreciosOferta As String
    Dim lFTPFacturasElectronicas As String
    Dim lFTPTransmisionDatos As String
    Dim lFTPUsuario As String
    Dim lFTPContrasena As String
    ''' <summary>
    ''' Integer fields start at 0, so code reading them before assignment sees 0 rather than an
    ''' empty value.
    ''' </summary>
    Dim lcodigoSucursal As Integer
    Dim ldtImpresoras As ConfiguracionGeneralDS.impresorasDTDataTable
    Dim lSeccionSeleccionada As SeccionConfig

    Dim ldtServicios As ConfiguracionGeneralDS.serviciosDTDataTable
    Dim ldtTelefonicasLDI As ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
    Dim ldtComboProgramas As ProgramasBeneficiosDS.comboProgramasDTDataTable
    Dim ldtProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTDataTable
    Dim ldtRitmoDeVentas As ConfiguracionGeneralDS.RitmoDeVentasDTDataTable
    Dim ldtCatalagoGastos As ConfiguracionGeneralDS.catalagoGastosDTDataTable
    Dim ldtConfiguracionGastos As ConfiguracionGeneralDS.configuracionGastosDTDataTable
    Dim codigoProveedorServicio As Integer
    Dim lclsProveedores As Proveedores
    Dim ldtProveedoresListado As ProveedoresDS.ProveedoresListadoDTDataTable
    Dim lCodigoProveedor As Integer
    Dim lNombreProveedor As String
    Dim lDSConfiguracion As ConfiguracionGeneralDS   'Dataset que contendra la informacion de la configuracion general
    Dim ldsConfigCopia As ConfiguracionGeneralDS     'Dataset que contendra la copia de la informacion para limpiar los cambios
    Dim lclsClientes As Clientes
    Dim lCodigoProveedorPedidos As Integer
    Dim lNombreProveedorPedidos As String

    'Constantes
    Const lcRenglon As Byte = 1
    Const lcColumna As Byte = 2
    Const lcLongitud As Byte = 3
    'Aviso de las pestañas de layout cuando los rangos de dos renglones se enciman
    Const lcMensajeRangosEncimados As String = "Los rangos de posiciones de los renglones no deben encimarse"

    'Variables para validacion de coordenadas
    Dim lResultadoLayout As Integer
    ''' <summary>
    ''' Each result flag and coordinate field is an instance field, so a value left by one check is
    ''' still present when the next check reads it.
    ''' </summary>
    Dim lResultadoLayoutboleano As Boolean
    Dim lValorCoordenada1 As Integer
    Dim lValorcoordenada2 As Integer

    Dim resultadoBoleano1 As Boolean
    Dim resultadoBoleano2 As Boolean

    Dim lResultado1 As Boolean
    Dim lResultado2 As Boolean
    Dim lResultado3 As Boolean
    Dim lResultado4 As Boolean

    Dim lResultado6 As Boolean
    Dim lResultado7 As Boolean

    'Variables para control de excepciones
    Dim lBoleanoCambiosPrecio As Boolean
    ''' <summary>
    ''' These flags start as False and keep whatever value was last assigned until the form is
    ''' disposed.
    ''' </summary>
    Dim lBoleanoPreciosPedido As Boolean
    Dim lBoleanoOfertasPedido As Boolean
    Dim lBoleanoFacturasElectronicas As Boolean
    Dim lBoleanoCatalogo As Boolean
    Dim lBoleanoBonificacionNC As Boolean
    Dim lBoleanoPedidoElectronico As Boolean


    'Variables para direccion
    Dim PaisesDS As PaisesDS
    Dim ldtPaises As PaisesDS.PaisesDTDataTable
    Dim ldtEstados As PaisesDS.EstadosDTDataTable
    Dim ldtMunicipios As PaisesDS.MunicipiosDTDataTable
    Dim ldtColonias As PaisesDS.ColoniasCPDTDataTable

    Dim ldtExpedidoPaises As PaisesDS.PaisesDTDataTable
    Dim ldtExpedidoEstados As PaisesDS.EstadosDTDataTable
    Dim ldtExpedidoMunicipios As PaisesDS.MunicipiosDTDataTable
    Dim ldtExpedidoColonias As PaisesDS.ColoniasCPDTDataTable

    Dim codigoPais As Integer
    Dim codigoEstado As Integer
    ''' <summary>
    ''' Municipality and postal code are kept as strings, unlike the integer country and state
    ''' codes, so their text is stored exactly as given.
    ''' </summary>
    Dim codigoMunicipio As String
    Dim codigoPostal As String

    ''' <summary>
    ''' These fields mirror the main address codes but are separate, so selecting values in one
    ''' chain leaves the other untouched.
    ''' </summary>
    Dim codigoExpedidoPais As Integer
    Dim codigoExpedidoEstado As Integer
    Dim codigoExpedidoMunicipio As String
    Dim codigoExpedidoPostal As String

#End Region

End Class
