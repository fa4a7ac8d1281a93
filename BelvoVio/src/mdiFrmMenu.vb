' Declares the designer-side half of the partial Windows Forms class mdiFrmMenu, covering its
' disposal and the fields it holds. These fields include a SQL connection, objects from the
' imported catalog, inventory, sales and licensing libraries, security form references, and
' ticket-related strings. Dispose releases the component container first and then the base form.
Imports System
Imports System.Data.SqlClient

Imports Torvavan.ConexionSQL
Imports ModuloCatalogos
Imports ModuloInventarios
Imports Torvavan.TI.CalleRo
Imports SDADOS = Torvavan.TI.CalleRo
Imports ModuloVentas
Imports ModuloCompras
Imports solmeLia
Imports ServidorLicenciasDll

Imports Ionic.Zip
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally ensures MyBase.Dispose runs even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; the null check covers a form with no container created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Holds components registered with the designer so that Dispose can release them together.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Declaraciones de objetos:"
#Region "Declaraciones para variables de instancias:"


    Private lcnConexion As Torvavan.ConexionSQL.Conexion
    Private lCreaInstancia As Instanciador
    Private lformaGeneral As System.Windows.Forms.Form
    Private lformaVentas As System.Windows.Forms.Form
    Private lfrmBase As cnfFrmBase


    Private lClsProcesosEspeciales As ConfiguracionesEspeciales
    Private lClsSucursales As Sucursales
    Private lClsConfiguracionGeneral As ConfiguracionGeneral
    Private lclsInvSelectivo As InventarioSelectivo
    Private lClsInventarios As Inventarios
    ''' <summary>
    ''' This field is Public, unlike the neighbouring fields, so code outside the form can read or
    ''' replace the logged-in user.
    ''' </summary>
    Public gUsuarioLogueado As Torvavan.TI.CalleRo.UsuarioLogueado
    Private lClsVentas As Ventas
    Private lClsPedidos As Pedidos
    Private lClsDevoluciones As Devoluciones
    Private lLicencia As UtilCls
    Private lServicio As LicenseServiceConfig


#End Region


#Region "Variables de Menu para Seguridad:"
    Private lsegFrmAccesoSistema As Torvavan.TI.CalleRo.segFrmAccesoSistema
    Private lsegFrmAsignaDerechos As Torvavan.TI.CalleRo.segFrmAsignaDerechos
    Private lsegFrmAsignaUsuarioRol As Torvavan.TI.CalleRo.segFrmAsignaUsuarioRol
    Private lsegFrmCambioContraseña As Torvavan.TI.CalleRo.segFrmCambioContraseña
    Private lsegFrmCatalgoFunciones As Torvavan.TI.CalleRo.segFrmCatalgoFunciones
    Private lsegFrmCatalogoUsuariosRoles As Torvavan.TI.CalleRo.segFrmCatalogoUsuariosRoles
    Private lsegFrmConfiguracionConexionBD As Torvavan.TI.CalleRo.segFrmConfiguracionConexionBD
    Private lsegFrmRastreoInformacion As Torvavan.TI.CalleRo.segFrmRastreoInformacion


#End Region
    ''' <summary>
    ''' Typed as Object, so member calls on these two fields are late-bound and resolved only at run
    ''' time.
    ''' </summary>
    Public vg_DllPagatodoTAE As Object
    Public vg_DllPagatodoPS As Object

    Private conexionCadena As String
    Private lNMT As NoMasTickets.POService
    Private nombreCajeroNMT As String
    Private lFolioTicket As String
    Private lTipoTicket As String
    ''' <summary>
    ''' Starts at 0 as an Integer field default.
    ''' </summary>
    Private m_ChildFormNumber As Integer

#End Region

End Class
