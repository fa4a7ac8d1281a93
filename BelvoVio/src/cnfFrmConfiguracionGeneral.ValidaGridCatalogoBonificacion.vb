' Checks two grids of numeric ranges on this form: the catalog grid (rows 0 to 6) and the
' credit-note bonus grid (rows 0 to 3). In each row, column 2 is the lower bound and column 3 the
' upper bound. Each validator copies the bound cells into the shared lValida fields and accepts a
' grid left entirely at zero. It rejects a partly filled grid, a row whose lower bound exceeds its
' upper bound, or rows that overlap according to fnValidaRango. On rejection it selects the grid's
' tab, focuses the grid, shows a message and returns False.
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

#Region "Funciones"

    ''' <summary>
    ''' Returns True when the catalog grid passes, or when lBoleanoCatalogo is not True, in which
    ''' case nothing is checked. It writes lValida1 through lValida14 as it runs, so those fields
    ''' hold this grid's values afterwards.
    ''' </summary>
    Private Function fnValidaGridCatalogo(ByVal codigoProveedor As Integer) As Boolean
        Try
            With Me.grdCatalogo
                ' A cell that is not numeric, including an empty one, is read as 0. Blank cells
                ' therefore fall into the same zero branches as cells holding 0. Odd-numbered
                ' fields take column 2 and even-numbered fields take column 3, row by row.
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
                lValida11 = IIf(IsNumeric(.Item(5, 2)), .Item(5, 2), 0)
                lValida12 = IIf(IsNumeric(.Item(5, 3)), .Item(5, 3), 0)
                lValida13 = IIf(IsNumeric(.Item(6, 2)), .Item(6, 2), 0)
                lValida14 = IIf(IsNumeric(.Item(6, 3)), .Item(6, 3), 0)
                ' When the flag is not True, the Else branch returns True without looking at the
                ' values read above.
                If lBoleanoCatalogo = True Then
                    ' A grid with all fourteen bounds at zero is accepted, so leaving this layout
                    ' empty is allowed.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And lValida6 = "0" And lValida7 = "0" And lValida8 = "0" And lValida9 = "0" And lValida10 = "0" And lValida11 = "0" And lValida12 = "0" And lValida13 = "0" And lValida14 = "0" Then
                        Return True
                    ElseIf lValida1 = "" Or Int32.Parse(lValida1) = 0 Or lValida2 = "" Or Int32.Parse(lValida2) = 0 Or lValida3 = "" Or Int32.Parse(lValida3) = 0 Or lValida4 = "" Or Int32.Parse(lValida4) = 0 Or lValida5 = "" Or Int32.Parse(lValida5) = 0 Or lValida6 = "" Or Int32.Parse(lValida6) = 0 Or lValida7 = "" Or Int32.Parse(lValida7) = 0 Or lValida8 = "" Or Int32.Parse(lValida8) = 0 Or lValida9 = "" Or Int32.Parse(lValida9) = 0 Or lValida10 = "" Or Int32.Parse(lValida10) = 0 Or lValida11 = "" Or Int32.Parse(lValida11) = 0 Or lValida12 = "" Or Int32.Parse(lValida12) = 0 Or lValida13 = "" Or Int32.Parse(lValida13) = 0 Or lValida14 = "" Or Int32.Parse(lValida14) = 0 Then
                        ' Some bound is missing or zero. Zero counts as missing, so the smallest
                        ' usable lower bound is 1. A value such as 2.5 passes IsNumeric, but
                        ' Int32.Parse throws on it and the Catch shows message 184 instead. The
                        ' tab is selected before the grid is focused so the grid is visible.
                        Me.TabLayouts.SelectedIndex() = 4
                        Me.grdCatalogo.Focus()
                        ' These checks all run and each later match overwrites Row and Col. The
                        ' cursor ends on the last zero cell in row-major order. For example, if
                        ' both (0,2) and (6,3) are zero, the cursor lands on row 6, column 3.
                        If lValida1 = "0" Then
                            Me.grdCatalogo.Row = 0
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida2 = "0" Then
                            Me.grdCatalogo.Row = 0
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida3 = "0" Then
                            Me.grdCatalogo.Row = 1
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida4 = "0" Then
                            Me.grdCatalogo.Row = 1
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida5 = "0" Then
                            Me.grdCatalogo.Row = 2
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida6 = "0" Then
                            Me.grdCatalogo.Row = 2
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida7 = "0" Then
                            Me.grdCatalogo.Row = 3
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida8 = "0" Then
                            Me.grdCatalogo.Row = 3
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida9 = "0" Then
                            Me.grdCatalogo.Row = 4
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida10 = "0" Then
                            Me.grdCatalogo.Row = 4
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida11 = "0" Then
                            Me.grdCatalogo.Row = 5
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida12 = "0" Then
                            Me.grdCatalogo.Row = 5
                            Me.grdCatalogo.Col = 3
                        End If
                        If lValida13 = "0" Then
                            Me.grdCatalogo.Row = 6
                            Me.grdCatalogo.Col = 2
                        End If
                        If lValida14 = "0" Then
                            Me.grdCatalogo.Row = 6
                            Me.grdCatalogo.Col = 3
                        End If
                        ' Message 184 follows the cursor placement, so the offending cell is
                        ' already selected when the message appears.
                        mostrarMensaje(184)
                        Return False
                    ElseIf Int32.Parse(lValida1) <= Int32.Parse(lValida2) And Int32.Parse(lValida3) <= Int32.Parse(lValida4) And Int32.Parse(lValida5) <= Int32.Parse(lValida6) And Int32.Parse(lValida7) <= Int32.Parse(lValida8) And Int32.Parse(lValida9) <= Int32.Parse(lValida10) And Int32.Parse(lValida11) <= Int32.Parse(lValida12) And Int32.Parse(lValida13) <= Int32.Parse(lValida14) Then
                        ' The overlap test runs only after every row has lower <= upper. Its
                        ' containment check assumes ordered bounds. Here rows 0 through 6 are
                        ' compared.
                        If fnValidaRango(6, 5) Then
                            mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Me.TabLayouts.SelectedIndex() = 4
                            Me.grdCatalogo.Focus()
                            Return False
                        End If
                    Else
                        ' This branch is reached when no bound is zero but some row has a lower
                        ' bound above its upper bound. For example, 20 to 10 gives message 185.
                        Me.TabLayouts.SelectedIndex() = 4
                        Me.grdCatalogo.Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                Else
                    Return True
                End If
            End With
            ' Reached only after the ordered-bounds branch finds no overlap, because every other
            ' branch returns.
            Return True
        Catch ex As FormatException
            TabLayouts.SelectedIndex = 4
            grdCatalogo.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            ' This wraps any other failure in a new Exception. The original exception is not
            ' passed as the inner exception.
            Throw New Exception("Error al validar la pestaña de layout PreciosPedido")
        End Try
    End Function
    ''' <summary>
    ''' Does the same checks as fnValidaGridCatalogo for the four rows of grdNotasCreditoRecip,
    ''' using tab 5 and the flag lBoleanoBonificacionNC. It reuses the shared lValida1 through
    ''' lValida8 fields, so it overwrites values left by the catalog check.
    ''' </summary>
    Private Function fnValidaGridBonificacionNC(ByVal codigoProveedor As Integer) As Boolean
        Try
            With Me.grdNotasCreditoRecip
                ' Non-numeric or empty cells become 0, as in the catalog validator. The pairs run
                ' (row 0 col 2, row 0 col 3) through (row 3 col 2, row 3 col 3).
                lValida1 = IIf(IsNumeric(.Item(0, 2)), .Item(0, 2), 0)
                lValida2 = IIf(IsNumeric(.Item(0, 3)), .Item(0, 3), 0)
                lValida3 = IIf(IsNumeric(.Item(1, 2)), .Item(1, 2), 0)
                lValida4 = IIf(IsNumeric(.Item(1, 3)), .Item(1, 3), 0)
                lValida5 = IIf(IsNumeric(.Item(2, 2)), .Item(2, 2), 0)
                lValida6 = IIf(IsNumeric(.Item(2, 3)), .Item(2, 3), 0)
                lValida7 = IIf(IsNumeric(.Item(3, 2)), .Item(3, 2), 0)
                lValida8 = IIf(IsNumeric(.Item(3, 3)), .Item(3, 3), 0)
                ' When the flag is not True, control falls past the End If to the final Return
                ' True.
                If lBoleanoBonificacionNC = True Then
                    ' All eight bounds at zero means the layout is left empty and is accepted.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And lValida6 = "0" And lValida7 = "0" And lValida8 = "0" Then
                        Return True
                    ElseIf lValida1 = "" Or Int32.Parse(lValida1) = 0 Or lValida2 = "" Or Int32.Parse(lValida2) = 0 Or lValida3 = "" Or Int32.Parse(lValida3) = 0 Or lValida4 = "" Or Int32.Parse(lValida4) = 0 Or lValida5 = "" Or Int32.Parse(lValida5) = 0 Or lValida6 = "" Or Int32.Parse(lValida6) = 0 Or lValida7 = "" Or Int32.Parse(lValida7) = 0 Or lValida8 = "" Or Int32.Parse(lValida8) = 0 Then
                        Me.TabLayouts.SelectedIndex() = 5
                        Me.grdNotasCreditoRecip.Focus()
                        ' As in the catalog grid, the last zero cell checked decides where the
                        ' cursor rests before message 184.
                        If lValida1 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 0
                            Me.grdNotasCreditoRecip.Col = 2
                        End If
                        If lValida2 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 0
                            Me.grdNotasCreditoRecip.Col = 3
                        End If
                        If lValida3 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 1
                            Me.grdNotasCreditoRecip.Col = 2
                        End If
                        If lValida4 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 1
                            Me.grdNotasCreditoRecip.Col = 3
                        End If
                        If lValida5 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 2
                            Me.grdNotasCreditoRecip.Col = 2
                        End If
                        If lValida6 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 2
                            Me.grdNotasCreditoRecip.Col = 3
                        End If
                        If lValida7 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 3
                            Me.grdNotasCreditoRecip.Col = 2
                        End If
                        If lValida8 = "0" Then
                            Me.grdNotasCreditoRecip.Row = 3
                            Me.grdNotasCreditoRecip.Col = 3
                        End If
                        mostrarMensaje(184)
                        Return False
                    ElseIf Int32.Parse(lValida1) <= Int32.Parse(lValida2) And Int32.Parse(lValida3) <= Int32.Parse(lValida4) And Int32.Parse(lValida5) <= Int32.Parse(lValida6) And Int32.Parse(lValida7) <= Int32.Parse(lValida8) Then
                        ' fnValidaRango(3, 6) compares rows 0 through 3 of this grid. Unlike the
                        ' catalog call, op 6 also moves the grid's Row to the offending row before
                        ' returning True.
                        If fnValidaRango(3, 6) = True Then
                            mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Me.TabLayouts.SelectedIndex() = 5
                            Me.grdNotasCreditoRecip.Focus()
                            Return False
                        End If
                    Else
                        ' No bound is zero but some row is reversed, for example 9 to 4, so
                        ' message 185 is shown.
                        Me.TabLayouts.SelectedIndex() = 5
                        Me.grdNotasCreditoRecip.Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                End If
            End With
            Return True
        Catch ex As FormatException
            ' A bound that passes IsNumeric but not Int32.Parse ends up here and gets the same
            ' message 184 as a missing bound.
            TabLayouts.SelectedIndex = 5
            grdNotasCreditoRecip.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            ' Wraps other failures and keeps the original exception as the inner exception.
            Throw New Exception("Error al validar la pestaña de layout Bonificación de Notas de Crédito", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns True if any two distinct rows, 0 through renglones inclusive, of the grid chosen by
    ''' op overlap. It treats columns 2 and 3 as closed bounds. op values 1 to 6 pick
    ''' grdCambioPrecios, grdPreciosPedido, grdOfertasPedido, grdFacturas, grdCatalogo and
    ''' grdNotasCreditoRecip. Any other op matches no case and gives False.
    ''' </summary>
    Private Function fnValidaRango(ByVal renglones As Int32, ByVal op As Int16) As Boolean
        Try
            Dim i, j As Integer
            i = 0
            j = 0
            ' renglones is the last row index, not a row count: 6 covers seven rows and 3 covers
            ' four.
            For i = 0 To renglones
                For j = 0 To renglones
                    ' Every ordered pair is visited, so (i, j) and (j, i) are both tried. A row
                    ' that lies fully inside another, such as 5–8 inside 1–20, is caught when i is
                    ' the inner row. An endpoint of the inner row then falls within the outer
                    ' row's bounds.
                    If i <> j Then
                        Select Case op
                            Case 1
                                With Me.grdCambioPrecios
                                    ' Row i overlaps row j if its lower bound lies in j's closed
                                    ' range. Shared endpoints count: 1–10 and 10–20 overlap
                                    ' because 10 >= 10 and 10 <= 20. Ranges 1–10 and 11–20 do not
                                    ' overlap, and the loop goes on.
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    End If
                                End With
                            Case 2
                                With Me.grdPreciosPedido
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    End If
                                End With
                            Case 3
                                With Me.grdOfertasPedido
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    End If
                                End With
                            Case 4
                                With Me.grdFacturas
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    End If
                                End With
                            Case 5
                                With Me.grdCatalogo
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        Return True
                                    End If
                                End With
                            Case 6
                                With Me.grdNotasCreditoRecip
                                    ' For the credit-note grid, the current row is set to i, the
                                    ' row whose bound fell inside another row, so the caller's
                                    ' Focus lands on it.
                                    If Int32.Parse(.Item(i, 2)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 2)) <= Int32.Parse(.Item(j, 3)) Then
                                        .Row = i
                                        Return True
                                    ElseIf Int32.Parse(.Item(i, 3)) >= Int32.Parse(.Item(j, 2)) And Int32.Parse(.Item(i, 3)) <= Int32.Parse(.Item(j, 3)) Then
                                        .Row = i
                                        Return True
                                    End If
                                End With
                        End Select
                    End If
                Next
            Next
            ' No pair matched, so the rows are disjoint.
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el rango", ex)
        End Try

    End Function
#End Region
End Class
