' Collects payment for an electronic service at the till through whichever provider the
' configuration enables: Pagatodo, LDI or Datalogic. The form moves through three panels placed at
' the same spot: the service list (pnlEmpresas), the amount and a reference typed twice
' (pnlDatosPago), and the cash received with change (pnlRegistroPago); Escape steps back one
' panel. SeleccionarEmpresa copies the chosen service into ldtServicios, and ContinuarDatosPago
' stores lImporte and lReferencia from it; for Datalogic it also queries the provider and keeps
' the response in ldtCamposRespuesta and the DL fields. ProcesarPago reads all of that state, so
' the steps must run in this order. It then authorizes the payment, saves the detail and cash rows
' in one transaction, commits and prints the ticket.
Imports ModuloCatalogos
Imports ModuloVentas
Imports ProyectoBase
Imports Torvavan.ConexionSQL

Public Class cajFrmPagoServicios

#Region "Declaraciones Generales"

    ''' <summary>
    ''' Provider gateway built in the constructor from the connection and configuration; the
    ''' requests to each provider, the terminal date lookup and the Datalogic query all go through
    ''' it.
    ''' </summary>
    Private lClsServiciosElectronicos As ServiciosElectronicos
    Private lClsVentas As Ventas
    Private lClsFolios As Folios
    Private lClsConfigEsp As ConfiguracionesEspeciales
    Private lClsConfigTicket As TicketVentaContado
    Private lDSConfigTicket As ImpresionTicketsDS
    ''' <summary>
    ''' Holds the catalog rows of the service picked in the grid, copied by SeleccionarEmpresa;
    ''' commission, SKU and provider are read from row 0, so it must be filled before
    ''' ContinuarDatosPago or ProcesarPago run.
    ''' </summary>
    Private ldtServicios As ServiciosDS.serviciosDTDataTable
    ''' <summary>
    ''' Lets txtReferencia_Validating skip masking once the reference is already masked or Escape
    ''' was pressed; GotFocus, TeclaESC and a missing confirmation reset it to False.
    ''' </summary>
    Private lSalirValidatingTelefono1 As Boolean
    ''' <summary>
    ''' Provider chosen in the constructor from the configuration flags and chosen again in
    ''' ProcesarPago; ContinuarDatosPago uses it to decide whether a Datalogic query runs before
    ''' change is computed.
    ''' </summary>
    Private ProveedorPagoServicios As ServiciosElectronicos.ProveedorPagoServicios

#End Region

#Region "Variables del Servicio Electrónico"

    Private lCodigoServicioElectronico As Integer
    ''' <summary>
    ''' SKU of the selected service, copied from ldtServicios row 0 at the start of ProcesarPago and
    ''' sent in the Pagatodo and Datalogic payment requests.
    ''' </summary>
    Private lSKU As String
    Private ldescripcion As String
    Private ltelefonica As Integer
    ''' <summary>
    ''' Amount of the service itself without commission, taken from txtTotalPagar in
    ''' ContinuarDatosPago; ProcesarPago sends this stored value to the provider and records it in
    ''' the detail and daily summary.
    ''' </summary>
    Private lImporte As Double
    Private ltasaIVA As Double
    Private lcobrarComision As Boolean
    ''' <summary>
    ''' Commission without IVA, computed in ProcesarPago from the gross commission of the catalog
    ''' row or of the Datalogic response, and saved in the detail row.
    ''' </summary>
    Private limporteComision As Double
    ''' <summary>
    ''' Holds the IVA amount of the commission rather than a rate: the gross commission minus its
    ''' net part, so net plus this value gives back the gross figure.
    ''' </summary>
    Private ltasaIVAComision As Double
    Private lImporteComisionServicio As Decimal = 0.0 'ESTA VARIABLE SE USA PARA EL CAPTURADOR DE NÚMERO
    Private lSubTotal As Double
    Private lDescuento As Double
    Private lIva As Double
    Private lCopago As Double
    Private lRedondeo As Double 'se usa para guardar el importe del redondeo
    Private lRedondeoAplicar As Double 'Para saber si al total anexamos el redondeo
    Private lCambioEfectivo As Double
    Private lCambioDolares As Double
    Private lVentaProductos As Boolean
    Private lPagoServicios As Boolean
    Private lTiempoAire As Boolean
    Private lNIPNatural As Boolean
    Private lPagoServiciosElectronico As Boolean
    Private lMatrizValores(29, 3) As Byte
    Private lImporteCaptura As String = ""
    Private lGeneraContraVale As Boolean
    Private lAbortaGuardarVta As Boolean = False
    ''' <summary>
    ''' Reference confirmed in ContinuarDatosPago; the Pagatodo request, the detail row and the
    ''' reversal in ProcesarPago use it, and Limpiar resets it to empty.
    ''' </summary>
    Private lReferencia As String

    'Variables para LDI
    Dim NumeroCuenta As String = ""
    Dim Referencia As String

#End Region

#Region "Declaraciones Pagos"

    ''' <summary>
    ''' Background of the change label when the cash covers the total; CalculaPagos applies it with
    ''' the caption 'Cambio', and TeclaESC restores it when going back.
    ''' </summary>
    Private lColorFondoCambio As Color = Color.FromArgb(181, 230, 168)
    ''' <summary>
    ''' Background of the change label while money is still owed; CalculaPagos sets it together with
    ''' the caption 'Resta'.
    ''' </summary>
    Private lColorFondoFalta As Color = Color.FromArgb(217, 80, 72)
    Private lNumeroTelefono As String
    ''' <summary>
    ''' Cleared before the Pagatodo request and passed both to it and to the reversal in
    ''' ProcesarPago's catch block.
    ''' </summary>
    Private lLlavero As String

#End Region

#Region "Constantes"

    Private Const lcPrecioPublico As String = "P"
    Private Const lcPrecioNeto As String = "N"

#End Region

#Region "Variables Datalogic"
    Dim iGrupo As Integer
    Dim iCadena As Integer
    Dim iTienda As Integer
    Dim iPos As Integer
    Dim iCajero As Integer

    ''' <summary>
    ''' Transaction number shared by the Datalogic query and payment: buscarInfoServicioDatalogic
    ''' derives it from a new folio, and ProcesarPago reuses it in the payment call, the folio
    ''' update on failure and the ticket table.
    ''' </summary>
    Dim iTransaccion As String
    Dim sURL As String
    Dim iTimeOut As Integer
    Dim sUsuario As String
    Dim sContraseña As String
    Dim iAuto As Long
    ''' <summary>
    ''' Key handed to the decryption of encrypted response fields when the ticket is built;
    ''' ProcesarPago replaces it with the configured key right before decrypting.
    ''' </summary>
    Dim sKey As String = "<datalogic-key>"
    Dim bAplicoVenta As Boolean = False
    Dim contadorReversosDL As Integer = 0

    Dim EsDatalogic As Boolean

    ''' <summary>
    ''' Field table returned by the Datalogic query; sbCrearObjetosInfo reads it to fill the DL
    ''' fields and show controls, and actualizarRespuestaInfo writes the typed check digit and
    ''' amount back into it before payment.
    ''' </summary>
    Dim ldtCamposRespuesta As ServiciosDS.CamposRespuestaDTDataTable
    Dim lToken As String = ""
    ''' <summary>
    ''' TabIndex of the last dynamic text box; an Enter pressed in the box with this TabIndex does
    ''' not move focus on.
    ''' </summary>
    Dim lTabUltimoText As Integer = 0

    ''' <summary>
    ''' Values read from the Datalogic query by sbCrearObjetosInfo and shown in read-only boxes by
    ''' mostrarOcultarControlDatalogic; Limpiar resets them all.
    ''' </summary>
    Dim DLReferencia1 As String
    Dim DLReferencia2 As String
    Dim DLMonto As Double
    Dim DLDV As Integer
    ''' <summary>
    ''' Gross commission from the COMISION field of the Datalogic query; ProcesarPago splits it into
    ''' a net part and an IVA part with the branch rate.
    ''' </summary>
    Dim DLComision As Double
    Dim DLToken As String
    Dim DLSaldo As Double
#End Region

    ''' <summary>
    ''' Empty menu assigned to both reference boxes so a right-click offers no copy or paste.
    ''' </summary>
    Dim blankContextMenu As Object = New ContextMenuStrip()

#Region "Eventos"

    ''' <summary>
    ''' Sets up the event log, the business objects and the three panels, then loads the service
    ''' grid for the first enabled provider. With no provider enabled, or with an empty catalog, it
    ''' shows a message and disposes the form. It ends by calling Nuevo to reset amounts and the
    ''' Datalogic controls.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Registering an event source is done once per machine; the check keeps later
        ' constructions from trying to register it again.
        If (Not System.Diagnostics.EventLog.SourceExists("PharmacySourceDatalogic")) Then
            System.Diagnostics.EventLog.CreateEventSource("PharmacySourceDatalogic", "PHEDatalogic")
        End If

        PHEDatalogic.Source = "PharmacySourceDatalogic"
        PHEDatalogic.Log = "PHEDatalogic"
        Try
            ' Makes the log overwrite old entries when it fills, so the entries written on
            ' Datalogic failures keep being accepted.
            PHEDatalogic.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
        Catch ex As NotSupportedException
            'el registro de eventos de Mono no maneja la política de desbordamiento
        End Try

        ' Add any initialization after the InitializeComponent() call.
        lClsConfiguracionGeneral = CType(cnf, ConfiguracionGeneral)
        lClsServiciosElectronicos = New ServiciosElectronicos(cn, cnf)
        lClsVentas = New Ventas(cn)
        lClsFolios = New Folios(cn)
        lClsConfigEsp = New ConfiguracionesEspeciales(cn)

        ' Clears earlier data so the grid shows only the services loaded for the provider chosen
        ' below.
        ServiciosDS.Clear()
        ServiciosDS.detalleTelefonicaDT.Clear()
        ' Starts empty; SeleccionarEmpresa fills it with the rows of the chosen service.
        ldtServicios = New ServiciosDS.serviciosDTDataTable
        pnlEmpresas.Visible = True
        ' All three panels share one position and only one is visible at a time; the visible panel
        ' tells the key and button handlers which step the cashier is on.
        pnlEmpresas.Left = 100
        pnlEmpresas.Top = 35
        pnlDatosPago.Visible = False
        pnlDatosPago.Left = 100
        pnlDatosPago.Top = 35
        pnlRegistroPago.Visible = False
        pnlRegistroPago.Left = 100
        pnlRegistroPago.Top = 35
        'Label encabezado de registro de pago
        MuestraEtiquetaResaltada(Me.lblEmpresa, AlineacionTexto.Centrado)

        'cargando la rejilla de la empresa de servicios
        Dim Abrir As Boolean = True

        ' Only the first true flag counts, so with several enabled Pagatodo wins over LDI and LDI
        ' over Datalogic; the third argument selects which services are loaded.
        If lClsConfiguracionGeneral.prPagoEmpresasPagatodo = True Then
            lClsServiciosElectronicos.FillDataListadoServicios(0, Me.ServiciosDS.serviciosDT, 3)
            ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Pagatodo
        ElseIf lClsConfiguracionGeneral.prPagoEmpresasLDI = True Then
            lClsServiciosElectronicos.FillDataListadoServicios(0, Me.ServiciosDS.serviciosDT, 7) 'en lugar de 4 o 1 se coloca 7 para que busque las 4 tipo de Servicio 1(IAVE), 2(Telmex), 3(CFE), 4 (Agua Y Drenaje de Monterrey)
            ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.LDI
        ElseIf lClsConfiguracionGeneral.prPagoServiciosDatalogic = True Then
            lClsServiciosElectronicos.FillDataListadoServicios(0, Me.ServiciosDS.serviciosDT, 11)
            ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Datalogic
        Else
            Abrir = False
            mostrarMensaje("Ningún proveedor para el pago de servicios ha sido seleccionado. Revise su configuración.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)

            Me.Dispose()
        End If
        ' Puts the grid on its first row when services exist; an empty catalog shows message 176
        ' and disposes the form.
        If Abrir = True Then
            If ServiciosDS.serviciosDT.Rows.Count > 0 Then
                grdServicios.Row = 0

                grdServicios.Focus()
            Else
                mostrarMensaje(176)
                Me.Dispose()
            End If
        Else
            Me.Dispose()
        End If

        'Se agregaron para controlar que no este vació el catálogo; se elimino el tema de Pago Electrónico de Teléfono Móvil
        lblImporteTotalVenta.Text = "$ 0.00"

        lblCambio.Text = "$ 0.00"
        txtImportePago.Value = ""
        txtTotalPagar.Value = ""
        txtReferencia.Text = ""
        btnRegresar.Visible = False

        ''////2013/07/17 se hizo en este modo ya que si se deja con menubar me provoca error en el texto, además desabilite el copiado y pegado
        txtReferencia.ContextMenuStrip = blankContextMenu
        txtReferencia2.ContextMenuStrip = blankContextMenu
        '/////////////
        Nuevo()
    End Sub

    ''' <summary>
    ''' Public entry to reset the form; any Limpiar failure is rethrown with a Spanish message and
    ''' the original exception inside.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Steps back one panel: data panel to service list, payment panel to data panel, and from the
    ''' service list it disposes the form. In the two inner cases CerrarPantallaEsc is set to False;
    ''' when the list is showing it is left as it is. Any error is swallowed, so Escape never raises
    ''' a message.
    ''' </summary>
    Private Sub TeclaESC()
        Try
            If pnlDatosPago.Visible = True Then
                'Permitirá regresar a la pantalla de seleccion de empresas
                CerrarPantallaEsc = False
                txtTotalPagar.Value = ""
                txtReferencia.Text = ""
                lblEmpresa.Text = ""
                pnlDatosPago.Visible = False
                pnlEmpresas.Visible = True
                btnRegresar.Visible = False
                ' Drops the chosen service so the next selection starts from an empty table.
                ldtServicios.Clear()
                grdServicios.Focus()
                lblImporteTotalVenta.Text = "0.00"
                txtImportePago.Value = ""
                txtDatalogicDV.Value = ""
                ' Hides and empties every Datalogic control, so fields from an earlier query don't
                ' show for a different service.
                Me.mostrarOcultarControlDatalogic(False, "", False)
            ElseIf pnlRegistroPago.Visible Then
                'Permite regresar a la pantalla del pago 
                CerrarPantallaEsc = False
                txtImportePago.Value = 0
                lblCambio.Text = "$0.00"

                pnlRegistroPago.Visible = False
                pnlDatosPago.Visible = True

                txtReferencia.Text = ""
                ' Unmasks the reference and clears the confirmation, so both must be typed again
                ' before continuing.
                txtReferencia.PasswordChar = Nothing
                txtReferencia2.Text = ""
                ' Restores the caption that ContinuarDatosPago changed to the F12 prompt.
                btnContinuar.Text = "<ENTER> Continuar"
                lblCambio.Appearance.BackColor = lColorFondoCambio
                Label6.Text = "Cambio"
                ' Resets the flag so the next Validating of txtReferencia masks the new entry.
                lSalirValidatingTelefono1 = False
                txtReferencia.Focus()
                lblImporteTotalVenta.Text = "0.00"
                txtImportePago.Value = ""
                txtDatalogicDV.Value = ""
            ElseIf pnlEmpresas.Visible Then
                Me.Dispose()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the form to the service list with new ticket helpers, empty service and payment
    ''' tables, zero amount, empty reference and hidden Datalogic fields. Any error is rethrown with
    ''' a Spanish message.
    ''' </summary>
    Private Sub Limpiar()
        Try
            ' These ticket objects are only created here, so ProcesarPago depends on Nuevo having
            ' run before it prints.
            lClsConfigTicket = New TicketVentaContado(lcnConexion)
            lDSConfigTicket = New ImpresionTicketsDS

            lblImporteTotalVenta.Text = "$ 0.00"

            ldtServicios.Clear()

            ' Clears detail and cash rows from an earlier attempt so nothing stale is saved with
            ' the next payment.
            VentasDS.PagosServiciosDetDT.Clear()
            VentasDS.IngresosCajaDT.Clear()

            lImporte = 0
            lReferencia = ""

            pnlRegistroPago.Visible = False
            pnlDatosPago.Visible = False
            pnlEmpresas.Visible = True


            lblCajero.Text = "Le atiende: " & lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario

            'Datalogic
            mostrarOcultarControlDatalogic(False, "", False)
            DLReferencia1 = ""
            DLReferencia2 = ""
            DLMonto = 0
            DLDV = 0
            DLComision = 0
            DLToken = ""
            DLSaldo = 0.0
            lblDatalogicMonto.Text = "0"


        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies every catalog row whose service code matches the grid's current row into
    ''' ldtServicios, then switches to the data panel with the service name as title. Returns True
    ''' on success; on an error it shows the message and returns the default False.
    ''' </summary>
    Private Function SeleccionarEmpresa() As Boolean

        Try
            Dim lFilas() As ServiciosDS.serviciosDTRow

            ' The filter is built from the code in the current row, e.g. code 15 gives
            ' 'codigoServicioElectronico = 15'.
            lFilas = Me.ServiciosDS.serviciosDT.Select("codigoServicioElectronico = " & grdServicios(Me.grdServicios.Row, "codigoServicioElectronico") & "")
            ' Cleared first so repeated selections don't pile up rows; ProcesarPago writes one
            ' detail row for each row left here.
            ldtServicios.Clear()

            For Each lRow As ServiciosDS.serviciosDTRow In lFilas
                With lRow
                    ldtServicios.AddserviciosDTRow( _
                                                  .codigoServicioElectronico, _
                                                  .SKU, _
                                                  .descripcion, _
                                                  .proveedor, _
                                                  .cobrarComision, _
                                                  .importeComision, _
                                                  .tasaIVAComision, _
                                                  .longitudReferencia)
                End With
            Next

            pnlEmpresas.Visible = False
            pnlDatosPago.Visible = True
            btnRegresar.Visible = True
            lblEmpresa.Text = Me.ldtServicios(0).descripcion
            txtTotalPagar.Focus()
            Return True


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the reference, its retyped confirmation and the amount, shows the total with
    ''' commission, stores lImporte and lReferencia and moves to the payment panel. Each failed
    ''' check shows a numbered message, clears what must be re-entered and returns False. For
    ''' Datalogic the provider is queried next; if the query returns False, the function ends
    ''' without a Return and so gives False.
    ''' </summary>
    Private Function ContinuarDatosPago() As Boolean
        Try
            ' Empty reference: message 206, the confirmation is cleared and unmasked, and entry
            ' restarts at the first box.
            If txtReferencia.Text.Trim.Length = 0 Then
                mostrarMensaje(206)
                txtReferencia2.Text = ""
                txtReferencia.PasswordChar = Nothing
                txtReferencia.Focus()
                Return False
            End If

            ' Missing confirmation clears both boxes and resets the Validating flag so the retyped
            ' reference is masked again.
            If txtReferencia2.Text.Trim.Length = 0 Then
                mostrarMensaje(205)
                txtReferencia.Text = ""
                txtReferencia2.Text = ""
                txtReferencia.PasswordChar = Nothing
                txtReferencia.Focus()
                Me.lSalirValidatingTelefono1 = False
                Return False
            End If

            ' Compared after trimming, so '12345 ' and '12345' count as equal.
            If (txtReferencia.Text.Trim <> txtReferencia2.Text.Trim) Then
                mostrarMensaje(63)

                txtReferencia2.Text = ""
                txtReferencia.Text = ""
                txtReferencia.Focus()
                txtReferencia.PasswordChar = Nothing
                Return False

            End If

            If txtTotalPagar.Text.Trim.Length = 0 Then
                mostrarMensaje(68)
                txtTotalPagar.Focus()
                Return False
            End If

            If txtReferencia.Text.Trim.Length = 0 Then
                mostrarMensaje(69)
                txtReferencia.Focus()
                Return False
            End If

            ' Commission is added only when cobrarComision is 1; e.g. 250.00 to pay and a 12.00
            ' commission show $ 262.00. CalculaPagos and ProcesarPago later parse this formatted
            ' label back as the total.
            If Me.ldtServicios.Rows.Count > 0 Then
                With ldtServicios(0)
                    If .cobrarComision = 1 Then
                        lblComision.Visible = True
                        Label4.Visible = True
                        lblComision.Text = Format(Math.Round(.importeComision, 2), "$ ###,###,##0.00")
                        lblImporteTotalVenta.Text = Format(Math.Round(txtTotalPagar.Value + .importeComision, 2), "$ ###,###,##0.00")
                    Else
                        lblComision.Visible = False
                        Label4.Visible = False
                        lblImporteTotalVenta.Text = Format(Math.Round(txtTotalPagar.Value, 2), "$ ###,###,##0.00")
                    End If
                End With
            End If

            ' ProcesarPago sends this stored amount and reference, not the text boxes' contents.
            lImporte = CType(txtTotalPagar.Value, Double)
            lReferencia = txtReferencia.Text

            pnlDatosPago.Visible = False
            pnlRegistroPago.Visible = True
            ' Caption change marks the F12 step; TeclaESC restores the Enter caption.
            btnContinuar.Text = "<F12> Procesar"
            txtImportePago.Focus()
            txtImportePago.Value = ""
            lblCambio.Text = "$ 0.00"

            'Aquí se consulta la información del servicio contenido en la referencia de acuerdo al proveedor seleccionado. 
            If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Datalogic Then
                If (buscarInfoServicioDatalogic()) Then
                    If (Me.sbCrearObjetosInfo() = True) Then
                        CalculaPagos()
                        Return True 'Termina la función que solo ocupa Datalogic y por seguridad cualquier proveedor de servicios electrónicos queda asignado a LDI
                    Else
                        Return False
                    End If
                End If
            Else
                ' The cash box was just emptied, so CalculaPagos shows the whole total as still
                ' owed.
                CalculaPagos()

                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de abrir la pantalla de cobro", ex)
        End Try


    End Function

    ''' <summary>
    ''' Checks that the cash covers the total, opens a database transaction, takes a folio and gets
    ''' authorization from the configured provider. It then saves the detail, cash-income and daily
    ''' summary rows, commits, prints the ticket and closes the form. A provider refusal rolls back
    ''' and returns False. An exception rolls back too, and when a Pagatodo request has already
    ''' returned it sends a reversal with the same data.
    ''' </summary>
    Private Function ProcesarPago() As Boolean

        Dim lFolio As String = ""
        Dim lFechaTerminal As Date
        Dim lNumeroAutorizacionPT As String = ""
        Dim lReferenciaPrivada As String = ""
        Dim lNumeroControlPrivado As String = ""
        Dim lNumeroAutorizacionPrivado As String = ""
        Dim lCodigoServicioPT As String = ""
        Dim lNumeroSucursalPT As String = ""
        Dim lIDUsuarioPT As String = ""
        Dim lImportePT As Double = 0
        Dim lRespuestaPT As Boolean = False
        Dim lNumeroAutorizacion As String = ""
        Dim lNumeroControl As String = ""
        Dim lReferenciaServicio As String = ""
        Dim lMensajeRespuesta As String = ""
        Dim lcodRespuesta As String = ""
        Dim lAsentarTodo As Boolean = False
        Dim lTipoPago As Byte = 0
        Dim lGenerarContraVale As Boolean = False
        Dim lNotaCD As String = 0
        Dim lImporteRecibido As Double = 0
        Dim lEsTiempoAire As Boolean
        Dim lEsPagoServicios As Boolean
        Dim lRow As ServiciosDS.serviciosDTRow = Nothing
        Dim Auth As String = ""
        Dim lCadena As String = ""
        Dim Tienda As String = ""
        Dim NumFolio As String = ""
        Dim lCadena2 As String = ""

        Dim timeOutPT As Boolean = False


        'para Datalogic
        Dim sFecha As String
        Dim sBanco As String
        Dim sCajero As String
        Dim iSecuencia As Integer
        Dim sMensajeError As String = ""
        Dim sReferencia As String
        Dim oSAT As ModuloVentas.WSDatalogic.cCampo() = Nothing
        Dim lDatoxEncriptar As String
        Dim sMonto As Double

        Dim Merchant As String
        Dim sToken As String
        Dim sCodigoServicio As String
        Dim sRespuesta As String
        Dim sReferenciaAdicional As String
        Dim bAplicoVenta As Boolean = False
        Dim iErrorCode As Integer
        Dim sErrorDesc As String
        Dim bespera As Boolean = False
        Dim DLeventLog As Boolean = False


        Try

            'Validaciones
            Dim cantidad As Double = IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, "0")
            Dim total As Double = IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")

            ' Cash must equal or exceed the total; e.g. 200 against 262.00 shows message 44 and
            ' returns before any transaction is opened.
            If cantidad < total Then
                mostrarMensaje(44)
                txtImportePago.Focus()
                Exit Function
            End If

            ' Everything from the folio to the summary update runs inside this transaction; each
            ' failure path below rolls it back before returning.
            lcnConexion.BeginTran()

            ' Disabled while the provider is called; F12 and the button both check Enabled, so a
            ' second charge can't start meanwhile. The Finally block enables it again.
            btnContinuar.Enabled = False

            ' This folio identifies the payment in the provider request, the detail row, the cash
            ' row and the ticket.
            lFolio = Me.lClsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.PagoElectronicoServicios)
            'se obtendran todos los datos de la consulta
            'Actualizacion 100809
            lCodigoServicioElectronico = 0
            lSKU = ldtServicios(0).SKU
            'Fin de Actualización 100809
            lImporteRecibido = txtImportePago.Text
            lAsentarTodo = True
            lPagoServiciosElectronico = True
            lEsTiempoAire = lTiempoAire
            lEsPagoServicios = lPagoServicios
            ' Terminal date comes from the database connection and is used both in the provider
            ' request and in the detail row.
            lFechaTerminal = lClsServiciosElectronicos.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora)
            'Determinar el detalle del pago del servicio electrónico
            Dim lProveedor As ServiciosElectronicos.LDI_Servicios_trxSubType = ldtServicios(0).proveedor

            ' The catalog commission includes IVA and is split with the branch rate; with 23.20 at
            ' a rate of 16, the net part is 23.20 / 1.16 = 20.00 and the IVA part is 3.20.
            If ldtServicios(0).cobrarComision = 1 Then
                limporteComision = CType(ldtServicios(0).importeComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)), Double)
                '  "Al ImporteComision le contaba el IVA completamente y necesito quitarle el IVA de $20   200912"

                'IVA = ImporteComisionPHE - (ImporteComisionPHE / 1.16)
                ltasaIVAComision = CType(ldtServicios(0).importeComision - (ldtServicios(0).importeComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))), Double)

            Else
                limporteComision = CType(0, Double)
                ltasaIVAComision = CType(0, Double)

            End If


            Dim lCambio As Double = CType(lblCambio.Text, Double)

            ' Provider is derived again from configuration, with LDI checked before Pagatodo here;
            ' with no flag set, the transaction is rolled back and False returned.
            If lClsConfiguracionGeneral.prPagoEmpresasLDI = True Then
                'Aqui pasa si se configuro para ocupar LDI
                ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.LDI
            ElseIf lClsConfiguracionGeneral.prPagoEmpresasPagatodo = True Then
                'Aqui Beta PagaTodo
                ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Pagatodo
            ElseIf lClsConfiguracionGeneral.prPagoServiciosDatalogic = True Then
                'Aqui Datalogic
                ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Datalogic
            Else
                lcnConexion.RollbackTran()
                Return False
            End If

            If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Pagatodo Then

                lLlavero = ""

                'Actualizacion 100809
                Dim doc As System.Xml.XmlDocument
                doc = New System.Xml.XmlDocument
                doc.XmlResolver = Nothing
                ' Reads the request key from an XML file in the application folder: the text of
                ' the fifth child of the root's first child. Setting XmlResolver to Nothing stops
                ' the load from fetching external resources.
                doc.Load(My.Application.Info.DirectoryPath + "\ConfigAPIPagaTodoV3.xml")
                Dim keysx As String = ""
                Dim root As System.Xml.XmlNode
                root = doc.DocumentElement
                keysx = root.ChildNodes.Item(0).ChildNodes.Item(4).InnerText

                Dim versionapi As String = "0001"
                Dim usuariopt As String
                ' Login is cut to its first 16 characters; a 20-character login sends only the
                ' first 16.
                If (lClsConfiguracionGeneral.prUsuarioLogueado.LogIn.Length > 16) Then
                    usuariopt = lClsConfiguracionGeneral.prUsuarioLogueado.LogIn.Substring(0, 16)
                Else
                    usuariopt = lClsConfiguracionGeneral.prUsuarioLogueado.LogIn
                End If

                ' Synchronous request; the authorization, control numbers and response message are
                ' read from the trailing arguments after it returns, and a False result means the
                ' charge was refused.
                lAsentarTodo = lClsServiciosElectronicos.SolicitudPagatodo(ServiciosElectronicos.UTipoServicio_PT.ComprarAire, _
                               ServiciosElectronicos.UTipoTransaccionPagaTodo.Venta, _
                                       lClsConfiguracionGeneral.prCodigoSucursal, _
                                       lClsConfiguracionGeneral.prCodigoCaja, _
                                       lSKU, _
                                       lReferencia, _
                                       lImporte, _
                                       lFolio, _
                                       lLlavero, _
                                       lFechaTerminal, _
                                       limporteComision, _
                                       ltasaIVAComision, _
                                       keysx, _
                                       versionapi, _
                                       usuariopt, _
                                       lNumeroAutorizacionPT, _
                                       lNumeroAutorizacionPrivado, _
                                       lNumeroControlPrivado, _
                                       lReferenciaPrivada, _
                                       lcodRespuesta, _
                                       lNumeroSucursalPT, _
                                       lIDUsuarioPT, _
                                       lImportePT, _
                                       lRespuestaPT, _
                                       lNotaCD, _
                                       lMensajeRespuesta)
                ' Marks that Pagatodo has answered; the catch block sends a reversal only when
                ' this is True.
                timeOutPT = True
                btnContinuar.Enabled = True
                If lAsentarTodo = False Then
                    mostrarMensaje(lMensajeRespuesta, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Me.UseWaitCursor = False
                    Return False
                Else
                    'Actualizacion 100809
                    lNumeroAutorizacion = lNumeroAutorizacionPT
                End If
            ElseIf ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.LDI Then
                ' Maps the catalog's proveedor value to an LDI transaction type and a fixed
                ' service code; a value not listed leaves both at their defaults.
                Dim Tipo_Transaccion As ServiciosElectronicos.LDI_trxType
                Dim Tipo_Servicio As Short
                Select Case lProveedor
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.IAVE
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.ServicioElectronicos
                        Tipo_Servicio = 3
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAACATEL
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 100
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAMOVISTAR
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 150
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELMEX
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.TELMEX
                        Tipo_Servicio = 0 'No hay tipo de servicio para Telmex
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAUNEFON
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 250
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICATELCEL
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 500
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAIUSACELL
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 650
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICATIMIFONICA
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 800
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAVIRGIN
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 1700
                    Case ServiciosElectronicos.LDI_Servicios_trxSubType.TELEFONICAMETROPCS
                        Tipo_Transaccion = ServiciosElectronicos.LDI_trxType.VentasTelefonicas
                        Tipo_Servicio = 2700
                End Select

                ' Authorization request; the answer is then read by control number through
                ' LDI_ObtieneRespuesta.
                lClsServiciosElectronicos.LDI_SolicitarAutorizacion _
                                                                        (lClsConfiguracionGeneral.prServidorLDI, _
                                                                         CInt(lClsConfiguracionGeneral.prPuertoLDI), _
                                                                         lClsConfiguracionGeneral.prEmpresaLDI, _
                                                                         lClsConfiguracionGeneral.prCodigoSucursal.ToString, _
                                                                         lClsConfiguracionGeneral.prCodigoCaja.ToString, _
                                                                         Tipo_Transaccion, _
                                                                         Tipo_Servicio, _
                                                                         lImporte, _
                                                                         lFolio, _
                                                                         "10002", _
                                                                         lNumeroAutorizacion, _
                                                                         lNumeroControl, _
                                                                        lNumeroTelefono, _
                                                                        txtReferencia.Text, _
                                                                        "", _
                                                                        "", _
                                                                        "", _
                                                                        "", _
                                                                        0, _
                                                                        False)
                btnContinuar.Enabled = True
                lReferenciaServicio = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lNumeroControl, ServiciosElectronicos.LDI_FieldsID.ReferenciaServicio)

                ' A ReferenciaServicio of '0' means approved, and the LDI transaction id and
                ' account are read. Any other value shows the error field, rolls back and returns
                ' False.
                If lReferenciaServicio = "0" Then
                    lcodRespuesta = lReferenciaServicio
                    lNumeroAutorizacion = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lNumeroControl, ServiciosElectronicos.LDI_FieldsID.IDTransaccionLDI)
                    lCodigoServicioPT = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lNumeroControl, ServiciosElectronicos.LDI_FieldsID.NumeroCuenta)
                Else
                    lReferenciaServicio = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lNumeroControl, ServiciosElectronicos.LDI_FieldsID.MensajeError)
                    mostrarMensaje("La transacción no fue aprobada, Motivo: " & lReferenciaServicio, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Return False
                End If

            ElseIf ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Datalogic Then
                'aqui pasa el cobro de servicio electronico
                sUsuario = lClsConfiguracionGeneral.prUsuarioDatalogic
                sContraseña = lClsConfiguracionGeneral.prContrasenaDatalogic
                iTimeOut = lClsConfiguracionGeneral.prTimeOutDatalogic
                iGrupo = CInt(lClsConfiguracionGeneral.prGrupoDatalogic)
                iCadena = CInt(lClsConfiguracionGeneral.prCadenaDatalogic)
                iTienda = CInt(lClsConfiguracionGeneral.prTiendaDatalogic)
                iPos = lClsConfiguracionGeneral.prCodigoCaja
                iCajero = CInt(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario)
                sURL = lClsConfiguracionGeneral.prUrlDatalogic

                ' The Datalogic net commission and its IVA part on the next
                ' line both use the branch rate, so the two add back up to DLComision
                ' for any prTasaIVASucursal. With DLComision 11.60 and a rate of 16, that gives
                ' 10.00 and 1.60.
                limporteComision = CType(DLComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)), Double)
                '  "Al ImporteComision le contaba el IVA completamente y necesito quitarle el IVA de $20   200912"
                ltasaIVAComision = CType(DLComision - (DLComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))), Double)
                ' Puts the typed check digit and lImporte into the DV and MONTO rows of the query
                ' fields before the payment request.
                actualizarRespuestaInfo()

                ' Reuses iTransaccion from the query; on success the authorization number and the
                ' oSAT field array are read afterwards, oSAT for the ticket.
                If (lClsServiciosElectronicos.fnDataLogic_ObtieneRespuesta(iCajero, _
                                                                           lSKU, _
                                                                           txtReferencia.Text, _
                                                                            CDec(lImporte), _
                                                                           Format(Now, "dd/MM/yyyy"), _
                                                                           CInt(iTransaccion), _
                                                                           ServiciosElectronicos.TipoServicio.Servicicos, _
                                                                           ServiciosElectronicos.OperacionDatalogic.Pago, _
                                                                           lNumeroAutorizacion, _
                                                                           sMensajeError, _
                                                                           iErrorCode, _
                                                                           sErrorDesc, _
                                                                           oSAT, _
                                                                           False)) Then
                    lCodigoServicioPT = iTransaccion
                Else
                    ' On refusal: shows the code and description, rolls back, updates the folio
                    ' counter for the transaction, writes an event-log entry and steps back to the
                    ' data panel through TeclaESC.
                    mostrarMensaje("No se pudo realizar la transacción. Intente mas tarde. Código (" & iErrorCode & "): " & sErrorDesc, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Me.lClsFolios.ActualizaConsecutivo(29, CInt(iTransaccion), 2)

                    PHEDatalogic.WriteEntry(iErrorCode & " " & sErrorDesc)
                    TeclaESC()
                    Return False
                End If
            End If

            VentasDS.PagosServiciosDetDT.Clear()

            ' The loop reuses lRow, so afterwards it holds the last service row, which the summary
            ' update below reads for its code.
            For Each lRow In Me.ldtServicios
                With lRow
                    VentasDS.PagosServiciosDetDT.AddPagosServiciosDetDTRow( _
                                                    lFolio, _
                                                    .codigoServicioElectronico, _
                                                    lClsConfiguracionGeneral.prCodigoSucursal, _
                                                    lClsConfiguracionGeneral.prCodigoCaja, _
                                                    2, _
                                                    lFechaTerminal, _
                                                    lSKU, _
                                                    lReferencia, _
                                                    lCodigoServicioPT, _
                                                    lNumeroAutorizacion, _
                                                    lImporte, _
                                                    lIva, _
                                                    lNumeroAutorizacionPrivado, _
                                                    lNumeroControlPrivado, _
                                                    lReferenciaPrivada, _
                                                    lcodRespuesta, _
                                                    limporteComision, _
                                                    ltasaIVAComision, _
                                                    lGenerarContraVale, _
                                                    0, _
                                                    lCambio, _
                                                    lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                End With
            Next


            ' The cash-income row records the cash actually received, not the total, under the
            ' same folio.
            VentasDS.IngresosCajaDT.Clear()
            With VentasDS.IngresosCajaDT
                .AddIngresosCajaDTRow(lFolio, _
                                        1, _
                                        lClsConfiguracionGeneral.prCodigoSucursal, _
                                        lClsConfiguracionGeneral.prCodigoCaja, _
                                        lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, _
                                        New Date(Now.Year, Now.Month, Now.Day), _
                                        New Date(Now.Year, Now.Month, Now.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), _
                                        "", _
                                        "", _
                                        lImporteRecibido, _
                                        1)
            End With


            ' Cash rows go in through a property and detail rows as an argument; both must be set
            ' before GuardarPagoServicios.
            lClsVentas.prIngresosCaja = VentasDS.IngresosCajaDT

            lClsVentas.GuardarPagoServicios(True, True, False, VentasDS.PagosServiciosDetDT)


            ' Adds one sale and lImporte to today's summary for the service code, inside the same
            ' transaction.
            lClsVentas.afectarBD("conResumenDiarioServiciosElectronicos", "upConcentradoInformacionServiciosElectronicos", "", 2, "numeroLicencia", "", "fecha", New Date(Now.Year, Now.Month, Now.Day), "codigoServicioElectronico", lRow.codigoServicioElectronico, "cantidadVendida", 1, "montoPagoServicios", lImporte)

            '/*--------Para Imprimir Tickect----------*/
            lcnConexion.CommitTran()
            mostrarMensaje(70)
            ' Reloads configuration so the print flag and printer path are current.
            lClsConfiguracionGeneral.FillData(1)
            If lClsConfiguracionGeneral.HayDatos = True Then

                If lClsConfiguracionGeneral.prImprimirTicketVenta = True Then

                    lDSConfigTicket.EncabezadoDT.Clear()
                    lDSConfigTicket.DetalleDT.Clear()
                    lDSConfigTicket.TotalesDT.Clear()

                    lClsConfigTicket.TraeDatosEncabezado(ClaseBase.uTipoConsulta.Desglozado, "C", "E", lDSConfigTicket.EncabezadoDT)
                    lClsConfigTicket.TraeDatosDetalle(ClaseBase.uTipoConsulta.Desglozado, "C", "D", lDSConfigTicket.DetalleDT)
                    lClsConfigTicket.TraeDatosTotales(ClaseBase.uTipoConsulta.Desglozado, "C", "T", lDSConfigTicket.TotalesDT)

                    ' Prints only when header, detail and totals templates all hold data;
                    ' otherwise message 43.
                    If lClsConfigTicket.HayDatos(lDSConfigTicket.EncabezadoDT, lDSConfigTicket.DetalleDT, lDSConfigTicket.TotalesDT) = True Then
                        If lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then

                            If lClsConfiguracionGeneral.existeImpresora = False Then
                                mostrarMensaje(Mensaje.impresoraNoDisponible)
                            Else
                                Try
                                    Dim tabla As New DataTable
                                    'datatable para almacenar la información que será estraída por cada servicio electrónico para Datalogic
                                    'a esta información se le agregarán los campos de 'transacción' y 'código'
                                    If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Datalogic Then
                                        sKey = lClsConfiguracionGeneral.prKeyDatalogic.ToString
                                        tabla.Columns.Add("Nombre", Type.GetType("System.String"))
                                        tabla.Columns.Add("Dato", Type.GetType("System.String"))
                                        Dim i As Integer

                                        For i = 0 To oSAT.Length - 1
                                            If oSAT(i).iClase = 6 Then
                                                If oSAT(i).sCampo = "REFERENCIA" Then
                                                    tabla.Rows.Add(oSAT(i).sCampo.ToString, oSAT(i).sCampo.ToString + ": " + PXSecurity.Datalogic.Classes.PXCryptography.PXDecryptFX(CStr(oSAT(i).sValor), sKey))
                                                ElseIf oSAT(i).sCampo = "REFERENCIA2" Then
                                                    tabla.Rows.Add(oSAT(i).sCampo.ToString, oSAT(i).sCampo.ToString + ": " + PXSecurity.Datalogic.Classes.PXCryptography.PXDecryptFX(CStr(oSAT(i).sValor), sKey))
                                                Else
                                                    tabla.Rows.Add(oSAT(i).sCampo.ToString, oSAT(i).sCampo.ToString + ": " & oSAT(i).sValor)
                                                End If
                                            Else
                                                If oSAT(i).bEncriptado = True Then
                                                    tabla.Rows.Add(oSAT(i).sCampo.ToString, oSAT(i).sCampo.ToString + ": " + PXSecurity.Datalogic.Classes.PXCryptography.PXDecryptFX(CStr(oSAT(i).sValor), sKey))
                                                Else
                                                    tabla.Rows.Add(oSAT(i).sCampo.ToString, oSAT(i).sValor)
                                                End If
                                            End If

                                        Next
                                        ' Adds the transaction number as one more row; a single
                                        ' value fills the Nombre column.
                                        tabla.Rows.Add(iTransaccion)
                                        tabla.AcceptChanges()
                                    End If

                                    ' Other providers pass the table empty.
                                    lClsVentas.TicketServiciosElectronicos(lFolio, False, True, lClsConfiguracionGeneral, ProveedorPagoServicios, tabla, False)

                                Catch ex As Exception
                                    ' A base message of '239' shows the printer-unavailable
                                    ' notice; any other message is shown as it is, and the payment
                                    ' stays committed either way.
                                    If (ex.GetBaseException.Message = "239") Then
                                        mostrarMensaje(Mensaje.impresoraNoDisponible)
                                    Else
                                        mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    End If
                                End Try
                            End If
                        End If

                    Else
                        mostrarMensaje(43)
                    End If

                End If

            End If

            ' Resets and closes only after a successful commit; the callers in this form ignore
            ' the True result.
            Nuevo()
            Me.Close()

            Return True
        Catch ex As Exception
            ' Rolls back first; a socket failure also shows the network message.
            lcnConexion.RollbackTran()
            If TypeOf ex.GetBaseException Is System.Net.Sockets.SocketException Then
                mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If

            ' The reversal sends the same folio, amount, keychain and authorization data gathered
            ' for the request.
            If (lClsConfiguracionGeneral.prPagoEmpresasPagatodo And timeOutPT) Then
                lAsentarTodo = lClsServiciosElectronicos.SolicitudPagatodoReversoPagoServicios( _
                                              lClsConfiguracionGeneral.prCodigoSucursal, _
                                              lClsConfiguracionGeneral.prCodigoCaja, _
                                              ldtServicios(0).SKU, _
                                              lReferencia, _
                                              lImporte, _
                                              lFolio, _
                                              lLlavero, _
                                              lFechaTerminal, _
                                              limporteComision, _
                                              ltasaIVAComision, _
                                              lNumeroAutorizacionPT, _
                                              lNumeroAutorizacionPrivado, _
                                              lNumeroControlPrivado, _
                                              lReferenciaPrivada, _
                                              lcodRespuesta, _
                                              lNumeroSucursalPT, _
                                              lIDUsuarioPT, _
                                              lImportePT, _
                                              lRespuestaPT, _
                                              lNotaCD, _
                                              lMensajeRespuesta)
            End If

            If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.TelmexDatalogic Then
                lClsServiciosElectronicos.HiloReversoDatalogic.Start()
                PHEDatalogic.WriteEntry(ex.ToString)
            End If
            ' Leaves the function with its default result, False.
            Exit Function
        Finally
            ' Runs on every exit, including the early exit on short cash and success, so the
            ' button becomes usable again.
            btnContinuar.Enabled = True
        End Try

    End Function

    ''' <summary>
    ''' Compares cash received with the total label and shows the difference: red with 'Resta' while
    ''' money is owed, green with 'Cambio' once covered. With a total of 262.00 and 300 received,
    ''' the balance is -38.00 and $ 38.00 is shown as change; with nothing received, all 262.00
    ''' shows as owed. Errors are rethrown with a Spanish message.
    ''' </summary>
    Private Sub CalculaPagos()
        Try
            Dim lImportePago As Double = 0
            Dim lImporteTotalPago As Double = 0
            Dim lCambio As Double = 0

            Dim lTotalVenta As Double = 0
            Dim lSaldoPendiente As Double = 0

            ' The total is parsed from the label; non-numeric text becomes 0.
            lTotalVenta = IIf(IsNumeric(Me.lblImporteTotalVenta.Text), Me.lblImporteTotalVenta.Text, "0")


            lImportePago = lImportePago + IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, 0)


            lImporteTotalPago = lImporteTotalPago + IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, 0)

            ' With no cash, the whole total is pending; otherwise the balance is the total minus
            ' the cash, or minus the cash alone when the total is 0 or less.
            If lImporteTotalPago <> 0 Then
                lSaldoPendiente = lTotalVenta
                If lSaldoPendiente <= 0 Then
                    lSaldoPendiente = lImportePago * -1

                ElseIf lSaldoPendiente > 0 Then
                    lSaldoPendiente = lSaldoPendiente - lImportePago
                Else
                    lSaldoPendiente = 0
                End If
            Else
                lSaldoPendiente = CType(Me.lblImporteTotalVenta.Text, Double)
            End If

            ' Reads the same label again as the comparison base; when both reads agree, a zero
            ' balance takes the 'Cambio' branch.
            lImporteTotalPago = Me.lblImporteTotalVenta.Text

            If lSaldoPendiente = 0 Then
                If lTotalVenta > lImporteTotalPago Then
                    Me.lblCambio.Appearance.BackColor = lColorFondoFalta
                    Label6.Text = "Resta"
                Else
                    Me.lblCambio.Appearance.BackColor = lColorFondoCambio
                    Label6.Text = "Cambio"
                End If
            ElseIf lSaldoPendiente > 0 Then
                Me.lblCambio.Appearance.BackColor = lColorFondoFalta
                Label6.Text = "Resta"

            ElseIf lSaldoPendiente < 0 Then
                Me.lblCambio.Appearance.BackColor = lColorFondoCambio
                Label6.Text = "Cambio"

            End If

            ' Shown as an absolute value; the caption and color tell owed from change.
            lblCambio.Text = Format(Math.Abs(lSaldoPendiente), "$ ###,###,##0.00")


        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los pagos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries Datalogic with the typed reference and SKU before payment. It takes a new folio of
    ''' type 29, derives iTransaccion from it and sets it and the POS id on the gateway. On success
    ''' it copies the returned field table into ldtCamposRespuesta. Returns False when Datalogic is
    ''' not configured or the query fails.
    ''' </summary>
    Private Function buscarInfoServicioDatalogic() As Boolean
        Dim sRespuesta As Boolean = False 'Está variable proviene del método que acciona el WebServices del proveedor
        'a partir de la referencia Datalogic obtiene la descripción de los campos relacionados al servicio buscado y
        'los guardada en un DataSet
        Try
            If lClsConfiguracionGeneral.prPagoServiciosDatalogic = True Then
                Dim sFecha As String = ""
                Dim sBanco As String = ""
                Dim sCajero As String = ""
                Dim iSecuencia As Integer = 0
                Dim sReferencia As String = ""
                Dim sToken As String = ""
                Dim lFolio As String = ""
                Dim lMonto As Double = 0
                Dim lFechaTerminal As Date

                Dim oSAT() As ModuloVentas.WSDatalogic.cCampo = Nothing
                Dim Comando As New ModuloVentas.WSDatalogic.PxUniversal
                Dim p As New PXSecurity.Datalogic.Classes.PXCryptography

                Dim sMensajeError As String = ""
                Dim iErrorCode As Integer = 0
                Dim sErrorDesc As String = ""
                Dim bRegresoInfoWS As Boolean = False 'Obtiene el booleano de la resp del método fn_Datalogic...


                lFolio = lClsFolios.GeneraFolio(29)
                iSecuencia = 0
                ' sReferencia holds the SKU here; it is passed both as the SKU and in the slot
                ' where ProcesarPago receives the authorization number.
                sReferencia = ldtServicios(0).SKU.ToString
                iPos = lClsConfiguracionGeneral.prCodigoCaja
                lMonto = txtTotalPagar.Text
                lTelefonica = ldtServicios(0).codigoServicioElectronico
                lFechaTerminal = lClsServiciosElectronicos.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora)

                bRegresoInfoWS = True


                iCajero = CInt(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario)
                ' Drops the folio's first character and converts the rest; folio 'A0457' gives
                ' 457, while non-digits after the first character throw and are wrapped below.
                iTransaccion = CInt(lFolio.Substring(1, lFolio.Length - 1))

                With lClsServiciosElectronicos
                    ' Wait cursor during the web call; reset to Default after the With block.
                    Cursor = Cursors.WaitCursor
                    'lean todo lo referente a Datalogic en esta nueva funcion .....
                    .prTransaccion = iTransaccion
                    .prIDPos = iPos

                    ldtCamposRespuesta = New ServiciosDS.CamposRespuestaDTDataTable

                    If (lClsServiciosElectronicos.fnDataLogic_ObtieneRespuesta(iCajero, _
                                                                            sReferencia, _
                                                                            txtReferencia.Text, _
                                                                             CDec(lMonto), _
                                                                            Format(Now, "dd/MM/yyyy"), _
                                                                            CInt(iTransaccion), _
                                                                            ServiciosElectronicos.TipoServicio.Servicicos, _
                                                                            ServiciosElectronicos.OperacionDatalogic.Consulta, _
                                                                            sReferencia, _
                                                                            sMensajeError, _
                                                                            iErrorCode, _
                                                                            sErrorDesc, _
                                                                            oSAT, _
                                                                            True)) Then


                        ' The fields come from the gateway's prDtCamposRespuesta after the call,
                        ' not from oSAT.
                        Me.ldtCamposRespuesta = .prDtCamposRespuesta '//asigna el resultado de la consulta del servicio

                        sRespuesta = True
                    End If

                End With
                Cursor = Cursors.Default

            End If
            Return sRespuesta
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el servicio por su referencia", ex)

        End Try

    End Function

    ''' <summary>
    ''' With mostrar False, hides, empties and re-enables every Datalogic control. With True, shows
    ''' only the group named by campo ('monto', 'DV', 'ref', 'ref2', 'token' or 'saldo'), filling
    ''' read-only boxes from the DL fields. It does so only when valor is True, and an unknown name
    ''' does nothing.
    ''' </summary>
    Private Sub mostrarOcultarControlDatalogic(ByVal mostrar As Boolean, ByVal campo As String, ByVal valor As Boolean)

        Try
            If mostrar = False Then
                lblMonto.Visible = False
                Me.lblDatalogicMonto.Text = "0"
                Me.lblDatalogicMonto.Visible = False
                lblDatalogicInfo.Visible = False
                lblDatalogicDV.Visible = False
                lblDatalogicReferencia.Visible = False
                lblDatalogicReferencia2.Visible = False
                lblDatalogicToken.Visible = False
                lblDatalogicSaldo.Visible = False
                txtDatalogicDV.Visible = False
                txtDatalogicDV.Enabled = True
                txtDatalogicDV.Value = ""
                txtDatalogicReferencia1.Enabled = True
                txtDatalogicReferencia1.Value = ""
                txtDatalogicReferencia1.Visible = False
                txtDatalogicReferencia2.Visible = False
                txtDatalogicReferencia2.Enabled = True
                txtDatalogicReferencia2.Value = ""
                txtDatalogicToken.Visible = False
                txtDatalogicToken.Enabled = True
                txtDatalogicToken.Value = ""
                txtDatalogicSaldo.Enabled = True
                txtDatalogicSaldo.Value = ""
                txtDatalogicSaldo.Visible = False

            Else
                ' 'monto' is tested apart from the chain below, so it only shows the amount label.
                If campo = "monto" Then
                    If valor = True Then
                        lblMonto.Visible = True
                        Me.lblDatalogicMonto.Visible = True

                    End If
                End If
                If campo = "DV" Then
                    If valor = True Then
                        lblDatalogicDV.Visible = True
                        txtDatalogicDV.Visible = True
                        ' Check digit box takes one character; txtDatalogicDV_KeyPress enforces
                        ' the same for typed keys.
                        txtDatalogicDV.MaxLength = 1
                        lblDatalogicInfo.Visible = True
                    End If

                ElseIf campo = "ref" Then
                    If valor = True Then
                        lblDatalogicReferencia.Visible = True
                        txtDatalogicReferencia1.Visible = True
                        ' DLReferencia1, DLReferencia2, DLToken and DLSaldo must be set before
                        ' this call, as sbCrearObjetosInfo does.
                        txtDatalogicReferencia1.Value = DLReferencia1
                        txtDatalogicReferencia1.Enabled = False
                    End If
                ElseIf campo = "ref2" Then
                    If valor = True Then
                        txtDatalogicReferencia2.Visible = True
                        lblDatalogicReferencia2.Visible = True
                        txtDatalogicReferencia2.Value = DLReferencia2
                        txtDatalogicReferencia2.Enabled = False
                    End If

                ElseIf campo = "token" Then
                    If valor = True Then
                        lblDatalogicToken.Visible = True
                        txtDatalogicToken.Visible = True
                        txtDatalogicToken.Value = DLToken
                        txtDatalogicToken.Enabled = False
                    End If

                ElseIf campo = "saldo" Then
                    If valor = True Then
                        lblDatalogicSaldo.Visible = True
                        txtDatalogicSaldo.Visible = True
                        txtDatalogicSaldo.Value = DLSaldo
                        txtDatalogicSaldo.Enabled = False
                    End If
                End If
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar los controles para Datalogic", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Walks the query fields by name. COMISION replaces the shown commission and total, DV shows
    ''' the check-digit entry, and REFERENCIA, REFERENCIA2, TOKEN and SALDO store their value and
    ''' show it read-only. MONTO stores the amount and shows it only for class 1. Returns True when
    ''' any field exists; on an empty table it returns False and ContinuarDatosPago skips the change
    ''' calculation.
    ''' </summary>
    Private Function sbCrearObjetosInfo() As Boolean
        Try
            If ldtCamposRespuesta.Rows.Count > 0 Then
                For Each c As ServiciosDS.CamposRespuestaDTRow In ldtCamposRespuesta
                    If c.valor IsNot Nothing Then
                        If c.campo = "COMISION" Then '//Agregado el 091209 para mostrar la comisión de Datalogic
                            ' COMISION 11.60 with 250.00 to pay shows $ 261.60 as the total,
                            ' overriding the catalog commission shown earlier.
                            Me.DLComision = CDbl(c.valor)
                            Me.lblComision.Visible = True
                            Label4.Visible = True
                            Me.lblComision.Text = Format(CDec(c.valor), "$ ###,###, ##0.00")
                            lblImporteTotalVenta.Text = Format(Math.Round(txtTotalPagar.Value + c.valor, 2), "$ ###,###,##0.00")
                        ElseIf c.campo = "DV" Then
                            mostrarOcultarControlDatalogic(True, "DV", True)
                        ElseIf c.campo = "REFERENCIA" Then
                            DLReferencia1 = c.valor
                            mostrarOcultarControlDatalogic(True, "ref", True)
                        ElseIf c.campo = "REFERENCIA2" Then
                            DLReferencia2 = c.valor
                            mostrarOcultarControlDatalogic(True, "ref2", True)
                        ElseIf c.campo = "TOKEN" Then
                            DLToken = c.valor
                            mostrarOcultarControlDatalogic(True, "token", True)
                        ElseIf c.campo = "SALDO" Then
                            DLSaldo = CDbl(c.valor)
                            'Datalogic no envía al servicio el saldo. No es monto ni limite de tiempo.
                            mostrarOcultarControlDatalogic(True, "saldo", True)
                        ElseIf c.campo = "MONTO" Then
                            'en caso de tener varios 'Montos', solo mostrará el que corresponda al que tenga la clase = 1. Costo total del servicio
                            If c.clase = 1 Then '// si es 2 compra el tiempo, si es 1 solo consulta el servicio
                                Me.mostrarOcultarControlDatalogic(True, "monto", True)
                                Me.lblDatalogicMonto.Text = Format(CDec(c.valor), "$ ###,###, ##0.00")
                            End If
                            ' DLMonto keeps the value of the last MONTO row seen, whatever its
                            ' class.
                            Me.DLMonto = CDbl(c.valor)
                        End If
                    End If
                Next
                Return True 'Esta función regresa un valor Boolean, si tiene datos = true, si no = false, y manda un error en el Catch
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try



    End Function

    ''' <summary>
    ''' Writes user input back into the query fields before payment: DV gets the typed check digit
    ''' and MONTO gets lImporte, for rows whose first column is not empty.
    ''' </summary>
    Private Sub actualizarRespuestaInfo()
        Try
            For Each c As ServiciosDS.CamposRespuestaDTRow In ldtCamposRespuesta
                If c(0).Length > 0 Then
                    If c.campo = "DV" Then
                        c.valor = txtDatalogicDV.Value
                    ElseIf c.campo = "MONTO" Then
                        c.valor = lImporte

                    End If
                End If
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar la respuesta de Datalogic", ex)
        End Try
    End Sub

#Region "Método asociados a los usuarioes"
    ''' <summary>
    ''' Double-click selects the highlighted service; any error is ignored.
    ''' </summary>
    Private Sub grdServicios_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdServicios.DoubleClick
        Try
            SeleccionarEmpresa()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdServicios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdServicios.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SeleccionarEmpresa()
                ' Stops the Enter from being processed further once the service is selected.
                e.SuppressKeyPress = True

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape steps back a panel. F12 charges only on the payment panel and only while btnContinuar
    ''' is enabled, the same guard as the button click, so a charge in progress can't be started
    ''' again.
    ''' </summary>
    Private Sub cajFrmPagoServicios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                TeclaESC()
            End If

            If e.KeyCode = Keys.F12 Then
                If pnlRegistroPago.Visible = True Then
                    If btnContinuar.Enabled = True Then
                        ProcesarPago()
                    Else
                        Exit Sub
                    End If

                End If
            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape is also caught at the preview stage.
    ''' </summary>
    Private Sub cajFrmPagoServicios_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                TeclaESC()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmPagoServicios_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            grdServicios.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub pnlDatosPago_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlDatosPago.VisibleChanged
        Try

            If pnlDatosPago.Visible Then
                ' Puts the cursor in the amount box whenever the data panel appears.
                txtTotalPagar.Focus()

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes change when leaving the amount box; empty text skips it.
    ''' </summary>
    Private Sub txtTotalPagar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTotalPagar.Validating

        Try
            If txtTotalPagar.Text.Trim.Length > 0 Then
                CalculaPagos()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtImportePago_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImportePago.Validating
        Try
            If txtImportePago.Text.Trim.Length > 0 Then
                CalculaPagos()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clipboard is emptied on focus, click and each key press, so a paste brings nothing into the
    ''' reference; together with the blank menu, the reference has to be typed.
    ''' </summary>
    Private Sub txtReferencia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.GotFocus
        Try
            lSalirValidatingTelefono1 = False
            Clipboard.Clear()
            txtReferencia.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter with at least 10 characters masks the reference and moves to the confirmation box;
    ''' shorter input stays put. Escape clears the text and sets the skip flag so Validating doesn't
    ''' mask it.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReferencia.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                lSalirValidatingTelefono1 = True
                CerrarPantallaEsc = False
                txtReferencia.Text = ""
            End If

            If e.KeyCode = Keys.Enter Then
                If txtReferencia.Text.Trim.Length <> 0 Then
                    If txtReferencia.Text.Trim.Length < 10 Then
                        Exit Sub
                    Else
                        txtReferencia.PasswordChar = "*"
                        txtReferencia2.Visible = True
                        txtReferencia2.Focus()
                    End If

                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtReferencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReferencia.KeyPress
        Try
            Clipboard.Clear()
            ' Each key goes through lClsBase.CampoNumerico with no extra allowed character; the
            ' confirmation box passes '.'.
            lClsBase.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtReferencia_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtReferencia.MouseClick
        Try
            Clipboard.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Masks the reference once when focus leaves with text in it, unless focus went to Cerrar or
    ''' Regresar; the flag stops a second pass until GotFocus clears it. Errors are ignored.
    ''' </summary>
    Private Sub txtReferencia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReferencia.Validating
        Try
            Dim lNombreControl As String = Me.ActiveControl.Name

            If lNombreControl = "btnCerrar" OrElse lNombreControl = "btnRegresar" Then
                Exit Sub
            End If


            If lSalirValidatingTelefono1 = True Then
                Exit Sub
            End If

            If sender.text.ToString.Trim.Length > 0 Then
                sender.PasswordChar = "*"
                lSalirValidatingTelefono1 = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegresar.Click
        TeclaESC()
    End Sub

    ''' <summary>
    ''' One button drives all three steps, chosen by the visible panel.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Try
            If Me.pnlEmpresas.Visible = True Then
                SeleccionarEmpresa()
            ElseIf pnlDatosPago.Visible Then
                ContinuarDatosPago()
            ElseIf Me.pnlRegistroPago.Visible = True Then

                If btnContinuar.Enabled = True Then
                    ProcesarPago()
                Else
                    Exit Sub
                End If
            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pads both sides with half the free space; text longer than the width comes back unchanged.
    ''' CInt rounds halves to even: 'ABC' in 8 gets 2 spaces each side, 7 characters; 'AB' in 9 gets
    ''' 4 each side, 10 characters, cut to 9.
    ''' </summary>
    Private Function centrarTexto(ByVal cadena As String, ByVal tamaño As Integer) As String
        Try
            Dim nuevaCadena As String = ""

            If cadena.Length > tamaño Then
                nuevaCadena = cadena
            Else
                'agrega espacios a los extremos de la cadena para que quede centrada
                nuevaCadena = Space(CInt((tamaño - cadena.Length) / 2)) & cadena & Space(CInt((tamaño - cadena.Length) / 2))

                If nuevaCadena.Length > tamaño Then
                    nuevaCadena = nuevaCadena.Substring(0, tamaño)
                End If
            End If

            Return nuevaCadena

        Catch ex As Exception
            Throw New Exception("Error al tratar de centrar el texto", ex)
        End Try

    End Function

    Private Sub btnContinuarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Sends focus on to the list panel or to the cash box; on the data panel it stays on the
    ''' button.
    ''' </summary>
    Private Sub btnContinuar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinuar.GotFocus
        Try
            If pnlEmpresas.Visible Then
                pnlEmpresas.Focus()
            ElseIf pnlDatosPago.Visible Then

            ElseIf pnlRegistroPago.Visible Then
                txtImportePago.Focus()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtReferencia2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia2.GotFocus
        Try
            Clipboard.Clear()
            txtReferencia2.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtReferencia2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtReferencia2.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar, ".")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the confirmation with a mismatch clears both boxes and restarts entry; a match calls
    ''' ContinuarDatosPago, so tabbing out also advances the step.
    ''' </summary>
    Private Sub txtReferencia2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReferencia2.Validating
        Try
            If txtReferencia.Text.Trim.Length > 0 Then
                If (txtReferencia.Text.Trim <> txtReferencia2.Text.Trim) Then
                    mostrarMensaje(205)
                    txtReferencia2.Text = ""
                    txtReferencia.Text = ""
                    txtReferencia.Focus()
                    txtReferencia.PasswordChar = Nothing
                    Exit Sub
                Else
                    Me.ContinuarDatosPago()
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ' --------------------------------------/

    Public Sub EventoTextKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Key handler for dynamic text boxes, wired without a Handles clause. Enter sends Tab
        ' unless the box is the last one, Numerico-tagged boxes block printable non-digits, and
        ' Texto-tagged boxes block letters.
        Try
            Dim lTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
            Dim currentValue As Object = lTextBox.Value

            ' A DBNull value stops all handling.
            If TypeOf lTextBox.Value Is DBNull Then
                Exit Sub
            End If

            If (e.KeyChar = Chr(Keys.Enter)) Then
                If lTextBox.TabIndex = lTabUltimoText Then
                    Exit Sub
                Else
                    ' Chr(9) is Tab, which moves focus to the next control.
                    SendKeys.Send(Chr(9))
                End If

            Else
                Select Case lTextBox.Tag
                    Case ServiciosElectronicos.WsTipoDato.Numerico
                        If Char.IsControl(e.KeyChar) Then
                            Exit Sub
                        Else
                            If Char.IsNumber(e.KeyChar) = False Then
                                e.Handled = True
                            End If
                        End If
                    Case ServiciosElectronicos.WsTipoDato.Texto
                        If Char.IsLetter(e.KeyChar) Then
                            e.Handled = True
                        End If
                End Select
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    Public Sub EventoGotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim lTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
            lTextBox.SelectAll()
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A DBNull value pulls focus back to the same box.
    ''' </summary>
    Public Sub EventoValidating(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            Dim lTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor = sender
            Dim currentValue As Object = lTextBox.Value

            If TypeOf lTextBox.Value Is DBNull Then
                lTextBox.Focus()
                Exit Sub
            End If

            If lTextBox.TabIndex = lTabUltimoText Then

            End If

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Sub

    Private Sub txtDatalogicDV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDatalogicDV.KeyDown
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Limits the check digit to one character: once one is present, every key but Backspace is
    ''' swallowed, even when the text is selected.
    ''' </summary>
    Private Sub txtDatalogicDV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDatalogicDV.KeyPress
        Try
            lClsBase.CampoNumerico(e.KeyChar, "")
            If txtDatalogicDV.Text.Trim.Length = 1 And Not (e.KeyChar = Chr(Keys.Back)) Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

#End Region

#End Region

End Class
