' Builds the electronic invoice for the current sale from the form's customer fields, the branch
' record and the sale's detail rows, then prepares it for issue. crearFacturaElectronica reads the
' first configuration row and, by its tipoFacturacion, fills exactly one of three comprobante
' fields ("P", "T" or any other value), giving each one the same issuer, receiver, concepts and
' taxes. For "P" and "T" it then calls traerCertificado, which reads the comprobante just filled,
' checks that the certificate has not expired, seals the original string, and then either
' validates the document ("P") or sends it to a stamping provider ("T"). Each failure inside
' traerCertificado rolls back the transaction on lcnConexion, shows a message and returns False,
' while unexpected errors are rethrown wrapped. prData binds a DataTable to a named table of a
' Crystal report.
Imports ModuloVentas
Imports ModuloVentas.FacturasDS
Imports System.Data.SqlClient
Imports ModuloVentas.Facturas
Imports ModuloCatalogos
Imports CrystalDecisions.CrystalReports.Engine
Imports ProyectoBase
Imports CrystalDecisions.Shared
Imports SyteTia
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports System.Web.Services

Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "Facturacion electronica"

    ''' <summary>
    ''' Returns True once the comprobante is ready, and False only when traerCertificado refuses it.
    ''' It requires at least one row in ldtFacturasTotales and in the electronic-invoice
    ''' configuration, and any exception, including a missing product, is rethrown wrapped with the
    ''' original as inner exception.
    ''' </summary>
    Private Function crearFacturaElectronica(ByVal fechaFactura As Date, ByVal folioFactura As String, ByVal metodoDePago As String, Optional ByVal facturaGlobal As Boolean = False) As Boolean
        Try

            Dim lclsSucursal As New ModuloCatalogos.Sucursales(lcnConexion)
            Dim ldtConfiguracionFacturaElectronica As New ModuloCatalogos.ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
            Dim lclsEmisor As New SyteTia.Emisor2012
            Dim lclsReceptor As New SyteTia.Receptor
            Dim lclsDomicilioReceptor As New SyteTia.DomicilioFiscal
            Dim lclsExpedidoEn As New SyteTia.ExpedidoEn

            ' All three comprobante fields are replaced on every call, so traerCertificado and
            ' later steps always work on this call's data and never on a previous invoice.
            lclsComprobanteCFD2012 = New SyteTia.ComprobanteCFD2012
            lclsComprobanteCFDI2012 = New SyteTia.ComprobanteCFDI2012
            lclsComprobanteCFCBB = New ModuloVentas.ComprobanteCFCBB

            ' Each comma-separated entry becomes its own RegimenFiscal. For example, "R1,R2" gives
            ' two entries with Regimen "R1" and "R2", and a value with no comma gives a single
            ' entry.
            Dim matrizRegimen As String() = lClsConfiguracionGeneral.prRegimenFiscal.Split(","c)

            Dim regimen(matrizRegimen.Length - 1) As SyteTia.RegimenFiscal

            For i As Integer = 0 To matrizRegimen.Length - 1
                regimen(i) = New SyteTia.RegimenFiscal
                regimen(i).Regimen = matrizRegimen(i)
            Next

            ' Fills the configuration table. Only row 0 is read after this, for the invoice type,
            ' series, approval data and certificate path.
            lClsConfiguracionGeneral.FillDataFacturasElectronicas(ldtConfiguracionFacturaElectronica)

            lclsSucursal.FillData(lClsConfiguracionGeneral.prCodigoSucursal)

            ' The branch given by prCodigoSucursal supplies the issuer name, RFC and both
            ' addresses, so invoicing stops here when it is not found.
            If Not lclsSucursal.HayDatos() Then
                Throw New Exception("No hay sucursales dadas de alta")
            End If

            'Datos Receptor
            With lclsReceptor
                .nombre = txtNombreCliente.Text
                .rfc = txtRFC.Value.ToString.Trim
                .Domicilio = New SyteTia.DomicilioFiscal
                ' For a global invoice the receiver gets no street, postal code or state, only the
                ' country. Localidad is set only when the city box holds non-blank text, so an
                ' empty element is never produced.
                With .Domicilio
                    'Si es cliente general o generico no muestra la direccion
                    If facturaGlobal = False Then
                        .calle = txtDireccion.Text
                        .colonia = txtColonia.Text
                        .codigoPostal = txtCodigoPostal.Text
                        If Not txtCiudad.Text.Trim.Length = 0 Then
                            .localidad = txtCiudad.Text
                        End If
                        .municipio = txtMunicipioDelegacion.Text
                        .estado = txtEstado.Text
                    End If

                    .pais = "MX"
                End With
            End With

            'Datos Emisor
            With lclsEmisor
                .nombre = lclsSucursal.prNombreSucursal
                .rfc = lclsSucursal.prRFC.Trim
                .DomicilioFiscal = New SyteTia.DomicilioFiscal
                With .DomicilioFiscal
                    .calle = lclsSucursal.prDireccion
                    .colonia = lclsSucursal.prColonia
                    .codigoPostal = lclsSucursal.prCodigoPostal.Trim
                    ' Same rule as for the receiver: a blank branch city leaves localidad unset.
                    ' ExpedidoEn below assigns its city even when blank.
                    If Not lclsSucursal.prCiudad.Trim.Length = 0 Then
                        .localidad = lclsSucursal.prCiudad
                    End If
                    .municipio = lclsSucursal.prMunicipioDelegacion
                    .estado = lclsSucursal.prEstado
                    .pais = "MX"
                End With

                .ExpedidoEn = New SyteTia.ExpedidoEn
                With .ExpedidoEn
                    .calle = lclsSucursal.prExpedidoDireccion
                    .colonia = lclsSucursal.prExpedidoColonia
                    .codigoPostal = lclsSucursal.prExpedidoCodigoPostal
                    .localidad = lclsSucursal.prExpedidoCiudad
                    .municipio = lclsSucursal.prExpedidoMunicipioDelegacion
                    .estado = lclsSucursal.prExpedidoEstado
                    .pais = "MX"
                End With
                ' The regimen array built at the start is attached to the issuer, which is shared
                ' by whichever comprobante is filled below.
                .RegimenFiscal = regimen
            End With

            'CFD 2012
            If ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "P" Then
                ' The configuration types are compared as exact strings: "P" fills this object,
                ' "T" the CFDI one, and any other value falls through to the CFCBB one.
                With Me.lclsComprobanteCFD2012


                    .Emisor = lclsEmisor
                    .Receptor = lclsReceptor


                    ' The series is copied only when configured, so an unset series leaves the
                    ' comprobante's own default untouched.
                    If Not ldtConfiguracionFacturaElectronica(0).serie = "" Then
                        .serie = ldtConfiguracionFacturaElectronica(0).serie
                    End If

                    .folio = folioFactura
                    .fecha = fechaFactura
                    .noAprobacion = ldtConfiguracionFacturaElectronica(0).numeroAprobacion
                    .anoAprobacion = ldtConfiguracionFacturaElectronica(0).añoAprobacion
                    .tipoDeComprobante = "ingreso"
                    .formaDePago = "PAGO EN UNA SOLA EXHIBICION"
                    .condicionesDePago = "CONTADO"
                    ' Amounts are passed as text. With comma grouping and a dot decimal, 1234.5
                    ' becomes "1,234.50" and 0.5 becomes "0.50".
                    .subTotal = Format(ldtFacturasTotales(0).subTotal, "#,###,###,##0.00")


                    ' A zero discount is omitted instead of being written as "0.00".
                    If ldtFacturasTotales(0).descuento > 0 Then
                        .descuento = Format(ldtFacturasTotales(0).descuento, "#,###,###,##0.00")
                    End If
                    .total = Format(ldtFacturasTotales(0).total, "#,###,###,##0.00")
                    .metodoDePago = metodoDePago
                    ' An account reference is set only for card payments. Other payment methods
                    ' leave NumCtaPago unset.
                    If .metodoDePago = "TARJETA" Then
                        .NumCtaPago = "No identificado"
                    End If
                    ' Built from the expedition city, municipality and state. For example, "Ciudad
                    ' A", "Municipio B", "Estado C" gives "Ciudad A, Municipio B, Estado C".
                    .LugarExpedicion = lclsSucursal.prExpedidoCiudad & ", " & lclsSucursal.prExpedidoMunicipioDelegacion & ", " & lclsSucursal.prExpedidoEstado

                End With
                'CFDI 2012
            ElseIf ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "T" Then
                ' Unlike the "P" branch, no approval number or year is set, the payment conditions
                ' follow hayVentaCredito, and NumCtaPago is always "NA".
                With Me.lclsComprobanteCFDI2012

                    .Emisor = lclsEmisor
                    .Receptor = lclsReceptor

                    If Not ldtConfiguracionFacturaElectronica(0).serie = "" Then
                        .serie = ldtConfiguracionFacturaElectronica(0).serie
                    End If

                    .folio = folioFactura
                    .fecha = fechaFactura
                    .tipoDeComprobante = "ingreso"
                    .formaDePago = "PAGO EN UNA SOLA EXHIBICION"
                    If hayVentaCredito = True Then
                        .condicionesDePago = "CRÉDITO"
                    Else
                        .condicionesDePago = "CONTADO"
                    End If

                    .subTotal = Format(ldtFacturasTotales(0).subTotal, "#,###,###,##0.00")
                    If ldtFacturasTotales(0).descuento > 0 Then
                        .descuento = Format(ldtFacturasTotales(0).descuento, "#,###,###,##0.00")
                    End If
                    .total = Format(ldtFacturasTotales(0).total, "#,###,###,##0.00")
                    .metodoDePago = metodoDePago
                    .NumCtaPago = "NA"
                    .LugarExpedicion = lclsSucursal.prExpedidoCiudad & ", " & lclsSucursal.prExpedidoMunicipioDelegacion & ", " & lclsSucursal.prExpedidoEstado

                End With
            Else 'Comprobante CFCBB
                ' This type carries the approval date and number and the image from the CBB
                ' configuration columns instead of a certificate, so it is never passed to
                ' traerCertificado.
                With Me.lclsComprobanteCFCBB

                    .Emisor = lclsEmisor
                    .Receptor = lclsReceptor

                    If ldtConfiguracionFacturaElectronica(0).serie <> "" Then .serie = ldtConfiguracionFacturaElectronica(0).serie

                    .folio = folioFactura
                    .fecha = fechaFactura
                    .fechaAprobacionFolio = ldtConfiguracionFacturaElectronica(0).fechaAprobacionCBB
                    .noAprobacionSICOFI = ldtConfiguracionFacturaElectronica(0).numeroAprobacionCBB

                    .tipoDeComprobante = "ingreso"
                    .formaDePago = "PAGO EN UNA SOLA EXHIBICION"
                    .condicionesDePago = "CONTADO"
                    .subTotal = Format(ldtFacturasTotales(0).subTotal, "#,###,###,##0.00")
                    If ldtFacturasTotales(0).descuento > 0 Then .descuento = Format(ldtFacturasTotales(0).descuento, "#,###,###,##0.00")
                    .total = Format(ldtFacturasTotales(0).total, "#,###,###,##0.00")
                    .metodoDePago = metodoDePago

                    If .metodoDePago = "TARJETA" Then .NumCtaPago = "No identificado"


                    .prImagenCBB = ldtConfiguracionFacturaElectronica(0).imagenCBB
                End With

            End If

            'Productos
            ldtFacturasDetalle.Rows.Clear()

            ' One concept per row of prFacturasDetDT, in row order. ldtFacturasDetalle, emptied
            ' just above, is not the source here.
            Dim conceptos(lclsFacturacion.prFacturasDetDT.Rows.Count - 1) As Concepto
            For i As Integer = 0 To lclsFacturacion.prFacturasDetDT.Rows.Count - 1
                Dim fila As FacturasDS.FacturasDetDTRow = lclsFacturacion.prFacturasDetDT(i)

                'DETALLE
                Dim producto As New Productos(lcnConexion)
                Dim unidad As String = ""

                ' The product's agrupadoPor maps "U" to "Pieza" and "G" to "Kilo". Every other
                ' value, including an empty one, becomes "Servicio".
                If producto.fillData(fila.codigoProducto) Then
                    If producto.prUnRegistro(ModuloCatalogos.Productos.campo.agrupadoPor) = "U" Then
                        unidad = "Pieza"
                    ElseIf producto.prUnRegistro(ModuloCatalogos.Productos.campo.agrupadoPor) = "G" Then
                        unidad = "Kilo"
                    Else
                        unidad = "Servicio"
                    End If

                    conceptos(i) = New Concepto
                    conceptos(i).noIdentificacion = fila.codigoRelacionado.Trim
                    conceptos(i).cantidad = fila.cantidad
                    conceptos(i).descripcion = producto.prUnRegistro(ModuloCatalogos.Productos.campo.descripcion).ToString.Trim
                    ' The line amount is not rounded here. For example, a unit price of 12.50 with
                    ' quantity 2 gives an importe of 25.
                    conceptos(i).importe = fila.precioUnitario * fila.cantidad
                    conceptos(i).valorUnitario = fila.precioUnitario
                    conceptos(i).unidad = unidad
                Else
                    ' A single unknown product code aborts the whole invoice through the outer
                    ' Catch.
                    Throw New Exception("No se encontró el producto " & fila.codigoProducto.ToString.Trim)
                End If
            Next


            ' Groups the detail rows by IVA rate and emits one Traslado per distinct rate, in the
            ' order each rate first appears.
            Dim lImpuestos As New SyteTia.Impuestos
            Dim lListIVA As New ArrayList

            For Each filaFac As FacturasDS.FacturasDetDTRow In lclsFacturacion.prFacturasDetDT
                ' lListIVA remembers the rates already handled, so later rows with the same rate
                ' are skipped because their tax was already summed.
                If Not lListIVA.Contains(filaFac.porcentajeTasaIVA) Then
                    Dim ltraslado As New SyteTia.Traslado
                    Dim lacumulador As Decimal = 0

                    lListIVA.Add(filaFac.porcentajeTasaIVA)

                    Dim lfilasFac() As FacturasDS.FacturasDetDTRow
                    lfilasFac = lclsFacturacion.prFacturasDetDT.Select("porcentajeTasaIVA=" & filaFac.porcentajeTasaIVA)

                    ' Each row's importeTasaIVA is rounded to 4 decimals in place, so the detail
                    ' table itself is changed. The sum is then cantidad times that rounded
                    ' per-unit tax. For example, quantity 3 at 1.23456 becomes 3 × 1.2346 =
                    ' 3.7038, and adding quantity 1 at 0.5 gives 4.2038, which the format shows as
                    ' "4.20".
                    For i As Integer = 0 To lfilasFac.Length - 1

                        'Mostrar el monto redondeado a 4 decimales...
                        lfilasFac(i).importeTasaIVA = Math.Round(lfilasFac(i).importeTasaIVA, 4)

                        'acumular 4 decimales...
                        lacumulador = lacumulador + (lfilasFac(i).cantidad * lfilasFac(i).importeTasaIVA)

                    Next

                    With ltraslado
                        ' The rate is stored as read from the rows, and only the summed amount is
                        ' formatted to two decimals.
                        .tasa = filaFac.porcentajeTasaIVA

                        'multiplicar por la cantidad y el Nuevo importe IVA (4 decimales), 
                        .importe = Format(lacumulador, "#,###,###,##0.00")

                        .impuesto = "IVA"
                    End With

                    lImpuestos.AgregarTraslado(ltraslado)

                End If
            Next

            ' The same concepts and taxes go to whichever comprobante was filled above. The same
            ' type test is repeated so the object chosen here matches the one given issuer data.
            If ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "P" Then
                lclsComprobanteCFD2012.Conceptos = conceptos
                lclsComprobanteCFD2012.Impuestos = lImpuestos
            ElseIf ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "T" Then
                lclsComprobanteCFDI2012.Conceptos = conceptos
                lclsComprobanteCFDI2012.Impuestos = lImpuestos
            Else 'Comprobante CFCBB
                lclsComprobanteCFCBB.Conceptos = conceptos
                lclsComprobanteCFCBB.Impuestos = lImpuestos
            End If

            ' Only the "P" and "T" types are sealed. The CFCBB comprobante returns True without
            ' certificate handling.
            If (ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "P" Or ldtConfiguracionFacturaElectronica(0).tipoFacturacion = "T") Then

                If Not traerCertificado(ldtConfiguracionFacturaElectronica) Then
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de crear la factura electronica", ex)
        End Try
    End Function


    ''' <summary>
    ''' Runs after crearFacturaElectronica has filled the matching comprobante. Known failures
    ''' (expired certificate, sealing error, failed validation, stamping error) roll back
    ''' lcnConexion, show a message and return False, and any other exception is rethrown wrapped.
    ''' </summary>
    Private Function traerCertificado(ByVal dtConfiguracion As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable) As Boolean
        Try
            Dim lclsUtil As New SyteTia.Util
            Dim cadena As String = ""
            Dim selloDigital As String = ""
            Dim reintentarTimbrado As Boolean = False
            ' The current date comes from lclsFacturacion using the local date type, not from the
            ' workstation clock.
            Dim FechaActual As Date = lclsFacturacion.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fechaLocal)


            ' Only the date part of the certificate's expiration is compared. Any time on the
            ' expiry day itself is later than that midnight, so the certificate counts as expired
            ' from the start of its expiry day.
            If FechaActual > Date.Parse(lclsUtil.obtenerFechaExpiracionCertificado(dtConfiguracion(0).rutaCertificado)).Date Then
                lcnConexion.RollbackTran()
                mostrarMensaje("El certificado para el sellado se encuentra vencido.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return False
            End If

            ' Any value other than "P" takes the CFDI original string. This is correct only
            ' because the caller passes just "P" or "T".
            If dtConfiguracion(0).tipoFacturacion = "P" Then
                cadena = Me.lclsComprobanteCFD2012.fnObtenerCadenaOriginal()
            Else
                cadena = Me.lclsComprobanteCFDI2012.fnObtenerCadenaOriginal()
            End If
            ' Repeatedly collapses double spaces until none remain. For example, "a   b" becomes
            ' "a  b" and then "a b", because one Replace pass cannot fully collapse runs of three
            ' or more spaces.
            While Not reintentarTimbrado
                If Not cadena.IndexOf("  ") = -1 Then

                    cadena = cadena.Replace("  ", " ")

                Else
                    Exit While
                End If
            End While

            Try
                ' The seal uses the key, certificate and password paths held in
                ' lClsConfiguracionGeneral, while the certificate number and text below are read
                ' from the configuration row's rutaCertificado.
                selloDigital = lclsUtil.sellodigitalSha1(lClsConfiguracionGeneral.prFErutaLlave, lClsConfiguracionGeneral.prFErutaCertificado, lClsConfiguracionGeneral.prFEcontraseñaCertificado, cadena)
            Catch ex As Exception
                lcnConexion.RollbackTran()
                mostrarMensaje("Error al tratar de obtener el sello digital." & vbCrLf & " Verifique los datos de configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return False
            End Try

            If dtConfiguracion(0).tipoFacturacion = "P" Then
                'CFD 2012
                Me.lclsComprobanteCFD2012.noCertificado = lclsUtil.ObtenerNoCertificado(dtConfiguracion(0).rutaCertificado)
                Me.lclsComprobanteCFD2012.certificado = lclsUtil.tomaCerificado(dtConfiguracion(0).rutaCertificado)
                Me.lclsComprobanteCFD2012.sello = selloDigital

                ' For "P" the document is only checked locally. The validation errors it reports
                ' are shown to the user along with the rollback.
                If Not Me.lclsComprobanteCFD2012.validarComprobante Then
                    lcnConexion.RollbackTran()
                    mostrarMensaje("Error al tratar de validar el comprobante. " & vbCrLf & Me.lclsComprobanteCFD2012.Errores, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False
                End If

                Return True
            ElseIf dtConfiguracion(0).tipoFacturacion = "T" Then
                'CFDI 2012
                Me.lclsComprobanteCFDI2012.noCertificado = lclsUtil.ObtenerNoCertificado(dtConfiguracion(0).rutaCertificado)
                Me.lclsComprobanteCFDI2012.certificado = lclsUtil.tomaCerificado(dtConfiguracion(0).rutaCertificado)
                Me.lclsComprobanteCFDI2012.sello = selloDigital
                Try
                    ' prProveedorTimbrado picks the stamping service: 0 uses the configured web
                    ' service and provider certificate, and 1 uses the PAX URL, user and password.
                    ' Any other value skips stamping and still returns True.
                    If lClsConfiguracionGeneral.prProveedorTimbrado = 0 Then
                        Dim timbre2 As SyteTia.ServicioTimbrado.TimbreFiscalDigital = Me.lclsComprobanteCFDI2012.TimbrarCDFI(lClsConfiguracionGeneral.prFEWebServiceProveedor, lClsConfiguracionGeneral.prFERutaCertificadoProveedor, lclsComprobanteCFDI2012, 20000)
                    ElseIf lClsConfiguracionGeneral.prProveedorTimbrado = 1 Then
                        With lClsConfiguracionGeneral
                            Dim timbre As SyteTia.ServicioTimbrado.TimbreFiscalDigital = Me.lclsComprobanteCFDI2012.TimbrarCFDI_PAX(.prFEURLTimbradoPAX, .prFEUsuarioTimbradoPAX, .prFEContrasenaTimbradoPAX, lclsComprobanteCFDI2012, False, 20000)
                        End With
                    End If
                Catch ex As Exception
                    lcnConexion.RollbackTran()
                    ' Shows the innermost exception's message, so the provider's own error text
                    ' reaches the user instead of a wrapper message.
                    Dim ElError = ex.GetBaseException()
                    mostrarMensaje(ElError.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False
                End Try

                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el certificado", ex)
        End Try
        ' Reached only when the configuration row's type is neither "P" nor "T".
        Return False


    End Function

#End Region

#Region "Impresora Fiscal"

    Private Sub Asignavalor(ByVal reporte As ReportClass, ByVal valor As String)
        Try
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Dataset para reportes "

    ''' <summary>
    ''' Write-only. Assigning a DataTable sets it as the data source of the report table named by
    ''' item, and a wrong table name surfaces as an exception that names both the table and the
    ''' report.
    ''' </summary>
    Friend WriteOnly Property prData(ByVal reporte As ReportClass, ByVal item As String) As DataTable
        Set(ByVal value As DataTable)
            Try
                reporte.Database.Tables(item).SetDataSource(value)
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el DataTable: " & item & " al reporte: " & reporte.Name)
            End Try
        End Set
    End Property


#End Region

End Class
