<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class catFrmABCdeClientes
    Inherits cnfFrmBaseCatalogos

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no container-managed components.
        ' disposing is False on the finalizer path, where other managed objects may already be
        ' finalized and must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the base form's handle and child
        ' controls are always released after the container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtCodigoPostal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpDireccion As System.Windows.Forms.GroupBox
    Friend WithEvents rdbPrecioPublico As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboMetodoPagoFactura As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class scope makes this a Private field, shared by all parts of this partial class. It
    ''' starts as Nothing, so code must check or assign it before use. It is not declared
    ''' WithEvents, so no Handles clause can bind to its events; AddHandler would be needed instead.
    ''' </summary>
    Dim lclsClientesListado As ModuloCatalogos.Clientes

    ''' <summary>
    ''' Como el menú abre los catálogos: con la conexión y la configuración general. Una clase de
    ''' clientes lleva el cliente en captura (claseCatalogos) y otra el listado.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            InitializeComponent()
            CerrarPantallaEsc = True
            lClsConfiguracionGeneral = cnf
            Me.claseCatalogos = New ModuloCatalogos.Clientes(cn, ProyectoBase.ClaseBase.uTipoConsulta.UnObjeto)
            lclsClientesListado = New ModuloCatalogos.Clientes(cn, ProyectoBase.ClaseBase.uTipoConsulta.VariosObjetos)
            limpiar()
            Me.mostrarPanelListado()
        Catch ex As Exception
            Throw New Exception("Error al tratar de intanciar el catalogo de clientes", ex)
        End Try
    End Sub

End Class
