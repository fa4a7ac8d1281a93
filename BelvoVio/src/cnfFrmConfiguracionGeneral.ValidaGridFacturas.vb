' Checks the eleven rows of grdFacturas, where columns 2 and 3 of each row hold a numeric lower
' and upper bound. The cells are copied as strings into the class fields lValida1 to lValida22 and
' then tested in order: an all-blank grid passes; any zero or an empty txtRutaFacturasElectronicas
' fails; a row whose lower bound exceeds its upper bound fails; and fnValidaRango decides the
' rest. Every failure moves TabLayouts to index 3, focuses the grid and shows a message, so a
' False result needs no further message. The checks only run while lBoleanoFacturasElectronicas is
' set.
Imports BelvoVio.ModConstantes
Imports System.Data.SqlClient
Imports Torvavan.ModConectar
Imports Torvavan.TI.TorvavanSLN
Imports BelvoVio.ModFunciones
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1List
Imports System.Web

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

#Region "Declaraciones privadas"

#End Region ' Declaraciones privadas

#Region "Ventas"
    ''' <summary>
    ''' Returns True when the grid may be kept as it is, and False after telling the user what is
    ''' wrong. codigoProveedor is not read here. The result depends only on
    ''' lBoleanoFacturasElectronicas, the path text box and the grid contents at the time of the
    ''' call.
    ''' </summary>
    Private Function fnValidaGridFacturas(ByVal codigoProveedor As Integer) As Boolean

        Try
            With Me.grdFacturas
                ' Odd-numbered fields take column 2 and even-numbered ones take column 3 of the
                ' same row, so lValidaN and lValidaN+1 form one row's pair. A non-numeric or empty
                ' cell becomes "0" here, which is why the later tests treat "0" as a missing
                ' value.
                lValida1 = CStr(IIf(IsNumeric(.Item(0, 2)), .Item(0, 2), 0))
                lValida2 = CStr(IIf(IsNumeric(.Item(0, 3)), .Item(0, 3), 0))
                lValida3 = CStr(IIf(IsNumeric(.Item(1, 2)), .Item(1, 2), 0))
                lValida4 = CStr(IIf(IsNumeric(.Item(1, 3)), .Item(1, 3), 0))
                lValida5 = CStr(IIf(IsNumeric(.Item(2, 2)), .Item(2, 2), 0))
                lValida6 = CStr(IIf(IsNumeric(.Item(2, 3)), .Item(2, 3), 0))
                lValida7 = CStr(IIf(IsNumeric(.Item(3, 2)), .Item(3, 2), 0))
                lValida8 = CStr(IIf(IsNumeric(.Item(3, 3)), .Item(3, 3), 0))
                lValida9 = CStr(IIf(IsNumeric(.Item(4, 2)), .Item(4, 2), 0))
                lValida10 = CStr(IIf(IsNumeric(.Item(4, 3)), .Item(4, 3), 0))
                lValida11 = CStr(IIf(IsNumeric(.Item(5, 2)), .Item(5, 2), 0))
                lValida12 = CStr(IIf(IsNumeric(.Item(5, 3)), .Item(5, 3), 0))
                lValida13 = CStr(IIf(IsNumeric(.Item(6, 2)), .Item(6, 2), 0))
                lValida14 = CStr(IIf(IsNumeric(.Item(6, 3)), .Item(6, 3), 0))
                lValida15 = CStr(IIf(IsNumeric(.Item(7, 2)), .Item(7, 2), 0))
                lValida16 = CStr(IIf(IsNumeric(.Item(7, 3)), .Item(7, 3), 0))
                lValida17 = CStr(IIf(IsNumeric(.Item(8, 2)), .Item(8, 2), 0))
                lValida18 = CStr(IIf(IsNumeric(.Item(8, 3)), .Item(8, 3), 0))
                lValida19 = CStr(IIf(IsNumeric(.Item(9, 2)), .Item(9, 2), 0))
                lValida20 = CStr(IIf(IsNumeric(.Item(9, 3)), .Item(9, 3), 0))
                lValida21 = CStr(IIf(IsNumeric(.Item(10, 2)), .Item(10, 2), 0))
                lValida22 = CStr(IIf(IsNumeric(.Item(10, 3)), .Item(10, 3), 0))
                ' When the option is switched off, nothing in the grid is checked and the method
                ' returns True at the bottom.
                If lBoleanoFacturasElectronicas Then
                    ' A grid left completely untouched counts as valid. The comparison is textual,
                    ' so a cell holding "00" is not treated as zero by this test.
                    If lValida1 = "0" And lValida2 = "0" And lValida3 = "0" And lValida4 = "0" And lValida5 = "0" And lValida6 = "0" And lValida7 = "0" And lValida8 = "0" And lValida9 = "0" And lValida10 = "0" And lValida11 = "0" And lValida12 = "0" And lValida13 = "0" And lValida14 = "0" And lValida15 = "0" And lValida16 = "0" And lValida17 = "0" And lValida18 = "0" And lValida19 = "0" And lValida20 = "0" And lValida21 = "0" And lValida22 = "0" Then
                        Return True
                    End If

                    ' VB's Or does not short-circuit, so every Integer.Parse runs. A value that
                    ' IsNumeric accepts but Integer.Parse rejects, such as "2.5", raises
                    ' FormatException and lands in the handler, which shows the same message 184.
                    If ((lValida1 = "" Or Integer.Parse(lValida1) = 0) Or
                    (lValida2 = "" Or Integer.Parse(lValida2) = 0) Or
                    (lValida3 = "" Or Integer.Parse(lValida3) = 0) Or
                    (lValida4 = "" Or Integer.Parse(lValida4) = 0) Or
                    (lValida5 = "" Or Integer.Parse(lValida5) = 0) Or
                    (lValida6 = "" Or Integer.Parse(lValida6) = 0) Or
                    (lValida7 = "" Or Integer.Parse(lValida7) = 0) Or
                    (lValida8 = "" Or Integer.Parse(lValida8) = 0) Or
                    (lValida9 = "" Or Integer.Parse(lValida9) = 0) Or
                    (lValida10 = "" Or Integer.Parse(lValida10) = 0) Or
                    (lValida11 = "" Or Integer.Parse(lValida11) = 0) Or
                    (lValida12 = "" Or Integer.Parse(lValida12) = 0) Or
                    (lValida13 = "" Or Integer.Parse(lValida13) = 0) Or
                    (lValida14 = "" Or Integer.Parse(lValida14) = 0) Or
                    (lValida15 = "" Or Integer.Parse(lValida15) = 0) Or
                    (lValida16 = "" Or Integer.Parse(lValida16) = 0) Or
                    (lValida17 = "" Or Integer.Parse(lValida17) = 0) Or
                    (lValida18 = "" Or Integer.Parse(lValida18) = 0) Or
                    (lValida19 = "" Or Integer.Parse(lValida19) = 0) Or
                    (lValida20 = "" Or Integer.Parse(lValida20) = 0)) Or
                    (Me.txtRutaFacturasElectronicas.Value = "") Then
                        ' Index 3 is the tab that holds grdFacturas, and it must be visible before
                        ' the focus and cursor moves below can take effect.
                        Me.TabLayouts.SelectedIndex = 3
                        .Focus()
                        ' Each following block overwrites Row and Col, so the cursor ends on the
                        ' last zero cell in row-major order. With zeros at row 0 column 2 and row
                        ' 3 column 3, it lands on row 3 column 3. When only the path text box is
                        ' empty, the cursor stays where it was.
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

                        If lValida19 = "0" Then
                            .Row = 9
                            .Col = 2
                        End If

                        If lValida20 = "0" Then
                            .Row = 9
                            .Col = 3
                        End If

                        If lValida21 = "0" Then
                            .Row = 10
                            .Col = 2
                        End If

                        If lValida22 = "0" Then
                            .Row = 10
                            .Col = 3
                        End If

                        mostrarMensaje(184)

                        Return False
                    ElseIf (Integer.Parse(lValida1) <= Integer.Parse(lValida2) And Integer.Parse(lValida3) <= Integer.Parse(lValida4) And Integer.Parse(lValida5) <= Integer.Parse(lValida6) And Integer.Parse(lValida7) <= Integer.Parse(lValida8) And Integer.Parse(lValida9) <= Integer.Parse(lValida10) And Integer.Parse(lValida11) <= Integer.Parse(lValida12) And
                    Integer.Parse(lValida13) <= Integer.Parse(lValida14) And Integer.Parse(lValida15) <= Integer.Parse(lValida16) And Integer.Parse(lValida17) <= Integer.Parse(lValida18) And Integer.Parse(lValida19) <= Integer.Parse(lValida20) And Integer.Parse(lValida21) <= Integer.Parse(lValida22)) Then

                        ' This is reached only when every row has lower <= upper, for example
                        ' (1,100) and (101,200). fnValidaRango is called with 9 and 4, and a False
                        ' result means the ranges do not conflict, so the grid is accepted.
                        If Not fnValidaRango(9, 4) Then
                            Return True
                        End If
                        ' On a True result the tab is reopened and False is returned.
                        mostrarMensaje(lcMensajeRangosEncimados, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Me.TabLayouts.SelectedIndex = 3
                        .Focus()
                        Return False
                    Else
                        ' At least one row has its lower bound above its upper bound, for example
                        ' (50,10), so message 185 is shown. Unlike the zero case, the grid cursor
                        ' is not moved to the offending row.
                        Me.TabLayouts.SelectedIndex = 3
                        .Focus()
                        mostrarMensaje(185)
                        Return False
                    End If
                Else
                    Return True
                End If
            End With
        Catch ex As FormatException
            ' The code names Me.grdFacturas explicitly because the With block does not reach into
            ' the handler. The outcome matches the zero-value failure path.
            Me.TabLayouts.SelectedIndex = 3
            Me.grdFacturas.Focus()
            mostrarMensaje(184)
            Return False
        Catch ex As Exception
            ' Any other failure while reading or comparing is rethrown as this single exception. That
            ' includes Integer.Parse overflowing on values beyond the Integer range.
            Throw New Exception("Error al validar la pestaña de Facturas Electricas", ex)
        End Try
    End Function
#End Region ' Ventas

End Class ' cnfFrm
