' Declares the designer-generated half of a form derived from cnfFrmBase: its disposal override,
' the controls it hosts, and private state for customer, sales and invoice data tables plus
' electronic voucher objects. Dispose releases the designer's component container before the base
' class cleans up. These fields are shared with the other half of the partial class.
Imports System.Drawing.Printing
Imports ModuloCatalogos.ClientesDS
Imports ModuloVentas.VentasDS
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports ModuloVentas.FacturasDS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cajFrmRegistroFacturas
    Inherits cnfFrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call; under finalization disposing
        ' is False and managed objects are skipped, and components stays Nothing if no
        ' container-owned component was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths so cnfFrmBase can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnFacturaGlobalCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnFacturaGlobalAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents dtpFacturaGlobal As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMunicipioDelegacion As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblObservaciones As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As C1.Win.C1Input.C1TextBox

    Private lclsClientes As ModuloCatalogos.Clientes
    Private lclsVentas As ModuloVentas.Ventas
    Private lclsFacturacion As ModuloVentas.Facturas

    Private lclsComprobanteCFD2012 As SyteTia.ComprobanteCFD2012
    Private lclsComprobanteCFDI2012 As SyteTia.ComprobanteCFDI2012

    Private lclsComprobanteCFCBB As ModuloVentas.ComprobanteCFCBB

    Private ldtlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable
    Private ldtVentasFacturacion As ModuloVentas.FacturasDS.VentasFacturacionDTDataTable
    Private ldtFacturasTotales As ModuloVentas.FacturasDS.FacturasTotalesDTDataTable

    Private ldtConfiguracionFacturaElectronica As ModuloCatalogos.ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable

    Private ldtFacturasDetalle As ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
    Private ldtFacturasListado As ModuloVentas.FacturasDS.FacturasListadoDTDataTable
    Private ldtVentasListadoDet As ModuloVentas.VentasDS.VentasDetDTDataTable
    Private lCodigoCliente As Integer
    Private lNombreCliente As String
    Private lCodigoFormaPagoCliente As Integer
    ''' <summary>
    ''' Three Boolean flags in one declaration, each starting False until set.
    ''' </summary>
    Private lAbortaChange, lConsulta, lbCapturarVentas As Boolean
    Private tipoCliente As uTipoCliente

    ''' <summary>
    ''' Single-letter String codes, fixed at compile time and private to this class.
    ''' </summary>
    Private Const MEDIOSPROPIOS As String = "P"
    Private Const TERCEROS As String = "T"
    Private Const CODIGOBIDIMENSIONAL As String = "C"

    ''' <summary>
    ''' Declared WithEvents so event handlers can attach to the print preview dialog through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
End Class
