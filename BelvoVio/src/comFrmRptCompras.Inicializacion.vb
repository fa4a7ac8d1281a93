' Builds the purchases report form. The constructor sets up the panels, shows the purchases
' listing panel with its header, and keeps the given configuration. It then creates the purchasing
' and catalog data objects on the same connection, calls Nuevo to reset the screen, and marks the
' purchases report section as selected. Nuevo can also be called later to reset the form.
Imports Torvavan.ConexionSQL
Imports ProyectoBase.clsValidaciones.Valida
Imports ProyectoBase.ClaseBase
Imports ModuloCatalogos
Imports ModuloCompras
Imports ModuloInventarios
Imports Janus.Windows.UI.Dock
Imports C1.Win.C1TrueDBGrid.JanusConversion
Imports Torvavan.ModuloNegocio
Imports C1.Win.C1Input
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Printing
Imports C1.Win.C1TrueDBGrid

Partial Public Class comFrmRptCompras
    Inherits cnfFrmBase

#Region "Variables"
    Private lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral

    Private lPanelHeight As Integer = 519
    Private lPanelLeft As Integer = 131
    Private lPanelTop As Integer = 58
    Private lPanelWidth As Integer = 750

#End Region

    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)

        Try
            InitializeComponent()
            ConfiguraPanels()
            Me.MuestraPanelCorrespondiente(Me.pnlListadoCompras)
            Me.lblEncabezadoConfiguracion.Text = "Listado de Compras"

            ' Stored without a null check, so a null configuration is only noticed where it is
            ' later used.
            lClsConfiguracionGeneral = cnf
            Me.lProveedores = New ModuloCatalogos.Proveedores(cn, ProyectoBase.ClaseBase.uTipoConsulta.Catalogo)
            Me.lDevoluciones = New ModuloCompras.Devoluciones(cn)
            Me.lCompras = New ModuloCompras.Compras(cn)
            Me.lDepartamentos = New ModuloCatalogos.Departamentos(cn)
            Me.lProductos = New ModuloCatalogos.Productos(cn)
            Me.lUsuarios = New ModuloCatalogos.UsuariosRoles(cn)
            Me.lBonificaciones = New ModuloCompras.BonificacionesNC(cn)
            Me.lPedidos = New ModuloCompras.Pedidos(cn)
            Me.lUsuarioTemporal = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, LLAVECifrar)

            ' Runs after every data object above is assigned, so the reset never finds them unset.
            Me.Nuevo()

            lSeccionSeleccionada = SeccionReporte.ReporteCompras
            Me.MuestraBotonSeleccionado(lSeccionSeleccionada)

        Catch ex As Exception
            ' Keeps the original exception as the inner exception, so callers still see the real
            ' cause.
            Throw New Exception("Error en el constructor", ex)
        End Try

    End Sub

#Region "Funciones y procedimientos publicos"

    Public Sub Nuevo()
        Try
            Me.Limpiar()

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

#End Region

End Class
