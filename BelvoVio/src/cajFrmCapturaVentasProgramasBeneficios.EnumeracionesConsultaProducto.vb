' Holds the enumerations and the product-promotion lookup handlers for the benefit-program sales
' capture form, plus digit-only filters for two text boxes. Opening the lookup panel clears its
' fields and disables the surrounding panels and general options, and closing it hides the panel
' and re-enables the general options. The lProductoConsultado flag and the query box's Tag are
' shared by these handlers. When the flag is set, deleting or editing the query clears the
' displayed promotion details so they never describe a different product.
Imports System.Windows.Forms
Partial Public Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase

    ''' <summary>
    ''' Values are numbered explicitly, with ninguno as 0 meaning no program.
    ''' </summary>
    Public Enum ProgramaBeneficios

        ninguno = 0
        circuloDeLaSalud = 1
        pfizer = 2
        orbisfarma = 3

    End Enum

    ''' <summary>
    ''' The value 4 is skipped and circuloSinProductos is 5, so code converting integers to this
    ''' enum cannot assume consecutive values.
    ''' </summary>
    Public Enum tipoValidacion
        capturaTarjeta = 0
        validacionCirculoDeLaSalud = 1
        validacionPfizer = 2
        validacionOrbisfarma = 3
        circuloSinProductos = 5
    End Enum

    ''' <summary>
    ''' Opción con que fillDataComboProgramas trae los programas: 3 son los de lealtad, los mismos que
    ''' ofrece la captura de ventas.
    ''' </summary>
    Public Enum UsoDelPrograma
        lealtad = 3
    End Enum
#Region "Variables"

#End Region

    ''' <summary>
    ''' Members take implicit values 0 through 13 in declaration order, for example existencia is 11
    ''' and montoDescuento is 13. Inserting or moving a member renumbers every member after it.
    ''' </summary>
    Private Enum colCirculoDeLaSalud
        codigoRelacionado
        descripcionProducto
        piezasPorComprar
        piezasGratis
        piezasAcumuladas
        piezasPendientes
        precioOferta
        precioSistema
        porcentajeDescuento
        precioFijo
        piezasPorEntregrar
        existencia
        tipoPrecioDescuento
        montoDescuento
    End Enum
  
#Region "ConsultaProducto"
    ''' <summary>
    ''' Blanks every result box and disables the surrounding panels so the user works only in the
    ''' lookup. Resetting lProductoConsultado ensures no earlier result counts as consulted. Any
    ''' exception here is discarded without a message.
    ''' </summary>
    Private Sub btnCSConsultaProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSConsultaProducto.Click
        Try
            txtCSPPPConsultaProducto.Value = ""
            txtCSPPPPresentacion.Text = ""
            txtCSPPPPromocion.Text = ""
            txtCSPPPTipoPromocion.Text = ""
            txtCSPPPLaboratorio.Text = ""
            txtCSPPPVigencia.Text = ""

            txtCSPPPConsultaProducto.Focus()
            pnlCSPromocionPorProducto.Visible = True
            pnlCSPromocionPorProducto.BringToFront()
            pnlPromocionesEspeciales.Enabled = False
            pnlPromocionesEspeciales.Visible = False
            pnlSeleccionPrograma.Enabled = False
            pnlCSHistorialCliente.Enabled = False
            pnlCSHistorialCliente.Visible = False
            gbOpcionesGenerales.Enabled = False
            lProductoConsultado = False

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Suppressing Delete here, together with the KeyPress handler below that swallows every
    ''' character, keeps the result boxes display-only while they can still take focus and be
    ''' selected.
    ''' </summary>
    Private Sub txtCSPPPPresentacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSPPPPresentacion.KeyDown, txtCSPPPVigencia.KeyDown, txtCSPPPLaboratorio.KeyDown, txtCSPPPTipoPromocion.KeyDown, txtCSPPPPromocion.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtCSPPPPresentacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCSPPPPresentacion.KeyPress, txtCSPPPVigencia.KeyPress, txtCSPPPLaboratorio.KeyPress, txtCSPPPTipoPromocion.KeyPress, txtCSPPPPromocion.KeyPress
        Try
            e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Result boxes are cleared before the query value, so the TextChanged handler finds nothing
    ''' further to clear. Only gbOpcionesGenerales is re-enabled here.
    ''' </summary>
    Private Sub btnCSPromocionProProductoCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSPromocionProProductoCerrar.Click
        Try
            txtCSPPPPresentacion.Text = ""
            txtCSPPPPromocion.Text = ""
            txtCSPPPTipoPromocion.Text = ""
            txtCSPPPVigencia.Text = ""
            txtCSPPPLaboratorio.Text = ""
            txtCSPPPConsultaProducto.Value = ""

            pnlCSPromocionPorProducto.Visible = False
            pnlCSPromocionPorProducto.SendToBack()
            gbOpcionesGenerales.Enabled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete clears the displayed result only while a product is marked as consulted, then resets
    ''' the flag so later keystrokes skip this work.
    ''' </summary>
    Private Sub txtCSPPPConsultaProducto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCSPPPConsultaProducto.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If lProductoConsultado Then
                    txtCSPPPPresentacion.Text = ""
                    txtCSPPPPromocion.Text = ""
                    txtCSPPPTipoPromocion.Text = ""
                    txtCSPPPVigencia.Text = ""
                    txtCSPPPLaboratorio.Text = ""

                    lProductoConsultado = False
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtCSPPPConsultaProducto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCSPPPConsultaProducto.KeyPress
        Try
            ' Character code 32 is the space, so spaces can never be typed into the query.
            If Asc(e.KeyChar) = 32 Then e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit that makes the text differ from the Tag invalidates the shown result. For example,
    ''' with Tag "ABC", typing a D to get "ABCD" clears all five boxes and resets the flag.
    ''' </summary>
    Private Sub txtCSPPPConsultaProducto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCSPPPConsultaProducto.TextChanged
        Try
            If lProductoConsultado Then
                If txtCSPPPConsultaProducto.Text <> txtCSPPPConsultaProducto.Tag Then
                    txtCSPPPPresentacion.Text = ""
                    txtCSPPPPromocion.Text = ""
                    txtCSPPPTipoPromocion.Text = ""
                    txtCSPPPVigencia.Text = ""
                    txtCSPPPLaboratorio.Text = ""
                    lProductoConsultado = False
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub txtCSCPAct_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCSCPAct.KeyPress
        'Solo numeros
        Try
            ' A typed character passes only if it is numeric or backspace, so digits can be
            ' entered and deleted but letters and symbols are dropped.
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same digits-and-backspace rule to the phone number box.
    ''' </summary>
    Private Sub txtCSTelefonoAct_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCSTelefonoAct.KeyPress
        'Solo numeros
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> vbBack Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
