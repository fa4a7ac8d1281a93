' Partial form class for capturing returns. It holds zero-based column enums for the sales,
' sale-detail, payment-form and client grids, plus handlers for the product query box, the payment
' grid and the accept button. The F4 and Supr buttons share the lSuprimeProducto flag with the
' product text box: Supr arms a delete mode that F4 then respects. Payment edits write a numeric
' copy of the amount before calling calculoPago and then validaFormasPago, in that order.
Imports BelvoVio.ProyectoBase
Imports BelvoVio.ModuloVentas
Imports BelvoVio.ModuloCatalogos
Imports BelvoVio.ModuloInventarios

Partial Public Class cajFrmCapturaDevoluciones
    Inherits cnfFrmBase

#Region "CONSTANTES"

    ''' <summary>
    ''' Members take the values 0 upward in declaration order, so inserting or reordering one shifts
    ''' every later value.
    ''' </summary>
    Private Enum ColumnaGridListadoVentas
        folioVenta
        fechaVenta
        codigoCliente
        nombreCliente
        tipoVenta
    End Enum

    Private Enum ColumnaGridVentaSeleccionada
        folioVenta
    End Enum

    Private Enum ColumnaGridDetalleVentas
        folioVenta
        codigoProducto
        codigoRelacionado
        descripcionProducto
        cantidad
        devuelto
        precioUnitario
        porcentajeDescuento
        importeDescuento
        codigoTasaIVA
        porcentajeTasaIVA
        importeTasaIVA
        precioConIVA
    End Enum

    Private Enum ColumnaGridDetalleVentaSeleccionada
        folioVenta
        codigoSucursal
        codigoProducto
        renglon
        codigoRelacionado
        descripcionProducto
        cantidad
        cantidadDevuelta
        costounitario
        precioUnitario
        porcentajeDescuento
        importeDescuento
        codigoTasaIVA
        porcentajeTasaIVA
        importeTasaIVA
        suma
    End Enum

    ''' <summary>
    ''' These values are compared with e.ColIndex and passed as column indexes to the payment grid,
    ''' so their order must match that grid's columns: importe is 16 and importeCantidad is 17.
    ''' </summary>
    Private Enum colFormaPago

        codigoFormaPago
        descripcionFormaPago
        teclaRapida
        estatus
        abrirCajon
        divisa
        tipoCambio

        comisionBancaria
        porcentajeComisionBancaria

        codigoTasaIVA
        requiereDocumento
        requiereAutorizacion
        restringirFacturacion
        restringirCambio0
        disminuirDescuento
        desglosarMoneda

        importe
        importeCantidad

        numeroAutorizacion
        numeroDocumento

    End Enum

    Private Enum ColumnaGridConsultaClientes
        codigoCliente
        nombreCliente
        limiteCredito
    End Enum
#End Region

#Region "VARIABLES"

#End Region

#Region "EVENTOS"
    ''' <summary>
    ''' Returns at once on "?". A trailing "*" is stripped and the form is reset. Otherwise, unless
    ''' delete mode is armed, F4 is applied at the caret position. The caret always ends up after
    ''' the text.
    ''' </summary>
    Private Sub btnF4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF4.Click
        Try
            Dim lFuncion As String
            If Me.txtConsultaProducto.Text = "?" Then Exit Sub
            If Microsoft.VisualBasic.Right(Me.txtConsultaProducto.Text, 1) = "*" Then
                ' For "ABC*" the trimmed length is 4, so Mid takes 3 characters and leaves "ABC".
                Me.txtConsultaProducto.Value = Microsoft.VisualBasic.Mid(Me.txtConsultaProducto.Text, 1, Me.txtConsultaProducto.Text.Trim.Length - 1)
                Me.txtConsultaProducto.SelectionStart = Me.txtConsultaProducto.Text.Trim.Length
                InicializaObjetos()
                Exit Sub
            End If
            If Not lSuprimeProducto Then
                lFuncion = Me.txtConsultaProducto.Text
                lClsBase.ValidaTeclasFuncionProductos(Keys.F4, Me.txtConsultaProducto, Me.txtConsultaProducto.SelectionStart)
                ' Comparing with the saved text shows whether F4 changed the box; only then is the
                ' button marked red.
                If Me.txtConsultaProducto.Text <> lFuncion Then
                    btnF4.ForeColor = Color.IndianRed
                End If
            End If

            Me.txtConsultaProducto.Focus()
            Me.txtConsultaProducto.SelectionStart = Me.txtConsultaProducto.Text.Trim.Length
        Catch Excepcion As Exception
            ' The new exception carries the whole original exception text, stack included, as its
            ' message.
            Throw New Exception(Excepcion.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' On an empty box, the first press arms delete mode and turns the button red, and a second
    ''' press resets the form. With one character and delete mode armed, the form is also reset.
    ''' Longer text that is not fully selected is left alone.
    ''' </summary>
    Private Sub btnSupr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try
            If Me.txtConsultaProducto.Text.Trim.Length = 0 And Not lSuprimeProducto Then
                btnSupr.ForeColor = Color.IndianRed
                lSuprimeProducto = True
                Me.txtConsultaProducto.Focus()
                Exit Sub
            ElseIf Me.txtConsultaProducto.Text.Trim.Length = 0 And lSuprimeProducto Then
                Me.InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            ElseIf ((Me.txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto) And (Me.txtConsultaProducto.SelectionStart = 0) Or (Me.txtConsultaProducto.SelectionLength = Me.txtConsultaProducto.Text.Trim.Length)) Then
                Me.InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            ElseIf Me.txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto Then
                Me.InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            End If
        Catch Excepcion As Exception

        End Try
    End Sub

    Private Sub grdFormasPago_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdFormasPago.AfterColEdit
        Try
            ' The flag is raised while this handler writes cells, so any AfterColEdit that fires
            ' meanwhile returns immediately. The catch lowers it so a failure does not block later
            ' edits.
            If lAbortaAfterColEdit Then Exit Sub
            With Me.grdFormasPago
                Select Case e.ColIndex
                    Case colFormaPago.importe
                        lAbortaAfterColEdit = True
                        ' An empty cell is skipped because CDbl would fail on it; "1234.5" becomes
                        ' "1,234.50".
                        If .Item(.Row, .Col).ToString <> "" Then _
                            .Item(.Row, .Col) = Format(CDbl(.Item(.Row, .Col)), "###,###,##0.00")
                        ' The formatted text keeps its commas, so the numeric copy goes to
                        ' importeCantidad, with 0 when the cell is not numeric. Totals are
                        ' recomputed before validation.
                        .Item(.Row, colFormaPago.importeCantidad) = CDbl(IIf(IsNumeric(.Item(.Row, colFormaPago.importe)), .Item(.Row, colFormaPago.importe), "0"))
                        lAbortaAfterColEdit = False
                        calculoPago()
                        validaFormasPago()
                End Select
            End With
        Catch MyError As Exception
            lAbortaAfterColEdit = False
            mostrarMensaje(MyError)
        End Try
    End Sub

    Private Sub grdFormasPago_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdFormasPago.KeyPress
        Try
            With Me.grdFormasPago
                lClsBase.CampoNumerico(e.KeyChar, ".")
                ' The returned character replaces the typed key and is computed from the importe
                ' column's text and the caret, whichever column has focus.
                e.KeyChar = lClsBase.Cantidad(.Columns(colFormaPago.importe).Text, AscW(e.KeyChar), 9, 2, .SelectionStart)
            End With
        Catch Excepcion As Exception
            mostrarMensaje(Excepcion)
        End Try
    End Sub

    Private Sub btnNMTAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNMTAceptar.Click
        Try
            Guardar()
        Catch Excepcion As Exception
            mostrarMensaje(Excepcion)
        End Try
    End Sub

    Private Sub txtNMTCorreoCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNMTCorreoCliente.KeyDown
        Try
            ' Enter only moves focus to the accept button; saving still needs that button to be
            ' clicked.
            If e.KeyCode = Keys.Enter Then _
                Me.btnNMTAceptar.Focus()
        Catch Excepcion As Exception
            mostrarMensaje(Excepcion)
        End Try
    End Sub
#End Region

End Class
