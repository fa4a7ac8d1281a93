' Defines the supplier catalog form, which derives from a shared catalog base form, along with its
' designer-managed disposal, control fields and working data tables. The constructor hands the
' connection to the base form, builds the controls and stores the configuration. It then creates
' two supplier objects, one for the record being edited and one for the listing, plus empty data
' tables. Finally it fills and configures the combo, clears the capture fields and shows the
' listing panel, in that order.
Imports ModuloCatalogos.ProveedoresDS
Imports ModuloCatalogos.ProveedoresTableAdapters
Imports Infragistics.Win.UltraWinEditors

Imports ModuloCatalogos.ArticulosDS

Imports OficinaVirtual.MensajesIntegracionST

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not during finalization; components
        ' stays Nothing when the designer created nothing that needs the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form releases its own resources even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent assigns these fields; WithEvents lets Handles clauses bind to whatever
    ''' control the field holds, so replacing a control moves its handlers with it.
    ''' </summary>
    Friend WithEvents pnlRetirosCaja As System.Windows.Forms.Panel
    Friend WithEvents btnRetirosCajaCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRetirosCajaOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdRetirosCaja As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnRetirosCaja As System.Windows.Forms.Button
    Friend WithEvents lblTotalRetirosCaja As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtImporteAbonar As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescuento As C1.Win.C1Input.C1TextBox
    Friend WithEvents pnlRegNotasCredito As System.Windows.Forms.Panel
    Friend WithEvents lblSelDiferencia As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents btnRegNCSeleccionar As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnRegNCCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRegNCOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblSelTotal As System.Windows.Forms.Label
    Friend WithEvents lblSelIVA As System.Windows.Forms.Label
    Friend WithEvents lblSelSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtTotal As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIVA As C1.Win.C1Input.C1TextBox
    Friend WithEvents dtpFechaDocumento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFolioNota As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnRegNotasCredito As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRFC As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblRFC As System.Windows.Forms.Label

    ''' <summary>
    ''' Kept apart from claseCatalogos so that loading the listing does not disturb the supplier
    ''' being captured.
    ''' </summary>
    Dim lclsProveedoresListado As ModuloCatalogos.Proveedores
    Dim ldtTiposProveedor As ModuloCatalogos.ProveedoresDS.TiposProveedorDTDataTable
    Dim ldtMovimientosCaja As ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTDataTable
    ''' <summary>
    ''' A separate instance from ldtMovimientosCaja, so rows added to one table never show up in the
    ''' other.
    ''' </summary>
    Dim ldtMovimientosCajaTemp As ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTDataTable
    Dim ldtNotasCreditoTemp As ModuloCatalogos.ProveedoresDS.NotasCreditoDTDataTable

    Dim ldtBonificacionesListadoCab As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable

    ''' <summary>
    ''' Como el menú abre los catálogos: con la conexión y la configuración general. Una clase de
    ''' proveedores lleva el proveedor en captura (claseCatalogos) y otra el listado y los tipos.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        ' The base form gets the connection before InitializeComponent runs, so base setup is done
        ' before this form's controls exist.
        MyBase.New(cn)
        Try
            InitializeComponent()
            CerrarPantallaEsc = True
            lClsConfiguracionGeneral = cnf
            ' The two objects share the connection but differ in query type: Uno for a single
            ' record and Listado for the list.
            Me.claseCatalogos = New ModuloCatalogos.Proveedores(cn, ProyectoBase.ClaseBase.uTipoConsulta.Uno)
            lclsProveedoresListado = New ModuloCatalogos.Proveedores(cn, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            ldtTiposProveedor = New ModuloCatalogos.ProveedoresDS.TiposProveedorDTDataTable
            ldtMovimientosCaja = New ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTDataTable
            ldtMovimientosCajaTemp = New ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTDataTable
            ldtNotasCreditoTemp = New ModuloCatalogos.ProveedoresDS.NotasCreditoDTDataTable
            ldtBonificacionesListadoCab = New ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable
            ' Every field is created before these calls, so any of them that reads the tables or
            ' the supplier objects finds them non-null.
            llenaCombo()
            configuraCombo()
            limpiar()
            Me.mostrarPanelListado()
        Catch ex As Exception
            ' Any failure surfaces as one exception carrying this message, with the original kept
            ' as InnerException; the form is left partly built and must not be shown.
            Throw New Exception("Error al tratar de intanciar el catalogo de proveedores", ex)
        End Try
    End Sub
End Class
