' Declares the disposal logic and per-instance fields of a Windows Forms class deriving from
' cnfFrmBase. The fields are only declared here, so other code in the class must set every value
' before it is used. Dispose releases the designer's component container, then hands off to the
' base form.
Imports Infragistics.Win.UltraWinEditors
Imports ModuloVentas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cajFrmVentasTiempoAire
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which means an explicit Dispose
        ' call rather than finalization. The Nothing check covers a form that has no designer
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so inherited resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Variables y objetos"
    ''' <summary>
    ''' Dim at class level makes these fields Private. Object fields start as Nothing, numeric
    ''' fields as zero and Booleans as False.
    ''' </summary>
    Dim lClsServiciosElectronicos As ModuloVentas.ServiciosElectronicos
    Dim lClsVentas As ModuloVentas.Ventas
    Dim lClsFolios As ModuloCatalogos.Folios
    Dim lClsConfigEsp As ModuloCatalogos.ConfiguracionesEspeciales
    Dim lClsConfigTicket As ModuloVentas.TicketVentaContado
    Dim lDSConfigTicket As ModuloVentas.ImpresionTicketsDS
    Dim ProveedorVentaTAE As ModuloVentas.ServiciosElectronicos.ProveeedorTAE
    Dim ldtDetalleTelefonica As ModuloVentas.ServiciosDS.detalleTelefonicaDTDataTable
    Dim lSalirValidatingTelefono1 As Boolean

    Dim lCodigoServicioElectronico As Integer
    Dim lSKU As String
    Dim ldescripcion As String
    Dim ltelefonica As Integer
    Dim lImporte As Double
    Dim ltasaIVA As Double
    Dim lcobrarComision As Boolean
    Dim limporteComision As Double
    Dim ltasaIVAComision As Double
    Dim lSubTotal As Double
    Dim lIva As Double
    Dim lNIPNatural As Boolean
    Dim lPagoServiciosElectronico As Boolean
    Dim lNumeroTelefono As String
    Dim proveedor As Short

    'Portal Digital
    Dim iGrupo As Integer
    Dim iCadena As Integer
    Dim iTienda As Integer
    Dim iPos As Integer
    Dim iCajero As Integer
    Dim iTransaccion As String
    Dim sURL As String
    Dim iTimeOut As Integer
    Dim sUsuario As String
    Dim sContraseña As String
    Dim iAuto As Int64

    'Datalogic
    Dim EsDatalogic As Boolean

    'Servy TAE

    'Fav Carriers
    Dim iUsuario As String
    Dim iPass As String
    Dim iCompania As Integer
    Dim iImporte As Double
    Dim iNumeroTelefono As String
    Dim iReferenciaUnica As String

#End Region

End Class
