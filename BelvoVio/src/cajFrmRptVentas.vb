' Declares the controls and private state of one part of a partial Windows Forms class that
' inherits cnfFrmBase. The controls include date pickers, combo boxes, radio buttons, buttons,
' panels and group boxes. The private fields hold panel geometry, sales and catalog objects, a
' selected report section, a user object and a Boolean flag. Every control field is declared
' WithEvents, so handlers elsewhere in the class can bind to these controls through Handles
' clauses.
#Region " Imports "

Imports ModuloCatalogos
Imports ModuloVentas
Imports Torvavan.TI.CalleRo
Imports ProyectoBase.ProyectoBase


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cajFrmRptVentas
    Inherits cnfFrmBase

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that reassigning this field moves any Handles-bound handlers from the old
    ''' control to the new one, so replacing a control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents rbSEPagoEmpresas As System.Windows.Forms.RadioButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Because this field is Friend, any code in the same assembly can read or change its Value,
    ''' not only this form.
    ''' </summary>
    Friend WithEvents dtpSEFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents dtpSEInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbSEAmbos As System.Windows.Forms.RadioButton
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents dtpMasVendidosFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents dtpMasVendidosFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboProveedoresTAE As System.Windows.Forms.ComboBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents btnConciliacionDatalogic As System.Windows.Forms.Button
    Friend WithEvents dtpDLConciliacion As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents gbArchivoConciliacion As System.Windows.Forms.GroupBox
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Combo boxes declared WithEvents raise SelectedIndexChanged whenever their selection is set
    ''' from code, not only when the user changes it.
    ''' </summary>
    Friend WithEvents cboGrupo1Uti As System.Windows.Forms.ComboBox
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents cboFiltroDato1Uti As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltro1Uti As System.Windows.Forms.ComboBox
    Friend WithEvents chkCambiarFiltrosUti As System.Windows.Forms.CheckBox
    Friend WithEvents chkCambiarAgrupacionUti As System.Windows.Forms.CheckBox
    Friend WithEvents pnlRitmoDeVentas As System.Windows.Forms.Panel
    Friend WithEvents cboRVAnio As System.Windows.Forms.ComboBox
    Friend WithEvents cboRVMes As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btnServyTAEConciliacion As System.Windows.Forms.Button
    Friend WithEvents btn3VDigitalConciliacion As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents groupReporteVentasUtilidad As System.Windows.Forms.GroupBox
    Friend WithEvents groupReporteGastos As System.Windows.Forms.GroupBox
    Friend WithEvents rdbReporteGastos As System.Windows.Forms.RadioButton
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents optConcentradoGastos As System.Windows.Forms.RadioButton
    Friend WithEvents optDetalladoGastos As System.Windows.Forms.RadioButton
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents cboVUMes As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This is a C1Input text box rather than a standard TextBox, so its properties and events
    ''' follow that library instead of System.Windows.Forms.
    ''' </summary>
    Friend WithEvents txtAnoConfiguracionGastos As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label284 As System.Windows.Forms.Label

#Region " Declaraciones globales "

    ''' <summary>
    ''' The four geometry fields are Int16, so they hold only -32768 to 32767. With VB's default
    ''' overflow checking, converting a larger Integer control coordinate into them throws
    ''' OverflowException.
    ''' </summary>
    Private lPanelTop As Int16
    Private lPanelLeft As Int16
    Private lPanelWidth As Int16
    Private lPanelHeight As Int16

#End Region

#Region " Variables "
    ''' <summary>
    ''' These types are written unqualified because the Imports at the top of the file bring their
    ''' namespaces into scope.
    ''' </summary>
    Private lclsServicios As ServiciosElectronicos
    Private lClsVentas As Ventas
    Private lClsClientes As Clientes
    Private lClsProductos As Productos
    Private lClsDepartamentos As Departamentos
    ''' <summary>
    ''' The fully qualified name binds this field to ModuloCatalogos.UsuariosRoles, even if another
    ''' imported namespace declares a type with the same name.
    ''' </summary>
    Private lClsUsuarios As ModuloCatalogos.UsuariosRoles

    Private lSeccionSeleccionada As SeccionReporte
    Private lUsuarioTemporal As UsuarioLogueado
    ''' <summary>
    ''' Like any Boolean field, this flag starts as False until the class sets it.
    ''' </summary>
    Private lAbortaChange As Boolean

#End Region

End Class
