' Declares part of the catFrmABCdeProductos form, which inherits cnfFrmBaseCatalogos. It adds
' designer controls and working fields that hold ModuloCatalogos.Productos, Inventarios,
' Departamentos, Proveedores and Laboratorios instances plus typed DataTables. Dispose releases
' the designer components container before handing disposal to the base class.
Imports ModuloCatalogos.Productos
Imports ModuloInventarios.Inventarios
Imports ModuloCatalogos.Departamentos
Imports ModuloCatalogos.Proveedores
Imports ModuloCatalogos.Laboratorios
Imports System.Windows.Forms.ToolTip
Imports ModuloInventarios.Inventarios.TiposConceptos
Imports ModuloCatalogos.Configuracion
Imports ModuloCatalogos.Configuracion.Configurar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnLaboratoriosCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnLaboratoriosAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtLaboratorio As C1.Win.C1Input.C1TextBox
    Friend WithEvents LaboratoriosDS1 As ModuloCatalogos.LaboratoriosDS
    Friend WithEvents chkPreciosTodos As System.Windows.Forms.CheckBox
#End Region
    Private lformaGeneral As System.Windows.Forms.Form
    Private lCreaInstancia As Instanciador
    Private lclsProductos As ModuloCatalogos.Productos
    Private lclsInventarios As ModuloInventarios.Inventarios
    Private lclsDepartamentos As ModuloCatalogos.Departamentos
    Private lclsProveedores As ModuloCatalogos.Proveedores
    Private lclsLaboratorios As ModuloCatalogos.Laboratorios

    ''' <summary>
    ''' ldtProductosCodigosTemp has the same typed schema as this table, so rows fit in either one
    ''' without conversion.
    ''' </summary>
    Private ldtProductosCodigos As ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
    Private ldtProductosCodigosTemp As ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable

    ''' <summary>
    ''' This table and its Temp twin share the ProveedoresCodigosGridDT schema, separate from the
    ''' ProductosCodigosDT pair above.
    ''' </summary>
    Private ldtProductosProveedoresCodigos As ModuloCatalogos.ProductosDS.ProveedoresCodigosGridDTDataTable
    Private ldtProductosProveedoresCodigosTemp As ModuloCatalogos.ProductosDS.ProveedoresCodigosGridDTDataTable

    ''' <summary>
    ''' These tables are Public, so code outside the form can read them or replace them.
    ''' </summary>
    Public ldtLaboratorios As ModuloCatalogos.LaboratoriosDS.LaboratoriosDTDataTable
    Public ldtDepartamentos As ModuloCatalogos.DepartamentosDS.DepartamentosDTDataTable
    Public ldtProductos As ModuloCatalogos.ProductosDS.ListadoConsultaDTDataTable
    Public ldtProductosMensajes As ModuloCatalogos.ProductosDS.MensajesDTDataTable
    Private lActualiza As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call. On the finalizer path the container
        ' is left alone, since its objects may already be finalized.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and resources are released
        ' even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
