' Holds the disposal logic and the form-level state of an inventory count form, as one part of a
' partial class. Dispose releases the designer components before handing off to the base form. The
' fields hold catalog and inventory objects, typed data tables for listing headers and details,
' and single-letter codes for the listing type. They also hold short codes for the selectable
' options and integer column indexes for two grids, so grid cells are addressed by position.
Imports ModuloInventarios
Imports System.Data.SqlClient
Imports ModuloCatalogos
Imports BelvoVio.clsUtilerias

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class invFrmTomaInventario
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on managed disposal; when disposing is False, only the
        ' base class runs. The Nothing check covers a form with no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs last, after the form's own components are released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnCancaler As System.Windows.Forms.Button

#Region "Variables de la clase"
  Dim lclsDepartamentos As Departamentos
  Dim lclsInventarioSelectivo As InventarioSelectivo
  Dim lclsinventario As Inventarios
  Dim lclsProductos As Productos
  Dim lclsFolios As Folios


  Dim labortaChange As Boolean
  Dim lConfiguracion As ConfiguracionesEspeciales
  Dim lConfigGral As ConfiguracionGeneral

  '' Define las tablas de datos
  Dim ldtSeleccionadosAuxiliar As InventarioSelectivoDS.catProductosSeleccionadosDTDataTable
  Dim ldtListadoCab As InventarioSelectivoDS.invListadosInventarioCabDTDataTable
  Dim ldtListadoDet As InventarioSelectivoDS.invListadosInventarioDetDTDataTable
  Private ldtProductosAjustados As InventarioSelectivoDS.invListadosInventarioDetDTDataTable
  ''' <summary>
  ''' Vigente and lcFrecuenciaVentas both equal "V", so the letter alone does not show which meaning
  ''' applies.
  ''' </summary>
  Private Const Vigente As String = "V"
#End Region

#Region "Enum"
  ''' <summary>
  ''' Single-letter codes for the listing criteria: price range, family, department, sales
  ''' frequency, inventory locations or a total count.
  ''' </summary>
  Private Const lcRangoDePrecios As String = "P"
  Private Const lcFamilia As String = "F"
  Private Const lcDepartamento As String = "D"
  Private Const lcFrecuenciaVentas As String = "V"
  Private Const lcUbicacionesInventario As String = "U"
  Private Const lcInventarioTotal As String = "T"

  Private Const lc10 As Short = 1S
  Private Const lc20 As Short = 2S
  Private Const lc50 As Short = 3S
  Private Const todos As Short = 4S
  Private lBotonSeleccionado As String 'Establece que porcentaje seleccionó

  Private lFolio As String ' Funciona para saber si el inventario es total

  Private lTotal As Boolean

#End Region


#Region "Grid"
  ''' <summary>
  ''' Detail grid column indexes run 0 through 19 with no gaps. They are Integer constants written
  ''' with the Short suffix, which widens without loss. Moving a grid column means updating its
  ''' index here.
  ''' </summary>
  Private Const lCfolioListado As Integer = 0S
  Private Const lCcodigoProducto As Integer = 1S
  Private Const lCrenglon As Integer = 2S
  Private Const lCcodigoRelacionado As Integer = 3S
  Private Const lCdescripcionProducto As Integer = 4S
  Private Const lCnumeroLote As Integer = 5S
  Private Const lCfechaCaducidad As Integer = 6S
  Private Const lCcostoPromedio As Integer = 7S
  Private Const lCexistenciaTeorica As Integer = 8S
  Private Const lCexistenciaFisica As Integer = 9S
  Private Const lCunidad As Integer = 10S
  Private Const lCAjuste As Integer = 11S
  Private Const lCTipoAjuste As Integer = 12S
  Private Const lCNoLeido As Integer = 13S
  Private Const lCCapturaAbortada As Integer = 14S
  Private Const lCcodigoRelacionadoAnterior As Integer = 15S
  Private Const lCcodigoRelacionadoSiguiente As Integer = 16S
  Private Const lCcostoArchvo As Integer = 17S
  Private Const lCcaducidad As Integer = 18S
  Private Const lCagregado As Integer = 19S


#End Region

#Region "Grid listado Inventario Cab"

  ''' <summary>
  ''' Listing header grid indexes run 0 through 11 and are kept apart from the detail grid's;
  ''' several numbers coincide, for example the folio is 0 in both.
  ''' </summary>
  Private Const lCCfolioListado As Integer = 0S
  Private Const lCCcodigoSucursal As Integer = 1S
  Private Const lCCdescripcionListado As Integer = 2S
  Private Const lCCfecha As Integer = 3S
  Private Const lCCtipoListado As Integer = 4S
  Private Const lCCprecioInicial As Integer = 5S
  Private Const lCCprecioFinal As Integer = 6S
  Private Const lCCcodigoDepartamento As Integer = 7S
  Private Const lCCfechaInicial As Integer = 8S
  Private Const lCCfechaFinal As Integer = 9S
  Private Const lCCcantidadArticulosMostrar As Integer = 10S
  Private Const lCCestatus As Integer = 11S


#End Region

#Region "Inventario por listas"

#End Region

#Region "Listado de precios, codigo de barras"

  Private ldtConteo As InventarioSelectivoDS.ConteoDTDataTable
  Private cristal As rptInvArticulosConMovimientos

#End Region




  Private lFolioListado As String

#Region "Ir Arriba"

  Private lAbortaChangeRdbTotal As Boolean


#End Region
  ''' <summary>
  ''' Lot and date are kept as plain strings rather than typed values.
  ''' </summary>
  Private lLoteAnterior As String
  Private lFechaAnterior As String
End Class
