' Validates the supplier layout grids on the general configuration form before their values are
' accepted. ValidaGridsLayOuts only checks that the first three rows of the price-change grid each
' have both or neither of their two range cells filled. The two private validators read fixed
' cells of the price-change and order-price grids into the shared lValida fields, then apply three
' checks in turn: blank or zero entries, each row's lower value against its upper value, and
' fnValidaRango. Each validator checks only when its own flag field is set, and on failure it
' selects the matching tab, focuses the grid and shows a numbered message.
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Returns False as soon as one of the first three rows has exactly one of grid columns 2 and 3
    ''' filled, for example "10" in column 2 with column 3 blank. A row with both cells blank or
    ''' both filled passes. Any error is rethrown wrapped, with the original as its inner exception.
    ''' </summary>
    Public Function ValidaGridsLayOuts() As Boolean
        Try
            With grdCambioPrecios
                ' The row count comes from CambioPreciosGridDT while the cells are read from the
                ' grid. With fewer than three rows, fewer rows are checked, and rows past index 2
                ' fall through the Select untouched.
                For lcont = 0 To TryCast(ConfiguracionGeneralDS.CambioPreciosGridDT, System.Data.DataTable).Rows.Count - 1
                    Select Case lcont

                        Case 0
                            If (.Item(lcont, 2) <> "" And .Item(lcont, 3) = "") Then
                                Return False
                            End If
                            If (.Item(lcont, 2) = "" And .Item(lcont, 3) <> "") Then
                                Return False
                            End If
                        Case 1
                            If (.Item(lcont, 2) <> "" And .Item(lcont, 3) = "") Then
                                Return False
                            End If
                            If (.Item(lcont, 2) = "" And .Item(lcont, 3) <> "") Then
                                Return False
                            End If
                        Case 2
                            If (.Item(lcont, 2) <> "" And .Item(lcont, 3) = "") Then
                                Return False
                            End If
                            If (.Item(lcont, 2) = "" And .Item(lcont, 3) <> "") Then
                                Return False
                            End If
                    End Select
                Next
            End With
            ' Reached when every checked row has both cells filled or both blank.
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los grid de LayOut de proveedores", ex)
        End Try
    End Function

    ''' <summary>
    ''' Validates three lower/upper pairs read from rows 0 to 2, columns 2 and 3, of the
    ''' price-change grid. It returns True when the flag is off, when every value is zero, or when
    ''' every pair is ordered and fnValidaRango reports False. Otherwise it shows a message and
    ''' returns False.
    ''' </summary>
    Private Function fnValidaGridCambioPrecios(ByVal codigoProveedor As Integer) As Boolean
        Try
            With grdCambioPrecios
                ' IIf evaluates both branches, and any non-numeric or blank cell is stored as 0.
                ' An empty cell is therefore caught by the zero test below.
                lValida1 = IIf(IsNumeric(.Item(0, 2)), .Item(0, 2), 0)
                lValida2 = IIf(IsNumeric(.Item(0, 3)), .Item(0, 3), 0)
                lValida3 = IIf(IsNumeric(.Item(1, 2)), .Item(1, 2), 0)
                lValida4 = IIf(IsNumeric(.Item(1, 3)), .Item(1, 3), 0)
                lValida5 = IIf(IsNumeric(.Item(2, 2)), .Item(2, 2), 0)
                lValida6 = IIf(IsNumeric(.Item(2, 3)), .Item(2, 3), 0)


                ' With the flag off, no check runs and control falls through to Return True.
                If (lBoleanoCambiosPrecio) Then

                    ' All six values at zero means nothing was entered on this grid, and that is
                    ' accepted.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And lValida6 = "0" Then
                        Return True
                    End If

                    ' Or does not short-circuit, so Integer.Parse runs on all six values. A cell
                    ' such as "1.5" passes IsNumeric but makes Integer.Parse throw, and the
                    ' Catch below shows message 184 on this tab.
                    If ((lValida1 = "" Or Integer.Parse(lValida1) = 0) Or (lValida2 = "" Or Integer.Parse(lValida2) = 0) Or _
                        (lValida3 = "" Or Integer.Parse(lValida3) = 0) Or (lValida4 = "" Or Integer.Parse(lValida4) = 0) Or _
                        (lValida5 = "" Or Integer.Parse(lValida5) = 0) Or (lValida6 = "" Or Integer.Parse(lValida6) = 0)) Then
                        ' Brings the second main tab and the first layout sub-tab forward so the
                        ' offending grid is visible.
                        TabControl1.SelectedIndex = 1
                        TabLayouts.SelectedIndex = 0
                        grdCambioPrecios.Focus()
                        ' Each later match overwrites Row and Col, so the cursor ends on the last
                        ' zero entry in reading order.
                        If (lValida1 = "0") Then
                            grdCambioPrecios.Row = 0
                            grdCambioPrecios.Col = 1
                        End If
                        If (lValida2 = "0") Then
                            grdCambioPrecios.Row = 0
                            grdCambioPrecios.Col = 2
                        End If
                        If (lValida3 = "0") Then
                            grdCambioPrecios.Row = 1
                            grdCambioPrecios.Col = 1
                        End If
                        If (lValida4 = "0") Then
                            grdCambioPrecios.Row = 1
                            grdCambioPrecios.Col = 2
                        End If
                        If (lValida5 = "0") Then
                            grdCambioPrecios.Row = 2
                            grdCambioPrecios.Col = 1
                        End If
                        If (lValida6 = "0") Then
                            grdCambioPrecios.Row = 2
                            grdCambioPrecios.Col = 2
                        End If

                        mostrarMensaje(184)
                        Return False
                    End If


                    ' Example: pairs (1,5), (6,10) and (11,20) pass this test, and so does an
                    ' equal pair such as (5,5) because the test uses <=. A reversed pair such as
                    ' (5,1) in any row leads to message 185.
                    If (Integer.Parse(lValida1) <= Integer.Parse(lValida2) And _
                             Integer.Parse(lValida3) <= Integer.Parse(lValida4) And _
                             Integer.Parse(lValida5) <= Integer.Parse(lValida6)) Then
                        ' A True result from fnValidaRango leads to the overlapping-ranges
                        ' message. Only a False result lets the grid pass.
                        If Not (fnValidaRango(2, 1)) Then Return True
                        mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        TabLayouts.SelectedIndex = 0
                        grdCambioPrecios.Focus()
                        Return False
                    Else
                        TabLayouts.SelectedIndex = 0
                        grdCambioPrecios.Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                End If
            End With
            ' Reached only when the flag is off, because every path inside the flagged block
            ' returns.
            Return True
        Catch ex As FormatException
            TabLayouts.SelectedIndex = 0
            grdCambioPrecios.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            Throw New Exception("Error al validar la pestaña de layout Cambios Precios")
        End Try
    End Function

    ''' <summary>
    ''' Follows the same steps as fnValidaGridCambioPrecios, over five pairs in rows 0 to 4 of the
    ''' order-price grid. It uses layout sub-tab index 1 and calls fnValidaRango(3, 2).
    ''' </summary>
    Private Function fnValidaGridPrecioPedidos(ByVal codigoProveedor As Integer) As Boolean

        Try
            With grdPreciosPedido
                ' Non-numeric or blank cells become 0, as in the price-change validator, filling
                ' lValida1 to lValida10.
                lValida1 = IIf(IsNumeric(.Item(0, 2)), .Item(0, 2), 0)
                lValida2 = IIf(IsNumeric(.Item(0, 3)), .Item(0, 3), 0)
                lValida3 = IIf(IsNumeric(.Item(1, 2)), .Item(1, 2), 0)
                lValida4 = IIf(IsNumeric(.Item(1, 3)), .Item(1, 3), 0)
                lValida5 = IIf(IsNumeric(.Item(2, 2)), .Item(2, 2), 0)
                lValida6 = IIf(IsNumeric(.Item(2, 3)), .Item(2, 3), 0)
                lValida7 = IIf(IsNumeric(.Item(3, 2)), .Item(3, 2), 0)
                lValida8 = IIf(IsNumeric(.Item(3, 3)), .Item(3, 3), 0)
                lValida9 = IIf(IsNumeric(.Item(4, 2)), .Item(4, 2), 0)
                lValida10 = IIf(IsNumeric(.Item(4, 3)), .Item(4, 3), 0)

                If (lBoleanoPreciosPedido) Then
                    ' All ten values at zero means nothing was entered, and that is accepted.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And _
                       lValida6 = "0" And lValida7 = "0" And lValida8 = "0" And lValida9 = "0" And lValida10 = "0" Then
                        Return True
                    End If

                    ' Only lValida1 to lValida8 take part in this blank-or-zero test. The row 4
                    ' pair, lValida9 and lValida10, is still parsed and compared in the ordering
                    ' test below.
                    If ((lValida1 = "" Or Integer.Parse(lValida1) = 0) Or (lValida2 = "" Or Integer.Parse(lValida2) = 0) Or _
                        (lValida3 = "" Or Integer.Parse(lValida3) = 0) Or (lValida4 = "" Or Integer.Parse(lValida4) = 0) Or _
                        (lValida5 = "" Or Integer.Parse(lValida5) = 0) Or (lValida6 = "" Or Integer.Parse(lValida6) = 0) Or _
                        (lValida7 = "" Or Integer.Parse(lValida7) = 0) Or (lValida8 = "" Or Integer.Parse(lValida8) = 0)) Then
                        TabLayouts.SelectedIndex = 1
                        grdPreciosPedido.Focus()
                        ' Each later match overwrites the cursor position, so Row and Col end on
                        ' the last zero cell found, row 4 included.
                        If (lValida1 = "0") Then
                            grdPreciosPedido.Row = 0
                            grdPreciosPedido.Col = 2
                        End If
                        If (lValida2 = "0") Then
                            grdPreciosPedido.Row = 0
                            grdPreciosPedido.Col = 3
                        End If
                        If (lValida3 = "0") Then
                            grdPreciosPedido.Row = 1
                            grdPreciosPedido.Col = 2
                        End If
                        If (lValida4 = "0") Then
                            grdPreciosPedido.Row = 1
                            grdPreciosPedido.Col = 3
                        End If
                        If (lValida5 = "0") Then
                            grdPreciosPedido.Row = 2
                            grdPreciosPedido.Col = 2
                        End If
                        If (lValida6 = "0") Then
                            grdPreciosPedido.Row = 2
                            grdPreciosPedido.Col = 3
                        End If
                        If (lValida7 = "0") Then
                            grdPreciosPedido.Row = 3
                            grdPreciosPedido.Col = 2
                        End If
                        If (lValida8 = "0") Then
                            grdPreciosPedido.Row = 3
                            grdPreciosPedido.Col = 3
                        End If
                        If (lValida9 = "0") Then
                            grdPreciosPedido.Row = 4
                            grdPreciosPedido.Col = 2
                        End If
                        If (lValida10 = "0") Then
                            grdPreciosPedido.Row = 4
                            grdPreciosPedido.Col = 3
                        End If

                        mostrarMensaje(184)
                        Return False
                    End If

                    ' All five pairs must have lower ≤ upper. For example, (1,5), (6,10), (11,15),
                    ' (16,20), (21,30) pass, while a single reversed pair leads to message 185.
                    If (Integer.Parse(lValida1) <= Integer.Parse(lValida2) And _
                       Integer.Parse(lValida3) <= Integer.Parse(lValida4) And _
                       Integer.Parse(lValida5) <= Integer.Parse(lValida6) And _
                       Integer.Parse(lValida7) <= Integer.Parse(lValida8) And _
                       Integer.Parse(lValida9) <= Integer.Parse(lValida10)) Then
                        ' The overlap check only runs once every pair is ordered. A False result
                        ' from fnValidaRango accepts the grid.
                        If Not (fnValidaRango(3, 2)) Then Return True
                        mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        TabLayouts.SelectedIndex = 1
                        grdPreciosPedido.Focus()
                        Return False

                    Else
                        TabLayouts.SelectedIndex = 1
                        grdPreciosPedido.Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                End If
            End With
            Return True
        Catch ex As FormatException
            TabLayouts.SelectedIndex = 1
            grdPreciosPedido.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            ' Any other failure is raised as a new exception that names this tab.
            Throw New Exception("Error al validar la pestaña de layout PreciosPedido")
        End Try
    End Function
End Class
