' Checks the grdOfertasPedido grid before the configuration is accepted, returning True when the
' rows pass and False after showing a message, selecting tab 2 and focusing the grid. Each of grid
' rows 0 to 8 is read as a pair of cells in columns 2 and 3 into the class-level fields lValida1
' to lValida18, and the checks run only while lBoleanoOfertasPedido is True. The order of checks
' is all-zero, then zero or empty entries, then column 2 not above column 3 on every row, and then
' fnValidaRango(7, 3). A failed integer parse ends in message 184, and any other error is rethrown
' as a generic exception.
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

#Region "Funciones"

    ''' <summary>
    ''' Odd-numbered fields hold column 2 and even-numbered fields hold column 3 of the same row, so
    ''' lValida1 and lValida2 are row 0 and lValida17 and lValida18 are row 8.
    ''' </summary>
    Private Function fnValidaGridOfertasPedido(ByVal codigoProveedor As Integer) As Boolean

        Try
            With grdOfertasPedido
                ' Because IIf evaluates both arguments, .Item is read even when the cell is not
                ' numeric. A non-numeric cell such as "abc" is stored as 0, so the later checks
                ' treat it the same as a zero entry.
                lValida1 = IIf(IsNumeric(.Item(0, 2)) = True, .Item(0, 2), 0)
                lValida2 = IIf(IsNumeric(.Item(0, 3)) = True, .Item(0, 3), 0)

                lValida3 = IIf(IsNumeric(.Item(1, 2)) = True, .Item(1, 2), 0)
                lValida4 = IIf(IsNumeric(.Item(1, 3)) = True, .Item(1, 3), 0)

                lValida5 = IIf(IsNumeric(.Item(2, 2)) = True, .Item(2, 2), 0)
                lValida6 = IIf(IsNumeric(.Item(2, 3)) = True, .Item(2, 3), 0)

                lValida7 = IIf(IsNumeric(.Item(3, 2)) = True, .Item(3, 2), 0)
                lValida8 = IIf(IsNumeric(.Item(3, 3)) = True, .Item(3, 3), 0)

                lValida9 = IIf(IsNumeric(.Item(4, 2)) = True, .Item(4, 2), 0)
                lValida10 = IIf(IsNumeric(.Item(4, 3)) = True, .Item(4, 3), 0)

                lValida11 = IIf(IsNumeric(.Item(5, 2)) = True, .Item(5, 2), 0)
                lValida12 = IIf(IsNumeric(.Item(5, 3)) = True, .Item(5, 3), 0)

                lValida13 = IIf(IsNumeric(.Item(6, 2)) = True, .Item(6, 2), 0)
                lValida14 = IIf(IsNumeric(.Item(6, 3)) = True, .Item(6, 3), 0)

                lValida15 = IIf(IsNumeric(.Item(7, 2)) = True, .Item(7, 2), 0)
                lValida16 = IIf(IsNumeric(.Item(7, 3)) = True, .Item(7, 3), 0)

                lValida17 = IIf(IsNumeric(.Item(8, 2)) = True, .Item(8, 2), 0)
                lValida18 = IIf(IsNumeric(.Item(8, 3)) = True, .Item(8, 3), 0)

                ' When the flag is False, nothing in the grid is checked and the function returns
                ' True.
                If lBoleanoOfertasPedido = True Then
                    ' If all eighteen cells are "0", the grid counts as left unused and is
                    ' accepted.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And lValida6 = "0" And lValida7 = "0" And _
                    lValida8 = "0" And lValida9 = "0" And lValida10 = "0" And lValida11 = "0" And lValida12 = "0" And lValida13 = "0" And lValida14 = "0" And _
                    lValida15 = "0" And lValida16 = "0" And lValida17 = "0" And lValida18 = "0" Then
                        Return True
                    ElseIf lValida1 = "" Or Integer.Parse(lValida1) = 0 Or lValida2 = "" Or Integer.Parse(lValida2) = 0 Or _
                    lValida3 = "" Or Integer.Parse(lValida3) = 0 Or lValida4 = "" Or Integer.Parse(lValida4) = 0 Or _
                    lValida5 = "" Or Integer.Parse(lValida5) = 0 Or lValida6 = "" Or Integer.Parse(lValida6) = 0 Or _
                    lValida7 = "" Or Integer.Parse(lValida7) = 0 Or lValida8 = "" Or Integer.Parse(lValida8) = 0 Or _
                    lValida9 = "" Or Integer.Parse(lValida9) = 0 Or lValida10 = "" Or Integer.Parse(lValida10) = 0 Or _
                    lValida11 = "" Or Integer.Parse(lValida11) = 0 Or lValida12 = "" Or Integer.Parse(lValida12) = 0 Or _
                    lValida13 = "" Or Integer.Parse(lValida13) = 0 Or lValida14 = "" Or Integer.Parse(lValida14) = 0 Or _
                    lValida15 = "" Or Integer.Parse(lValida15) = 0 Or lValida16 = "" Or Integer.Parse(lValida16) = 0 Then
                        ' The VB Or operator does not short-circuit, so Integer.Parse runs on
                        ' every listed field even after an earlier "" match. An empty value
                        ' therefore raises FormatException and reaches the handler below instead
                        ' of this branch.
                        TabLayouts.SelectedIndex = 2
                        .Focus()
                        ' These checks run in row order and each one overwrites Row and Col, so
                        ' the cursor ends on the last zero cell. For example, with zeros at row 1
                        ' column 3 and row 4 column 2, the cursor ends at Row 4, Col 2.
                        If lValida1 = "0" Then
                            .Row = 0
                            .Col = 2
                        End If
                        If lValida2 = "0" Then
                            .Row = 0
                            .Col = 3
                        End If

                        If lValida3 = "0" Then
                            .Row = 1
                            .Col = 2
                        End If

                        If lValida4 = "0" Then
                            .Row = 1
                            .Col = 3
                        End If
                        If lValida5 = "0" Then
                            .Row = 2
                            .Col = 2
                        End If

                        If lValida6 = "0" Then
                            .Row = 2
                            .Col = 3
                        End If
                        If lValida7 = "0" Then
                            .Row = 3
                            .Col = 2
                        End If
                        If lValida8 = "0" Then
                            .Row = 3
                            .Col = 3
                        End If
                        If lValida9 = "0" Then
                            .Row = 4
                            .Col = 2
                        End If

                        If lValida10 = "0" Then
                            .Row = 4
                            .Col = 3
                        End If
                        If lValida11 = "0" Then
                            .Row = 5
                            .Col = 2
                        End If
                        If lValida12 = "0" Then
                            .Row = 5
                            .Col = 3
                        End If
                        If lValida13 = "0" Then
                            .Row = 6
                            .Col = 2
                        End If

                        If lValida14 = "0" Then
                            .Row = 6
                            .Col = 3
                        End If
                        If lValida15 = "0" Then
                            .Row = 7
                            .Col = 2
                        End If
                        If lValida16 = "0" Then
                            .Row = 7
                            .Col = 3
                        End If
                        If lValida17 = "0" Then
                            .Row = 8
                            .Col = 2
                        End If

                        If lValida18 = "0" Then
                            .Row = 8
                            .Col = 3
                        End If
                        ' Message 184 is the same message the FormatException handler shows, so a
                        ' zero entry and an unparsable entry look alike to the user.
                        mostrarMensaje(184)
                        Return False

                    ElseIf Integer.Parse(lValida1) <= Integer.Parse(lValida2) And Integer.Parse(lValida3) <= Integer.Parse(lValida4) And Integer.Parse(lValida5) <= Integer.Parse(lValida6) And Integer.Parse(lValida7) <= Integer.Parse(lValida8) And Integer.Parse(lValida9) <= Integer.Parse(lValida10) And Integer.Parse(lValida11) <= Integer.Parse(lValida12) And _
                    Integer.Parse(lValida13) <= Integer.Parse(lValida14) And Integer.Parse(lValida15) <= Integer.Parse(lValida16) And Integer.Parse(lValida17) <= Integer.Parse(lValida18) Then
                        ' This runs only when every row passes the column 2 not above column 3
                        ' test, for example 5 and 10 on a row. If fnValidaRango(7, 3) returns
                        ' True, the overlap message is shown with no buttons and an exclamation
                        ' icon, and validation fails.
                        If fnValidaRango(7, 3) = True Then
                            mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            TabLayouts.SelectedIndex = 2
                            .Focus()
                            Return False
                        End If
                    Else
                        ' This branch is reached when at least one row has column 2 greater than
                        ' column 3, for example 12 and 10. The result is message 185 and a False
                        ' return.
                        TabLayouts.SelectedIndex = 2
                        .Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                Else
                    ' The flag is False here, so the grid is accepted without reading any of the
                    ' values.
                    Return True
                End If

            End With
            ' Only the path where the row order test passes and fnValidaRango returns False falls
            ' through the With block to this return.
            Return True

        Catch ex As FormatException
            ' A numeric cell that Integer.Parse rejects, such as "1.5", lands here. So does an
            ' empty field, because the parse runs before the "" test can help.
            TabLayouts.SelectedIndex = 2
            grdOfertasPedido.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            ' The original exception is not passed on, so other grid errors all surface with
            ' this one message.
            Throw New Exception("Error al validar la pestaña de Ofertas Pedido")

        End Try

    End Function

#End Region

End Class
