' Declares the designer-managed half of a Windows Forms report window built on cnfFrmBase: date
' pickers, radio buttons, check boxes, combo boxes and the panels and labels that lay them out,
' plus private fields holding module objects for the form's own code. Disposal goes through the
' designer's component container first, then the base form. The controls are declared here, but
' their creation and placement happen elsewhere in the class.
Imports System.Drawing.Color
Imports ModuloCompras
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloVentas
Imports Torvavan.TI.CalleRo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class comFrmRptCompras
    Inherits cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call, not during finalization. It
        ' can be Nothing if the designer never needed it, so the null check prevents an exception.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run, even when the container is absent, so the form's own
        ' controls and window handle are released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler declared with a Handles clause on these fields attach
    ''' automatically. Assigning a new control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' This picker pairs with the initial-date picker on the next declarations. Each section of the
    ''' window has its own pair.
    ''' </summary>
    Friend WithEvents dtpComprasFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpComprasFechaInicial As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Radio buttons that share a container are mutually exclusive in Windows Forms, so the
    ''' placement of each pair decides which options exclude each other.
    ''' </summary>
    Friend WithEvents optDetalladoDev As System.Windows.Forms.RadioButton
    Friend WithEvents optConcentradoDev As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Three filter-type combos pair with three value combos, and three grouping combos follow.
    ''' Code that reads them should keep the numbered suffixes aligned.
    ''' </summary>
    Friend WithEvents pnlFiltrosDevoluciones As System.Windows.Forms.Panel
    Friend WithEvents cboFiltroDato3Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltroDato1Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltroDato2Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltro3Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltro1Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboFiltro2Dev As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pnlAgrupacionDevoluciones As System.Windows.Forms.Panel
    Friend WithEvents cboGrupo3Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboGrupo1Dev As System.Windows.Forms.ComboBox
    Friend WithEvents cboGrupo2Dev As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents chkCambiarFiltrosDev As System.Windows.Forms.CheckBox
    Friend WithEvents chkCambiarAgrupacionDev As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents dtpDevolFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents dtpDevolFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlListadoPedidos As System.Windows.Forms.Panel
    Friend WithEvents optDetalladoPedidos As System.Windows.Forms.RadioButton
    Friend WithEvents optConcentradoPedidos As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents pnlFiltrarProveedor As System.Windows.Forms.Panel
    Friend WithEvents cboPedidosProveedores As System.Windows.Forms.ComboBox
    Friend WithEvents chkFiltraPedidos As System.Windows.Forms.CheckBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents dtpPedidosFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents dtpPedidosFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents rbPedidosAmbos As System.Windows.Forms.RadioButton
    Friend WithEvents rbPedidosSurtidos As System.Windows.Forms.RadioButton
    Friend WithEvents rbPedidosVigentes As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents chkAgruparPedidos As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' These fields are not designer-generated. They are declared beside the controls so the rest
    ''' of the class can keep module objects across events.
    ''' </summary>
    Private lProveedores As Proveedores
    Private lDevoluciones As ModuloCompras.Devoluciones
    Private lCompras As Compras
    Private lAbortaChange As Boolean
    ''' <summary>
    ''' A Dim at class level is Private, the same access as the neighboring fields.
    ''' </summary>
    Dim lSeccionSeleccionada As SeccionReporte
    Private lDepartamentos As Departamentos
    Private lProductos As Productos
    Private lUsuarios As ModuloCatalogos.UsuariosRoles
    Dim lBonificaciones As BonificacionesNC
    Private lPedidos As Pedidos
    Private lUsuarioTemporal As UsuarioLogueado

End Class
