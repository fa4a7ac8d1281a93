' Validates and assembles an invoice being prepared on the cajFrmRegistroFacturas form: sales are
' added or removed by folio, the form is checked for pending changes and completeness, and the
' next electronic invoice folio is built. agregarVenta fills the form-level tables
' ldtVentasFacturacion (one row per sale) and ldtVentasListadoDet (their line items), then calls
' calcularTotales. The hayVentaCredito and lSuprimeProducto flags carry state between calls.
' validaDatosAntesGuardar and obtenerFolioFactura return False to stop a save. Each method
' rethrows unexpected errors wrapped in a Spanish message, with the original as the inner
' exception.
Imports ModuloInventarios.CatalogosDS
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices

Imports ModuloVentas
Imports ModuloInventarios.InventariosDS
Imports ModuloVentas.FacturasDS
Imports ModuloVentas.VentasDS


Partial Public Class cajFrmRegistroFacturas
    Inherits cnfFrmBase

    ''' <summary>
    ''' Adds the sale with the given folio to the invoice, or removes it when delete mode
    ''' (lSuprimeProducto) is on. Returns True only when a row was added or removed. Each rejected
    ''' case shows a message and leaves through Exit Function, which returns the Boolean default,
    ''' False.
    ''' </summary>
    Private Function agregarVenta(ByVal folioVenta As String) As Boolean
        Try
            Dim ldtDatosVenta As VentasListadoDS = New ModuloVentas.VentasListadoDS

            ' The length check runs before either branch, so both adding and removing need a
            ' 10-character folio.
            If folioVenta.Length <> 10 Then
                mostrarMensaje(225)
                Exit Function
            End If

            ' Delete mode lasts for one call only: whether or not the folio is found, the flag is
            ' cleared and btnSupr's color restored, so the next call adds again.
            If Me.lSuprimeProducto Then
                Dim ldr1a() As FacturasDS.VentasFacturacionDTRow

                ' Single quotes are doubled so that a folio containing ' stays inside the filter's
                ' string literal.
                ldr1a = Me.ldtVentasFacturacion.Select("folioVenta= '" & folioVenta.Replace("'", "''") & "'")

                If ldr1a.Length > 0 Then
                    ' Only the first matching header row is removed; the loop below removes all of
                    ' its detail lines so the item grid matches the sales list.
                    ldr1a(0).Delete()

                    Dim ldr2a() As VentasDS.VentasDetDTRow
                    Dim i As Integer

                    ldr2a = Me.ldtVentasListadoDet.Select("folioVenta= '" & folioVenta.Replace("'", "''") & "'")

                    For i = 0 To ldr2a.Length - 1 Step 1
                        ldr2a(i).Delete()
                    Next

                    ' With no sales left on the invoice, the credit/cash mode starts over.
                    If Me.ldtVentasFacturacion.Select().Length = 0 Then
                        hayVentaCredito = False
                    End If
                Else
                    mostrarMensaje(226)
                    btnSupr.ForeColor = SystemColors.ControlText
                    lSuprimeProducto = False
                    Exit Function
                End If

                btnSupr.ForeColor = SystemColors.ControlText
                lSuprimeProducto = False

                ' Totals are recomputed from the rows that remain after the deletion.
                calcularTotales()

                txtFiltro.Value = ""
                txtFiltro.Focus()

                Return True
            End If

            Dim lclsVenta As ModuloVentas.Ventas = New ModuloVentas.Ventas(lcnConexion)
            Dim lclsDevoluciones As ModuloVentas.Devoluciones = New ModuloVentas.Devoluciones(lcnConexion)

            Dim ldtsDatosVenta As New ModuloVentas.VentasDS

            ' Loads the sale header into a local dataset; the RFC check below runs afterwards, so
            ' a bad RFC is reported only after this lookup.
            lclsVenta.FillData(folioVenta.Trim, lClsConfiguracionGeneral.prCodigoSucursal, False, ldtsDatosVenta)

            ' The customer RFC must be 12 or 13 characters before any sale is added; deletions
            ' skip this check.
            If Not (txtRFC.Text.Length = 12 Or txtRFC.Text.Length = 13) Then
                mostrarMensaje(227)
                Exit Function
            End If

            ' An empty header table means the folio was not found for this branch, which falls
            ' through to the message at the end.
            If ldtsDatosVenta.VentasCabDT.Rows.Count > 0 Then
                If ldtsDatosVenta.VentasCabDT(0).facturado Then
                    mostrarMensaje(228)
                    Exit Function
                End If

                ' A fully returned sale cannot be invoiced. For cash-customer invoices
                ' (tipoCliente contado), the sale must also carry customer code 1.
                If lclsDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, folioVenta.Trim) = "total" Then
                    mostrarMensaje(58)
                    Exit Function

                ElseIf tipoCliente = uTipoCliente.contado Then
                    If ldtsDatosVenta.VentasCabDT.Item(0).codigoCliente <> 1 Then
                        mostrarMensaje(229)
                        Exit Function
                    End If
                End If

                ''Valida que la venta no se repita
                Dim i As Integer
                ' Rejects a folio that is already among the invoice's sales.
                For i = 0 To Me.ldtVentasFacturacion.Rows.Count - 1 Step 1
                    If ldtVentasFacturacion.Item(i).folioVenta = ldtsDatosVenta.VentasCabDT.Item(0).folioVenta Then
                        mostrarMensaje(230)
                        Exit Function
                    End If
                Next

                ''Si todavia no existe una venta seleccionada se controla el tipo de venta se pueda facturar
                ''es decir no permite seleccionar ventas de credito y de contado y se guarda la factura
                ''Si ya existen ventas seleccionadas se controla que el tipo de venta de la nueva seleccionada se igual
                ''a las que estan seleccionadas es decir que no permite seleccionar mas ventas de credito si ya hay ventas
                ''de contado ni viceversa :)
                If hayVentaCredito Then
                    ''Valida que no sume una nueva venta si es de crédito y hay ventas de contado
                    If ldtsDatosVenta.VentasCabDT.Item(0).tipoVenta = "C" Then
                        ' Once hayVentaCredito is set, a type "C" sale is refused. While the flag
                        ' is clear, a type "R" sale is refused if the invoice already holds sales,
                        ' so an "R" sale can only start an empty invoice.
                        mostrarMensaje("No se puede facturar ventas de crédito y contado juntas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Function
                    End If
                Else
                    ''Valida que no sume una nueva venta si es de contado y hay ventas de crédito
                    If ldtVentasFacturacion.Rows.Count > 0 AndAlso ldtsDatosVenta.VentasCabDT.Item(0).tipoVenta = "R" Then
                        mostrarMensaje("No se puede facturar ventas de crédito y contado juntas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Function
                    End If
                End If

                ''Por lo general si se agrega una venta como contado es por que se va a facturar
                ''en efectivo y en caso de que se mezclen ventas de contado y credito solo se
                ''verifica que no se mezclen dentro de la factura

                If ldtsDatosVenta.VentasCabDT.Item(0).tipoVenta = "R" Then
                    ' Only an "R" sale sets the flag; it is cleared again only in delete mode,
                    ' when no sales remain.
                    hayVentaCredito = True
                End If

                ' A second query loads the sale's line items together with their returned
                ' quantities.
                ldtDatosVenta = Me.lclsVentas.FillData(Date.Now, Date.Now, 0, lClsConfiguracionGeneral.prCodigoSucursal, folioVenta, 2)

                Dim lnSubtotal As Double
                Dim lnDescuento As Double
                Dim lnIVA As Double
                Dim lnTotal As Double
                Dim lDetalleVenta As VentasListadoDS.ListadoVentasDetRow
                lnSubtotal = 0.0
                lnDescuento = 0.0
                lnIVA = 0.0
                lnTotal = 0.0

                For Each lDetalleVenta In ldtDatosVenta.ListadoVentasDet
                    With lDetalleVenta
                        ' Each amount is multiplied by the quantity still kept (cantidad -
                        ' devuelto). Example: price 100, discount 10, IVA 14.4, cantidad 3 and
                        ' devuelto 1 give subtotal 200, discount 20, IVA 28.8, and total (100 - 10
                        ' + 14.4) * 2 = 208.8.
                        lnSubtotal += .PrecioUnitario * (.cantidad - .devuelto)
                        lnDescuento += .importeDescuento * (.cantidad - .devuelto)
                        lnIVA += .importeTasaIVA * (.cantidad - .devuelto)
                        lnTotal += (.PrecioUnitario - .importeDescuento + .importeTasaIVA) * (.cantidad - .devuelto)

                        ' The detail row stores the net quantity, so a fully returned line is
                        ' added with quantity 0.
                        Me.ldtVentasListadoDet.AddVentasDetDTRow(.folioVenta, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, 1, .descripcionProducto, .codigoRelacionado, .cantidad - .devuelto, .PrecioUnitario, CDbl(.porcentajeDescuento), CDbl(.importeDescuento), 0, 0, CDbl(.porcentajeTasaIVA), CDbl(.importeTasaIVA), .PrecioUnitario, False, False, "", 0, 0, 0, 0, 0, 0, False, "", CDec(0), CDec(0), CDec(0))
                    End With
                Next

                With ldtsDatosVenta.VentasCabDT.Item(0)
                    ' The header row takes the form's customer code and the per-sale totals summed
                    ' above.
                    Me.ldtVentasFacturacion.AddVentasFacturacionDTRow(Me.lCodigoCliente, .folioVenta, CStr(.fechaVentaSinHora), lnSubtotal, lnDescuento, lnIVA, lnTotal)
                End With

                calcularTotales()

                ' The filter box is emptied and focused so the next folio can be typed directly.
                txtFiltro.Value = ""
                txtFiltro.Focus()

                Return True
            Else
                mostrarMensaje(58)
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Reports whether any customer field differs from the value kept in its Tag; the first
    ''' difference found returns True.
    ''' </summary>
    Private Function cambiosCliente() As Boolean
        Try
            If txtNombreCliente.Text <> txtNombreCliente.Tag Then
                Return True
            End If

            If txtDireccion.Text <> txtDireccion.Tag Then
                Return True
            End If

            If txtColonia.Text <> txtColonia.Tag Then
                Return True
            End If

            If txtCiudad.Text <> txtCiudad.Tag Then
                Return True
            End If

            If txtEstado.Text <> txtEstado.Tag Then
                Return True
            End If

            If txtMunicipioDelegacion.Text <> txtMunicipioDelegacion.Tag Then
                Return True
            End If

            If txtCodigoPostal.Text <> txtCodigoPostal.Tag Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar cambios del cliente.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Decides whether the form holds unsaved work. In consultation mode (lConsulta), nothing
    ''' counts as a change. Otherwise, an edited customer field, any non-blank field or any sale row
    ''' in ldtVentasFacturacion returns True.
    ''' </summary>
    Private Function cambios() As Boolean
        Try
            If Me.lConsulta Then
                Return False
            End If

            If cambiosCliente() Then
                Return True
            End If

            If txtRFC.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtNombreCliente.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtDireccion.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtColonia.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtCiudad.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtCodigoPostal.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtMunicipioDelegacion.Text.Trim.Length > 0 Then
                Return True
            End If

            If txtEstado.Text.Trim.Length > 0 Then
                Return True
            End If

            If Me.ldtVentasFacturacion.Rows.Count > 0 Then
                Return True
            End If

            Dim lDetalleVenta As ModuloVentas.FacturasDS.VentasFacturacionDTRow

            For Each lDetalleVenta In Me.ldtVentasFacturacion
                If lDetalleVenta.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Checks every required field without stopping at the first failure, so each faulty control
    ''' gets its own ErrorProvider icon. It then shows one summary message and returns True only if
    ''' nothing failed.
    ''' </summary>
    Private Function validaDatosAntesGuardar() As Boolean
        Try
            Dim lError As Boolean

            ' Clearing first removes icons left by a previous attempt.
            Me.ErrorProvider1.Clear()
            If txtRFC.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtRFC, "Debe captudar el RFC del cliente")
                lError = True
            End If

            ' A second SetError on txtRFC replaces the earlier text, so the validaRFC result
            ' decides the message shown there.
            If Not validaRFC(txtRFC.Text) Then
                Me.ErrorProvider1.SetError(txtRFC, "RFC inválido")
                lError = True
            End If

            If txtNombreCliente.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtNombreCliente, "Debe captudar el nombre del cliente")
                lError = True
            End If

            If txtDireccion.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtDireccion, "Debe capturar la dirección del cliente")
                lError = True
            End If

            If txtColonia.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtColonia, "Debe capturar la colonia del cliente")
                lError = True
            End If

            If txtCiudad.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtCiudad, "Debe capturar la ciudad del cliente")
                lError = True
            End If

            If txtCodigoPostal.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtCodigoPostal, "Debe capturar el código postal del cliente")
                lError = True
            ElseIf txtCodigoPostal.Text.Length <> 5 Then
                Me.ErrorProvider1.SetError(txtCodigoPostal, "El código postal debe se de 5 posiciones")
                lError = True

            End If

            If txtMunicipioDelegacion.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtMunicipioDelegacion, "Debe capturar el Mun./Del. del cliente")
                lError = True
            End If

            If txtEstado.Text.Trim.Length = 0 Then
                Me.ErrorProvider1.SetError(txtEstado, "Debe capturar el estado del cliente")
                lError = True
            End If

            ' An invoice cannot be saved without at least one sale; the error is attached to the
            ' sales grid.
            If Me.ldtVentasFacturacion.Rows.Count = 0 Then
                Me.ErrorProvider1.SetError(grdVentasFacturacion, "No ha capturado ningún folio de venta")
                lError = True
            End If

            If lError Then
                mostrarMensaje(38)
            End If

            Return Not lError
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Builds the next electronic invoice folio into folioFactura from the first row of the
    ''' electronic invoice configuration. Returns False when the configuration cannot be read, the
    ''' range is used up or the folio already exists for this branch. folioFactura is assigned only
    ''' after the range checks pass.
    ''' </summary>
    Private Function obtenerFolioFactura(ByRef folioFactura As String) As Boolean
        Try
            Dim ldtConfiguracionFacturaElectronica As New ModuloCatalogos.ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable

            If Not lClsConfiguracionGeneral.FillDataFacturasElectronicas(ldtConfiguracionFacturaElectronica) Then
                mostrarMensaje(219)
                Return False

            ElseIf ldtConfiguracionFacturaElectronica.Item(0).consecutivo > ldtConfiguracionFacturaElectronica.Item(0).folioFinal Then
                mostrarMensaje(223)
                Return False

            ElseIf (ldtConfiguracionFacturaElectronica.Item(0).folioFinal - ldtConfiguracionFacturaElectronica.Item(0).consecutivo) <= 10 Then

                mostrarMensaje("Estan por terminarse los folios disponibles, solo quedan" & " (" & (ldtConfiguracionFacturaElectronica.Item(0).folioFinal - ldtConfiguracionFacturaElectronica.Item(0).consecutivo + 1).ToString & " )", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If

            ' With serie "A" and consecutivo 995, the folio is "A-995"; an empty serie gives just
            ' "995".
            If ldtConfiguracionFacturaElectronica.Item(0).serie <> "" Then
                folioFactura = ldtConfiguracionFacturaElectronica.Item(0).serie.Trim & "-" & ldtConfiguracionFacturaElectronica.Item(0).consecutivo.ToString
            Else
                folioFactura = ldtConfiguracionFacturaElectronica.Item(0).consecutivo.ToString
            End If

            Dim lclsFacturas As ModuloVentas.Facturas
            lclsFacturas = New ModuloVentas.Facturas(lcnConexion)

            ' fillDataElectronica returning True is treated as the folio already being in use for
            ' this branch, which stops the save.
            If lclsFacturas.fillDataElectronica(folioFactura, lClsConfiguracionGeneral.prCodigoSucursal) Then
                mostrarMensaje("El folio '" & folioFactura & "' ya se utilizó, verifique el consecutivo en la configuración de la Factura Electrónica.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el folio de factura.", ex)
        End Try

    End Function
End Class
