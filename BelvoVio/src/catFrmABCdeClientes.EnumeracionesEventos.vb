' Adds column-index enumerations, payment-method values and event handlers to the customer catalog
' form. The enums give names to grid column positions, and the list grid's KeyPress handler
' compares the current column against them. The handlers limit keystrokes to numbers in the
' credit-limit column and the postal code, select the credit-limit text on focus, and move focus
' when the detail panel appears or when Enter or Tab is pressed in the payment-method combo. Most
' handlers report errors through mostrarMensaje, but the combo handlers rethrow a new exception
' that wraps the original error's text.
Imports ProyectoBase
Imports ModuloCatalogos
Imports System.Data.SqlClient
Partial Public Class catFrmABCdeClientes
    Inherits cnfFrmBaseCatalogos

#Region "Propiedades"
#End Region

    ''' <summary>
    ''' Members take implicit values starting at 0 in declaration order, so each value is a column
    ''' position, and reordering the members changes which column each name refers to.
    ''' </summary>
    Private Enum colEdoCab
        folioVenta
        codigoSucursal
        codigoCliente
        fechaVenta
        importeNeto
        pagos
        fechaPago
        folioPago
        saldo
    End Enum
    Private Enum colEdoDet
        folioVenta
        codigoProducto
        codigoRelacionado
        descripcionProducto
        cantidad
        precio
        importe
    End Enum
    Private Enum colPagos
        folioPago
        codigoSucursal
        codigoCliente
        fechaPago
        importePago
        cancelado
        fechaCancelacion
        codigoUsuario
        codigoUsuarioCancelacion
    End Enum
    ''' <summary>
    ''' Zero-based positions for the customer list grid, so limiteCredito is 2, the third column.
    ''' </summary>
    Private Enum col
        codigoCliente
        nombreCliente
        limiteCredito
    End Enum
    'Método de pago de la factura: el valor (DataValue) de cada renglón de cboMetodoPagoFactura, en el orden del combo
    Private Enum enuFormasdePago
        ''' <summary>
        ''' The values are explicit and skip 4 and 5, so from Valee onward a member's value no
        ''' longer equals its combo position; for example, Valee is 6 but sits at position 3.
        ''' </summary>
        Efectivo = 1
        Que = 2
        TDC = 3
        Valee = 6
        TDD = 7
        Transf = 8
        Dol = 9
        Socio = 10
        Otro = 11
        RC = 99
        VentaCred = 100
    End Enum


    Private Sub grdListadoClientes_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdListadoClientes.KeyPress
        Try
            Dim lintColActual As Integer

            lintColActual = grdListadoClientes.Col
            If lintColActual = col.limiteCredito Then
                ' The keystroke goes to CampoNumerico only while column 2 is current, and any
                ' other column accepts every key.
                lclsClientesListado.CampoNumerico(e.KeyChar, "")
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoClientes_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdListadoClientes.PreviewKeyDown
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub pnlDetalleCatalogo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlDetalleCatalogo.VisibleChanged
        Try
            If pnlDetalleCatalogo.Visible Then
                ' Focus moves to the name field only when the panel becomes visible, and hiding
                ' the panel does nothing.
                txtNombreCliente.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtLimiteCredito_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimiteCredito.GotFocus
        Try
            ' Selecting all of the text on focus makes typed digits replace the previous limit
            ' instead of being added to it.
            txtLimiteCredito.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtNombreCliente_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreCliente.PreviewKeyDown
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtCodigoPostal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoPostal.KeyPress
        Try
            lClsBase.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rdbPrecioPublico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbPrecioPublico.CheckedChanged
        Try
            Call RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cboMetodoPagoFactura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMetodoPagoFactura.KeyDown
        Try
            ' Enter and Tab both send focus to the price-type group.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                grpTipoPrecio.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboMetodoPagoFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMetodoPagoFactura.KeyPress
        Try
            ' Marking every keypress as handled stops typed characters from changing the combo, so
            ' the value can only be set by choosing from the list.
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboMetodoPagoFactura_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMetodoPagoFactura.Validating
        Try
            ' If the first row is still selected when the combo is validated, its DataValue is
            ' forced to 1, which matches Efectivo.
            If cboMetodoPagoFactura.SelectedIndex = 0 Then
                cboMetodoPagoFactura.SelectedItem.DataValue = 1
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
End Class
