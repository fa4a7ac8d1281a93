' Designer-side half of a Windows Forms form derived from cnfFrmBase: it disposes the designer
' component container and declares the form's controls and form-wide state. The Janus buttons, C1
' TrueDBGrid, panels, radio buttons and check box are WithEvents fields, so handlers elsewhere in
' the class can bind to them with Handles clauses. The Dim fields at the end hold catalog helper
' objects, typed and untyped data tables, and a supplier code for the class's other methods to
' share.
Imports System.Data.SqlClient
Imports ModuloCatalogos
Imports Janus.Windows.EditControls
Imports ModuloInventarios
Imports ModuloCompras
Imports ModuloCatalogos.ProveedoresDS
Imports ModuloCatalogos.ProductosDS
Imports ModuloCatalogos.DepartamentosDS
Imports PxSecurity
Imports BelvoVio.excel
Imports System.Drawing.Color
Imports System.Runtime.InteropServices
Imports System.Drawing.SystemIcons

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if disposing the component container
        ' throws.
        Try
            ' components stays Nothing when the designer created no components, and managed
            ' objects are released only when disposing is True, not during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlImportarCatalogoBase As System.Windows.Forms.Panel
    Friend WithEvents btnCatalogoCompartidoImportar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCatalogoCompartidoRegresar As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdImportarCatalogoBase As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnCatalogoCompartidoTodos As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCatalogoCompartidoNinguno As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnIncidencias As Janus.Windows.EditControls.UIButton
    Friend WithEvents pnlCaducidad As System.Windows.Forms.Panel
    Friend WithEvents rdbCaducable As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSinCaducidad As System.Windows.Forms.RadioButton
    Friend WithEvents chkSelCaducidad As System.Windows.Forms.CheckBox
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level declares Private fields, so this state is reachable only from within the
    ''' class, including its other partial declarations.
    ''' </summary>
    Dim lclsProductos As Productos
    Dim ldtProductosIntegracion As ModuloCatalogos.ProductosDS.ProductosIntegracionDTDataTable
    Dim ldtProductosIntegracionBase As ModuloCatalogos.ProductosDS.ProductosIntegracionBaseDTDataTable
    ''' <summary>
    ''' These two tables are untyped DataTable, unlike the typed ProductosDS tables above, so their
    ''' columns are not fixed by a schema here.
    ''' </summary>
    Dim ldtProductosPrevioIntegracion As DataTable
    Dim ldtProductosPrevioIntegracionCab As DataTable
    Dim lTipoIntegracion As UtipoIntegracion
    Dim lclsDepartamentos As Departamentos
    Dim ldtProveedoresListado As ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable
    Dim lclsProveedores As ModuloCatalogos.Proveedores
    Dim lclsProveedor As ModuloCatalogos.Proveedores
    Dim ldsConfiguracion As ConfiguracionGeneralDS
    ''' <summary>
    ''' As an Integer field it holds 0 until code assigns it.
    ''' </summary>
    Dim lCodigoProveedor As Integer

End Class
