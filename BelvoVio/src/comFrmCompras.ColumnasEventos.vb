' Handles keyboard and text events for the purchase form's price grid and document box. The enums
' give grid column positions, numbered from 0 in declaration order. Pressing Enter in the price
' grid either keeps the cursor where it is or wraps it to the next row. Editing the document
' number clears the form while lFactura is True. Leaving the box with a non-empty number looks up
' the invoice and, if found, moves focus to the quantity column of the detail grid.
Partial Public Class comFrmCompras
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Columns of grdDetalleCompra. For example, cantidadCompra is 3, the column focused after a
    ''' document loads.
    ''' </summary>
    Private Enum col As Integer
        codigoProducto
        codigoRelacionado
        descripcionProducto
        cantidadCompra
        cantidadPedida
        precioPublico
        precioUnitario
        porcentajeOferta
        importeOferta
        porcentajeFinanciero
        importeFinanciero
        codigoTasaIVA
        porcentajeTasaIVA
        importeTasaIVA
        precioNeto
        precioPublicoOriginal
        costo
        precio2
        precioEspecial
        importeBonificacion
        importeTotal
    End Enum
    Private Enum colPed As Integer
        folioPedido
        codigoSucursal
        codigoProveedor
        fechaPedido
        nombreProveedor
    End Enum

    Private Enum colProv As Integer
        codigoProveedor
        nombreProveedor
        estatus
    End Enum

    ''' <summary>
    ''' Columns of grdProductosPrecios: precioPublico is 3, descuento1 is 5, precio2 is 6,
    ''' descuento2 is 7 and precioEspecial is 8.
    ''' </summary>
    Private Enum colProd As Integer
        codigoProducto
        descripcion
        codigoRelacionado
        precioPublico
        costo
        descuento1
        precio2
        descuento2
        precioEspecial
        precioNeto
        margenPV
        margen
        porcentajeTasaIVA
    End Enum

    Private Sub grdProductosPrecios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdProductosPrecios.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                grdProductosPrecios.Focus()
                ' On descuento1, precio2 or descuento2 the current column is reassigned to itself.
                ' Enter on any other column leaves the position unchanged.
                Select Case grdProductosPrecios.Col
                    Case colProd.descuento1
                        grdProductosPrecios.Col = colProd.descuento1
                    Case colProd.precio2
                        grdProductosPrecios.Col = colProd.precio2
                    Case colProd.descuento2
                        grdProductosPrecios.Col = colProd.descuento2
                    Case colProd.precioEspecial
                        ' The column is set before Row is incremented, so Enter on precioEspecial
                        ' lands on column 3 of the following row.
                        grdProductosPrecios.Col = colProd.precioPublico
                        grdProductosPrecios.Row += 1

                End Select
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdProductosPrecios_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdProductosPrecios.KeyPress
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdProductosPrecios_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdProductosPrecios.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtDocumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDocumento.TextChanged
        Try
            ' Any keystroke that changes the number while lFactura is True resets the form through
            ' limpiar. Exceptions here are discarded without a message.
            If lFactura = True Then
                limpiar()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtDocumento_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDocumento.Validating
        Try
            Dim folioCotizacion As String = ""
            ' Blank or whitespace-only input skips the lookup entirely.
            If txtDocumento.Text.Trim.Length = 0 Then
                Exit Sub
            Else
                folioCotizacion = txtDocumento.Text.Trim
            End If

            ' The untrimmed text and the configured branch code are passed to traeDatosFactura.
            ' e.Cancel is never set, so focus can always leave the box.
            If traeDatosFactura(txtDocumento.Text, lClsConfiguracionGeneral.prCodigoSucursal) = True Then
                grdDetalleCompra.Focus()
                grdDetalleCompra.Col = col.cantidadCompra
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
