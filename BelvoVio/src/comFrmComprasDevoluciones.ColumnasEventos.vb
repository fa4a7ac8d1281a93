' Holds the column-index enumerations for the purchase-return form's grids, along with the
' handlers for its Supr and F4 buttons and its purchase-detail grid. The Supr and F4 handlers
' share the lSuprimeProducto flag. The first Supr press on an empty product box only sets that
' flag, and while it is set F4 skips its function-key handling. Both handlers can reset the form
' through InicializaObjetos and return focus to txtConsultaProducto. Moving to another row of the
' detail grid recalculates the per-product credit-note bonus label from lClsBonificacionesNC.
Imports ProyectoBase
Imports System.Windows.Forms
Imports ModuloCompras
Imports System.Data
Imports System.Data.SqlClient
Imports solmeLia
Imports ModuloInventarios


Partial Public Class comFrmComprasDevoluciones
    Inherits cnfFrmBase

#Region "Propiedades Globales"
#End Region

#Region "Controles"
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Zero-based column positions of the supplier lookup grid.
    ''' </summary>
    Private Enum ColumnaGridConsultaProveedores As Integer
        codigoProveedor = 0
        nombreProveedor = 1
        estatus = 2
    End Enum

    ''' <summary>
    ''' Zero-based column positions of the selected purchase's detail grid, running from quantities
    ''' through discounts to the tax and price-with-tax columns.
    ''' </summary>
    Private Enum ColumnaGridDetalleCompras As Integer
        folioCompra = 0
        codigoProducto = 1
        codigoRelacionado = 2
        descripcionProducto = 3
        cantidadCompra = 4
        cantidadDevuelta = 5
        precioUnitario = 6
        porcentajeOferta = 7
        importeOferta = 8
        porcentajeFinanciero = 9
        importeFinanciero = 10
        codigoTasaIVA = 11
        porcentajeTasaIVA = 12
        importeTasaIVA = 13
        precioConIVA = 14
    End Enum

    Private Enum ColumnaGridListadoCompras As Integer
        folioCompra = 0
        documento = 1
        fechaCompra = 2
        codigoProveedor = 3
        nombreProveedor = 4
        folioFactura = 5
        folioPedido = 6
    End Enum
#End Region

#Region "Eventos"
    Private Sub btnSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try
            ' On the first press with an empty box, the button turns red and the flag is set, but
            ' nothing is cleared yet.
            If (Me.txtConsultaProducto.Text.Trim.Length = 0 And Not lSuprimeProducto) Then
                Me.btnSupr.ForeColor = Color.IndianRed
                lSuprimeProducto = True
                Me.txtConsultaProducto.Focus()
                Exit Sub
            End If
            ' A second press with the box still empty clears the form.
            If Me.txtConsultaProducto.Text.Trim.Length = 0 And lSuprimeProducto Then
                InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            End If

            ' Also clears when all of the text is selected, whatever the flag says, or when one
            ' character remains with the caret at its start.
            If (Me.txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto And Me.txtConsultaProducto.SelectionStart = 0) Or Me.txtConsultaProducto.SelectionLength = Me.txtConsultaProducto.Text.Trim.Length Then
                InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            End If
            ' With the flag set, a single remaining character clears the form wherever the caret
            ' sits.
            If (Me.txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto) Then
                InicializaObjetos()
                Me.txtConsultaProducto.Focus()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4.Click
        Try
            '****************** Si el command de ayuda esta activo, pasamos y no ejecutamos nada
            If Me.txtConsultaProducto.Text = "?" Then
                Exit Sub
            End If

            '****************** Verificamos si es necesario quitar el codigo de barras
            If Strings.Right(Me.txtConsultaProducto.Text, 1) = "*" Then
                Me.txtConsultaProducto.Value = Mid(Me.txtConsultaProducto.Text, 1, (Me.txtConsultaProducto.Text.Trim.Length - 1))
                Me.txtConsultaProducto.SelectionStart = Me.txtConsultaProducto.Text.Trim.Length
                InicializaObjetos()
                Exit Sub
            End If

            Dim lText As String
            If Not lSuprimeProducto Then

                ' The text is saved first so that a change made by ValidaTeclasFuncionProductos
                ' can be detected and shown by turning F4 red.
                lText = Me.txtConsultaProducto.Text
                lClsBase.ValidaTeclasFuncionProductos(Keys.F4, Me.txtConsultaProducto, Me.txtConsultaProducto.SelectionStart)
                If Me.txtConsultaProducto.Text <> lText Then
                    Me.btnF4.ForeColor = Color.IndianRed

                End If
            End If
            txtConsultaProducto.Focus()
            Me.txtConsultaProducto.SelectionStart = Me.txtConsultaProducto.Text.Trim.Length

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try

    End Sub

    Private Sub grdDetalleCompraSeleccionada_RowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdDetalleCompraSeleccionada.RowColChange
        Try
            Dim lrows() As ModuloCompras.BonificacionesNCDS.BonificacionesNCDetDTRow
            Dim importe As Double = 0.0, importeTotal As Double = 0.0
            With grdDetalleCompraSeleccionada
                ' Only a move to a different row recalculates; a column change within the same row
                ' is ignored.
                If .Row <> e.LastRow Then
                    If lClsBonificacionesNC.hayDatos Then
                        ' Looks up the bonus detail by the row's related code; only the first
                        ' match is used.
                        lrows = Me.lClsBonificacionesNC.prBonificacionesNCDet.Select("codigoRelacionado='" & (.Item(.Row, "codigoRelacionado")).ToString.Trim & "'")
                        If lrows.Length > 0 Then
                            ' The bonus shown is returned quantity times unit bonus, so 3 returned
                            ' at 12.50 gives $ 37.50.
                            importeTotal = .Item(.Row, "cantidadDevuelta") * (lrows(0).importeBonificacion)
                            Me.lblImporteBonificacionPorProductoNC.Text = Format(importeTotal, "$ ###,##0.00")

                        Else
                            Me.lblImporteBonificacionPorProductoNC.Text = "$ 0.00"

                        End If
                    End If

                End If

            End With
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try

    End Sub

#End Region
End Class
