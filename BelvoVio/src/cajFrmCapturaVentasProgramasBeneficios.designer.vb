Option Strict Off
Option Explicit On
Imports ModuloCatalogos

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlSeleccionPrograma As System.Windows.Forms.Panel
    Friend WithEvents grdProgramasBeneficios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroTarjeta As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9OK As Janus.Windows.EditControls.UIButton
    Friend WithEvents gbLeerTarjeta As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents pnlBeneficiosRegresados As System.Windows.Forms.Panel
    Friend WithEvents btnCotizarDeNuevo As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9AplicarBeneficios As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblProgramaBeneficios As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdInformacionProducto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblColor1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblColor2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtATEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtATTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtATApellidoMaterno As System.Windows.Forms.TextBox
    Friend WithEvents txtATApellidoPaterno As System.Windows.Forms.TextBox
    Friend WithEvents txtATNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnActivarTarjetaESC As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnActivarTarjetaF9 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblNumeroTarjeta As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbATFemenino As System.Windows.Forms.RadioButton
    Friend WithEvents rbATMasculino As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtATCP As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpATFechaNacimiento As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblATUsuarioActivo As System.Windows.Forms.Label
    Friend WithEvents rbCirculoSalud As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gbCirculoDeLaSalud As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnCSPromociones As Janus.Windows.EditControls.UIButton
    Friend WithEvents pnlPromocionesEspeciales As System.Windows.Forms.Panel
    Friend WithEvents btnCerrarPromocionesE As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblPromocionesEspeciales As System.Windows.Forms.Label
    Friend WithEvents lblLeerTarjeta As System.Windows.Forms.Label
    Friend WithEvents grdPromocionesEspeciales As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents gbOpcionesGenerales As System.Windows.Forms.GroupBox
    Friend WithEvents btnCSActualizarDatos As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCSVentasCliente As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCSConsultaProducto As Janus.Windows.EditControls.UIButton
    Friend WithEvents pnlCSHistorialCliente As System.Windows.Forms.Panel
    Friend WithEvents grdCSHistorialCliente As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblHistorialTarjeta As System.Windows.Forms.Label
    Friend WithEvents btnCSCerrarHistorialCliente As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblCSUsuarioActivoAct As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents dtpCSFechaNacAct As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbCSFemeninoAct As System.Windows.Forms.RadioButton
    Friend WithEvents rbCSMasculinoAct As System.Windows.Forms.RadioButton
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCSCPAct As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCSNumTarjetaTexto As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCSCancelarAct As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCSActualizarTarjetaF9 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtCSEmailAct As System.Windows.Forms.TextBox
    Friend WithEvents txtCSTelefonoAct As System.Windows.Forms.TextBox
    Friend WithEvents txtCSApellidoMaternoAct As System.Windows.Forms.TextBox
    Friend WithEvents txtCSApellidoPaternoAct As System.Windows.Forms.TextBox
    Friend WithEvents txtCSNombreAct As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtCSRFCAct As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtCSCurpAct As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtCSDireccionAct As System.Windows.Forms.TextBox
    Friend WithEvents cboCSEdoCivilAct As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtCSCelularAct As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtCSCiudadAct As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtCSColoniaAct As System.Windows.Forms.TextBox
    Friend WithEvents cboCSEstadoAct As System.Windows.Forms.ComboBox
    Friend WithEvents lblCSNoTarjetaAct As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnCSRegresarPanelNoProductos As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblCSTarjetaPanelNoProductos As System.Windows.Forms.Label
    Friend WithEvents pnlCSPromocionPorProducto As System.Windows.Forms.Panel
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnCSPromocionProProductoCerrar As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtCSPPPPresentacion As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents gbCSConsultaPorProducto As System.Windows.Forms.GroupBox
    Friend WithEvents txtCSPPPVigencia As System.Windows.Forms.TextBox
    Friend WithEvents txtCSPPPLaboratorio As System.Windows.Forms.TextBox
    Friend WithEvents txtCSPPPTipoPromocion As System.Windows.Forms.TextBox
    Friend WithEvents txtCSPPPPromocion As System.Windows.Forms.TextBox
    Friend WithEvents btnCSPromocionPorProductoBuscar As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtCSPPPConsultaProducto As C1.Win.C1Input.C1TextBox

    Private ldtProductos As DataTable
    Private ldtProductosInformacion As DataTable
    Private ldtProgramasBeneficios As ProgramasBeneficiosDS.comboProgramasDTDataTable
    Private lProgramaSeleccionado As ProgramaBeneficios

    Private lSesionCirculoDeLaSalud As String
    Private lNumeroTarjeta As String

    Private lCodigoCadenaProgramaBeneficios As String
    Private lCodigoSucursalProgramaBeneficios As String

    Private ldtPromocionesProgramaLealtad As DataTable

    '************************************
    'Actualizacion de cliente
    Private lSesionIniciada As String
    Private lNumeroTarjetaIniciada As String

    'Consulta de promocion por producto

End Class
