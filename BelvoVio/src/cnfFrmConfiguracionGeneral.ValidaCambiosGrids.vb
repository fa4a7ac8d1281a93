' Decides whether the saved file-exchange layout settings for one supplier section differ from
' what the form currently shows, and records the answer in a per-section form flag. The one
' function here reloads the stored configuration into the form dataset ldsConfigCopia through
' lClsConfiguracionGeneral.FillDataLayOut. It then compares the form's text boxes and coordinate
' grids with row 0 of the matching layout table. Coordinates stored in that table pass through
' fnSepararCadena, which fills the lValorCoordenada1 and lValorcoordenada2 pair that each grid
' comparison reads. The result depends on form-level state (lcodigoSucursal, lCodigoProveedor, the
' text boxes and grids), so those must already reflect the current supplier and branch before the
' call.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Torvavan.ConexionSQL
Imports SyteTia
Imports ModuloCatalogos.clsEstructuraTienda
Imports ModuloCatalogos.clsConfiguracionGeneral
Imports System.Management
Imports System.ServiceProcess
Imports Ionic.Zip
Imports C1.Win.C1TrueDBGrid

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

#Region "Metodos para el FTP"
#End Region

#Region "Métodos Públicos"

#End Region

#Region "Métodos Privados"
#Region "Validar Cambios"

#End Region
#End Region

#Region "Funciones del Form"
#Region "DETALLES concepto 5"


#End Region


#Region "Valida Cambios Grids"
    ''' <summary>
    ''' Returns True when the section selected by opcion (1 to 7) has edits that differ from what is
    ''' stored, and False otherwise, also setting that section's lBoleano flag to the same value on
    ''' every path that returns from inside a section. The supplier used for loading and for the
    ''' zero check is the form field lCodigoProveedor, not the codigoProveedor argument. Checks run
    ''' in a fixed order and stop at the first difference, so the flag reports that something
    ''' changed, not how many things did.
    ''' </summary>
    Private Function fnValidaCambiosGrids(ByVal codigoProveedor As Integer, ByVal opcion As Int16) As Boolean
        Try
            ' Empties the dataset first so FillDataLayOut starts from no rows; otherwise rows from
            ' an earlier call could remain, and the row-count test below could find data the
            ' current supplier does not have.
            ldsConfigCopia.Clear()
            ' Holds the grid of the selected section so that the cell reads in each branch share
            ' one form; option 7 leaves it unset because that section has no grid to compare.
            Dim lGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid

            'CAMBIOS DE PRECIOS COMPRA
            If opcion = 1 Then

                ' Option 1 works on the price-change grid, whose three rows are compared as
                ' coordinate pairs with the stored layout.
                lGrid = grdCambioPrecios
                ' A supplier that is DBNull or 0 skips the whole section, so nothing is loaded, no
                ' flag is touched, and control reaches the final Return False. IIf evaluates both
                ' of its branches, which is harmless here because both are plain field reads.
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    ' Loads the stored layouts for the current branch and supplier into the
                    ' freshly cleared dataset; the same call with the same arguments is used in
                    ' every section, and each section then reads only its own table.
                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'CAMBIOS DE PRECIOS COMPRA
                    Dim lRowsCoordenadas As Integer = ldsConfigCopia.LayOutCambioPreciosDT.Rows.Count
                    ' A stored row means the screen is compared value by value; no stored row
                    ' means any non-zero coordinate typed into the grid counts as a new
                    ' configuration, handled in the Else branch.
                    If lRowsCoordenadas > 0 Then
                        ' The local path column is compared directly, while the FTP directory,
                        ' user and password columns that follow are first turned from DBNull into
                        ' an empty string, so an empty text box matches a NULL in the database.
                        If txtRutaCambiosPrecio.Text <> ldsConfigCopia.LayOutCambioPreciosDT.Rows(0).Item(1) Then
                            ' The flag is set before returning so that other code on the form can
                            ' read the outcome without calling this function again.
                            lBoleanoCambiosPrecio = True
                            Return True
                        ElseIf txtRutaFTPCambioPrecios.Text <> IIf(ldsConfigCopia.LayOutCambioPreciosDT(0).Item(2) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCambioPreciosDT(0).Item(2)) Then
                            ' Reached only when the local path matched; a different FTP directory
                            ' alone is enough to report a change.
                            lBoleanoCambiosPrecio = True
                            Return True
                        ElseIf txtUsuarioFTPCambioPrecios.Text <> IIf(ldsConfigCopia.LayOutCambioPreciosDT(0).Item(3) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCambioPreciosDT(0).Item(3)) Then
                            ' The FTP user is compared after the directory; when a user is stored
                            ' as NULL and the box is empty, the two count as equal.
                            lBoleanoCambiosPrecio = True
                            Return True
                        ElseIf txtContraseñaFTPCambioPrecios.Text <> IIf(ldsConfigCopia.LayOutCambioPreciosDT(0).Item(4) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCambioPreciosDT(0).Item(4)) Then
                            ' The FTP password is the last text field checked for this section
                            ' before the grid coordinates.
                            lBoleanoCambiosPrecio = True
                            Return True
                        Else
                            ' Grid column 2 holds the first coordinate and column 3 the second;
                            ' any cell that IsNumeric rejects, including an empty one, counts as 0
                            ' so it can still be compared with the stored values.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            ' Grid row 0 pairs with table column 6, and each later grid row moves
                            ' two columns to the right (row 1 with 8, row 2 with 10). The
                            ' comparison that follows relies on the pair this call leaves in
                            ' lValorCoordenada1 and lValorcoordenada2.
                            fnSepararCadena(ldsConfigCopia.LayOutCambioPreciosDT.Rows.Item(0).Item(6))
                            ' Either coordinate differing from the stored pair marks the section
                            ' as changed; for example, a grid showing 12 and 40 against a stored
                            ' pair of 12 and 45 returns True here.
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCambiosPrecio = True
                                Return True
                            End If
                            ' Second grid row, paired with table column 8; lValida1 and lValida2
                            ' are reused, so each pair must be compared before the next row
                            ' overwrites them.
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCambioPreciosDT.Rows.Item(0).Item(8))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCambiosPrecio = True
                                Return True
                            End If
                            ' Third and last grid row of this section, paired with table column 10
                            ' (6 + 2 × 2).
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCambioPreciosDT.Rows.Item(0).Item(10))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCambiosPrecio = True
                                Return True
                            End If
                            ' Every text field and all three coordinate pairs matched the stored
                            ' row, so the section is marked unchanged.
                            lBoleanoCambiosPrecio = False
                            Return False
                        End If
                    Else
                        ' With no stored layout, the three grid rows are read into six values,
                        ' again taking non-numeric cells as 0.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        ' Any non-zero coordinate means the user began defining a layout that does
                        ' not exist yet, so that counts as a change; an all-zero grid is treated
                        ' the same as an empty one and reports no change. Integer.Parse runs on
                        ' all six values, so a value it cannot read as a whole number raises an
                        ' exception that the Catch below wraps.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Then
                            lBoleanoCambiosPrecio = True
                            Return True
                        Else
                            ' Nothing is stored and nothing non-zero was entered, so there is
                            ' nothing to save for this section.
                            lBoleanoCambiosPrecio = False
                            Return False
                        End If
                    End If
                End If
            End If

            'PRECIOS PEDIDO
            If opcion = 2 Then
                ' Option 2 uses the order-price grid, which has five coordinate rows compared
                ' against table columns 6, 8, 10, 12 and 14.
                lGrid = grdPreciosPedido
                ' Same supplier guard as in option 1: DBNull or 0 falls through to the final
                ' Return False without touching lBoleanoPreciosPedido.
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    ' The dataset was cleared once at the top, so this fill is the only source of
                    ' the rows in LayOutPreciosPedidosDT that are read below.
                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'PRECIOS PEDIDO
                    Dim lRowsPedidos As Integer = ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Count
                    ' The stored-row test decides between a field-by-field comparison and the
                    ' any-non-zero test used when nothing is saved.
                    If lRowsPedidos > 0 Then
                        ' Path first, then the FTP directory, user and password, in the same order
                        ' and with the same DBNull-to-empty rule as the other sections.
                        If txtRutaPreciosPedido.Text <> ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(1) Then
                            lBoleanoPreciosPedido = True
                            Return True
                        ElseIf txtRutaFTPPreciosPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(2) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(2)) Then
                            lBoleanoPreciosPedido = True
                            Return True
                        ElseIf txtUsuarioFTPPreciosPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(3) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(3)) Then
                            lBoleanoPreciosPedido = True
                            Return True
                        ElseIf txtContraseñaFTPPreciosPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(4) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosPedidosDT(0).Item(4)) Then
                            lBoleanoPreciosPedido = True
                            Return True
                        Else
                            ' Grid row 0 against table column 6; a difference in either coordinate
                            ' returns at once and skips the remaining rows.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(6))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoPreciosPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(8))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoPreciosPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(10))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoPreciosPedido = True
                                Return True
                            End If
                            ' Fourth grid row pairs with table column 12, following the rule
                            ' column = 6 + 2 × row (here 6 + 2 × 3).
                            lValida1 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(12))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoPreciosPedido = True
                                Return True
                            End If
                            ' Fifth and last row pairs with column 14; if a row is added to this
                            ' grid, a matching block with column 16 would be needed here and two
                            ' more values in the no-row branch.
                            lValida1 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosPedidosDT.Rows.Item(0).Item(14))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoPreciosPedido = True
                                Return True
                            End If
                            ' All five coordinate pairs and the four text fields matched the
                            ' stored row.
                            lBoleanoPreciosPedido = False
                            Return False
                        End If
                    Else
                        ' Without a stored row, all ten coordinates from the five grid rows are
                        ' gathered for the any-non-zero test.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        lValida7 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                        lValida8 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                        lValida9 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                        lValida10 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                        ' True as soon as any of the ten parsed values is non-zero; all ten are
                        ' parsed because the Or operator evaluates every operand, so an
                        ' unparseable value in any of them raises an exception.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Or Integer.Parse(lValida7) <> 0 Or Integer.Parse(lValida8) <> 0 Or Integer.Parse(lValida9) <> 0 Or Integer.Parse(lValida10) <> 0 Then
                            lBoleanoPreciosPedido = True
                            Return True
                        Else
                            lBoleanoPreciosPedido = False
                            Return False
                        End If
                    End If
                End If
            End If

            'Ofertas Pedido
            If opcion = 3 Then
                ' Option 3 uses the offers grid, with nine coordinate rows; its stored table also
                ' carries a validity-days field, which shifts the coordinate columns by one.
                lGrid = grdOfertasPedido
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    ' Loads the offers layout table LayOutPreciosOfertasDT for the current branch
                    ' and supplier.
                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'Ofertas Pedido
                    Dim lRowsOfertas As Integer = ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Count
                    ' With a stored row there are five scalar checks before the grid: path, FTP
                    ' directory, user, password and validity days.
                    If lRowsOfertas > 0 Then
                        If txtRutaOfertasPedido.Text <> ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(1) Then
                            lBoleanoOfertasPedido = True
                            Return True
                        ElseIf txtRutaFTPOfertasPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(2) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(2)) Then
                            lBoleanoOfertasPedido = True
                            Return True
                        ElseIf txtUsuarioFTPOfertasPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(3) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(3)) Then
                            lBoleanoOfertasPedido = True
                            Return True
                        ElseIf txtCotraseñaFTPOfertasPedido.Text <> IIf(ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(4) Is System.DBNull.Value, "", ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(4)) Then
                            lBoleanoOfertasPedido = True
                            Return True
                        ElseIf Val(txtDiasVigenciaOfertas.Text) <> IIf(ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(5) Is System.DBNull.Value, 0, ldsConfigCopia.LayOutPreciosOfertasDT(0).Item(5)) Then
                            lBoleanoOfertasPedido = True
                            Return True
                        Else
                            ' Because column 5 holds the validity days, coordinates here start at
                            ' column 7 rather than 6.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            ' Grid row 0 pairs with column 7, and each later row adds two: column
                            ' = 7 + 2 × row, so row 8 uses column 23.
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(7))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(9))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(11))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(13))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(15))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            ' Sixth grid row (index 5) pairs with column 17 (7 + 2 × 5).
                            lValida1 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(17))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(19))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            ' Eighth grid row (index 7) pairs with column 21.
                            lValida1 = IIf(IsNumeric(lGrid.Item(7, 2)) = True, lGrid.Item(7, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(7, 3)) = True, lGrid.Item(7, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(21))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(8, 2)) = True, lGrid.Item(8, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(8, 3)) = True, lGrid.Item(8, 3), 0)
                            ' Ninth and last grid row (index 8) pairs with column 23, the highest
                            ' column read from this table.
                            fnSepararCadena(ldsConfigCopia.LayOutPreciosOfertasDT.Rows.Item(0).Item(23))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoOfertasPedido = True
                                Return True
                            End If
                            ' The four text fields, the validity days and all nine coordinate
                            ' pairs matched, so the offers section is unchanged.
                            lBoleanoOfertasPedido = False
                            Return False
                        End If
                    Else
                        ' With no stored offers layout, the eighteen coordinates of the nine grid
                        ' rows are collected; the days box is not part of this test, so only
                        ' non-zero coordinates count as a change.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        lValida7 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                        lValida8 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                        lValida9 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                        lValida10 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                        lValida11 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                        lValida12 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                        lValida13 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                        lValida14 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                        lValida15 = IIf(IsNumeric(lGrid.Item(7, 2)) = True, lGrid.Item(7, 2), 0)
                        lValida16 = IIf(IsNumeric(lGrid.Item(7, 3)) = True, lGrid.Item(7, 3), 0)
                        lValida17 = IIf(IsNumeric(lGrid.Item(8, 2)) = True, lGrid.Item(8, 2), 0)
                        lValida18 = IIf(IsNumeric(lGrid.Item(8, 3)) = True, lGrid.Item(8, 3), 0)
                        ' Any non-zero coordinate among the eighteen values reports a change and
                        ' sets lBoleanoOfertasPedido.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Or Integer.Parse(lValida7) <> 0 Or Integer.Parse(lValida8) <> 0 Or Integer.Parse(lValida9) <> 0 Or Integer.Parse(lValida10) <> 0 Or Integer.Parse(lValida11) <> 0 Or Integer.Parse(lValida12) <> 0 Or Integer.Parse(lValida13) <> 0 Or Integer.Parse(lValida14) <> 0 Or Integer.Parse(lValida15) <> 0 Or Integer.Parse(lValida16) <> 0 Or Integer.Parse(lValida17) <> 0 Or Integer.Parse(lValida18) <> 0 Then
                            lBoleanoOfertasPedido = True
                            Return True
                        Else
                            lBoleanoOfertasPedido = False
                            Return False
                        End If
                    End If
                End If
            End If

            'FACTURAS ELECTRONICAS
            If opcion = 4 Then
                ' Option 4 uses the invoice grid, the largest here at eleven rows, compared
                ' against table columns 6 through 26.
                lGrid = grdFacturas
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'FACTURAS ELECTRONICAS
                    Dim lRowsFacturas As Integer = ldsConfigCopia.LayOutFacturasDT.Rows.Count
                    If lRowsFacturas > 0 Then
                        ' Same path-first order as the other sections; the invoice table is
                        ' LayOutFacturasDT.
                        If txtRutaFacturasElectronicas.Text <> ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(1) Then
                            lBoleanoFacturasElectronicas = True
                            Return True
                        ElseIf txtRutaFTPFacturasElectronicas.Text <> IIf(ldsConfigCopia.LayOutFacturasDT(0).Item(2) Is System.DBNull.Value, "", ldsConfigCopia.LayOutFacturasDT(0).Item(2)) Then
                            lBoleanoFacturasElectronicas = True
                            Return True
                        ElseIf txtUsuarioFTPFacturasElectronicas.Text <> IIf(ldsConfigCopia.LayOutFacturasDT(0).Item(3) Is System.DBNull.Value, "", ldsConfigCopia.LayOutFacturasDT(0).Item(3)) Then
                            lBoleanoFacturasElectronicas = True
                            Return True
                        ElseIf txtContraseñaFTPFacturasElectronicas.Text <> IIf(ldsConfigCopia.LayOutFacturasDT(0).Item(4) Is System.DBNull.Value, "", ldsConfigCopia.LayOutFacturasDT(0).Item(4)) Then
                            lBoleanoFacturasElectronicas = True
                            Return True
                        Else
                            ' Grid row 0 pairs with column 6; the rule column = 6 + 2 × row holds
                            ' for all eleven rows.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(6))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(8))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(10))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(12))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(14))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(16))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(18))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(7, 2)) = True, lGrid.Item(7, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(7, 3)) = True, lGrid.Item(7, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(20))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(8, 2)) = True, lGrid.Item(8, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(8, 3)) = True, lGrid.Item(8, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(22))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            ' Tenth grid row (index 9) pairs with column 24 (6 + 2 × 9).
                            lValida1 = IIf(IsNumeric(lGrid.Item(9, 2)) = True, lGrid.Item(9, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(9, 3)) = True, lGrid.Item(9, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(24))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            ' Eleventh and last grid row (index 10) pairs with column 26, the
                            ' highest index read from this table.
                            lValida1 = IIf(IsNumeric(lGrid.Item(10, 2)) = True, lGrid.Item(10, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(10, 3)) = True, lGrid.Item(10, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutFacturasDT.Rows.Item(0).Item(26))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoFacturasElectronicas = True
                                Return True
                            End If
                            ' All eleven pairs and the four text fields matched the stored invoice
                            ' layout.
                            lBoleanoFacturasElectronicas = False
                            Return False
                        End If
                    Else
                        ' With no stored invoice layout, the twenty-two coordinate cells are
                        ' collected for the any-non-zero test.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        lValida7 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                        lValida8 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                        lValida9 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                        lValida10 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                        lValida11 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                        lValida12 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                        lValida13 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                        lValida14 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                        lValida15 = IIf(IsNumeric(lGrid.Item(7, 2)) = True, lGrid.Item(7, 2), 0)
                        lValida16 = IIf(IsNumeric(lGrid.Item(7, 3)) = True, lGrid.Item(7, 3), 0)
                        lValida17 = IIf(IsNumeric(lGrid.Item(8, 2)) = True, lGrid.Item(8, 2), 0)
                        lValida18 = IIf(IsNumeric(lGrid.Item(8, 3)) = True, lGrid.Item(8, 3), 0)
                        lValida19 = IIf(IsNumeric(lGrid.Item(9, 2)) = True, lGrid.Item(9, 2), 0)
                        lValida20 = IIf(IsNumeric(lGrid.Item(9, 3)) = True, lGrid.Item(9, 3), 0)
                        lValida21 = IIf(IsNumeric(lGrid.Item(10, 2)) = True, lGrid.Item(10, 2), 0)
                        lValida22 = IIf(IsNumeric(lGrid.Item(10, 3)) = True, lGrid.Item(10, 3), 0)
                        ' True if any of the twenty-two values parses to something other than 0;
                        ' every operand is evaluated because Or does not short-circuit.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Or Integer.Parse(lValida7) <> 0 Or Integer.Parse(lValida8) <> 0 Or Integer.Parse(lValida9) <> 0 Or Integer.Parse(lValida10) <> 0 Or Integer.Parse(lValida11) <> 0 Or Integer.Parse(lValida12) <> 0 Or Integer.Parse(lValida13) <> 0 Or Integer.Parse(lValida14) <> 0 Or Integer.Parse(lValida15) <> 0 Or Integer.Parse(lValida16) <> 0 Or Integer.Parse(lValida17) <> 0 Or Integer.Parse(lValida18) <> 0 Or Integer.Parse(lValida19) <> 0 Or Integer.Parse(lValida20) <> 0 Or Integer.Parse(lValida21) <> 0 Or Integer.Parse(lValida22) <> 0 Then
                            lBoleanoFacturasElectronicas = True
                            Return True
                        Else
                            lBoleanoFacturasElectronicas = False
                            Return False
                        End If
                    End If
                End If
            End If

            'CATÁLOGO
            If opcion = 5 Then
                ' Option 5 uses the catalog grid, with seven rows compared against table columns 6
                ' through 18.
                lGrid = grdCatalogo
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'CATÁLOGO
                    Dim lRowsCatalogo As Integer = ldsConfigCopia.LayOutCatalogoDT.Rows.Count
                    ' A stored catalog row switches to the field-by-field comparison; otherwise
                    ' only non-zero grid entries count.
                    If lRowsCatalogo > 0 Then
                        If txtRutaCatalogo.Text <> ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(1) Then
                            lBoleanoCatalogo = True
                            Return True
                        ElseIf txtRutaFTPCatalogo.Text <> IIf(ldsConfigCopia.LayOutCatalogoDT(0).Item(2) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCatalogoDT(0).Item(2)) Then
                            lBoleanoCatalogo = True
                            Return True
                        ElseIf txtUsuarioFTPCatalogo.Text <> IIf(ldsConfigCopia.LayOutCatalogoDT(0).Item(3) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCatalogoDT(0).Item(3)) Then
                            lBoleanoCatalogo = True
                            Return True
                        ElseIf txtContraseñaFTPCatalogo.Text <> IIf(ldsConfigCopia.LayOutCatalogoDT(0).Item(4) Is System.DBNull.Value, "", ldsConfigCopia.LayOutCatalogoDT(0).Item(4)) Then
                            lBoleanoCatalogo = True
                            Return True
                        Else
                            ' Catalog grid row 0 against column 6, with the same zero default for
                            ' non-numeric cells.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(6))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(8))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(10))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(12))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(14))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(16))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            ' Seventh and last catalog row (index 6) pairs with column 18 (6 + 2 ×
                            ' 6).
                            lValida1 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutCatalogoDT.Rows.Item(0).Item(18))
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoCatalogo = True
                                Return True
                            End If
                            ' Path, FTP fields and all seven coordinate pairs matched the stored
                            ' catalog layout.
                            lBoleanoCatalogo = False
                            Return False
                        End If
                    Else
                        ' With no stored catalog layout, the fourteen coordinate cells of the
                        ' seven rows are collected.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        lValida7 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                        lValida8 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                        lValida9 = IIf(IsNumeric(lGrid.Item(4, 2)) = True, lGrid.Item(4, 2), 0)
                        lValida10 = IIf(IsNumeric(lGrid.Item(4, 3)) = True, lGrid.Item(4, 3), 0)
                        lValida11 = IIf(IsNumeric(lGrid.Item(5, 2)) = True, lGrid.Item(5, 2), 0)
                        lValida12 = IIf(IsNumeric(lGrid.Item(5, 3)) = True, lGrid.Item(5, 3), 0)
                        lValida13 = IIf(IsNumeric(lGrid.Item(6, 2)) = True, lGrid.Item(6, 2), 0)
                        lValida14 = IIf(IsNumeric(lGrid.Item(6, 3)) = True, lGrid.Item(6, 3), 0)
                        ' Any non-zero value among the fourteen marks the catalog section as
                        ' changed.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Or Integer.Parse(lValida7) <> 0 Or Integer.Parse(lValida8) <> 0 Or Integer.Parse(lValida9) <> 0 Or Integer.Parse(lValida10) <> 0 Or Integer.Parse(lValida11) <> 0 Or Integer.Parse(lValida12) <> 0 Or Integer.Parse(lValida13) <> 0 Or Integer.Parse(lValida14) <> 0 Then
                            lBoleanoCatalogo = True
                            Return True
                        Else
                            lBoleanoCatalogo = False
                            Return False
                        End If
                    End If
                End If
            End If

            'NOTAS DE CREDITO
            If opcion = 6 Then
                ' Option 6 uses the credit-note grid with four rows, and reads its table through
                ' named properties instead of column numbers.
                lGrid = grdNotasCreditoRecip
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'NOTAS DE CREDITO
                    Dim lRowsNotasCredito As Integer = ldsConfigCopia.LayOutBonificacionNCDT.Rows.Count
                    If lRowsNotasCredito > 0 Then
                        ' rutaArchivo, directorioFTP, usuarioFTP and passwordFTP play the same
                        ' role as columns 1 to 4 in the other sections, compared in the same
                        ' order.
                        If txtRutaBonificacionNC.Text <> ldsConfigCopia.LayOutBonificacionNCDT.Item(0).rutaArchivo Then
                            lBoleanoBonificacionNC = True
                            Return True
                        ElseIf txtRutaFTPBonificacionNC.Text <> IIf(ldsConfigCopia.LayOutBonificacionNCDT(0).directorioFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutBonificacionNCDT(0).directorioFTP) Then
                            lBoleanoBonificacionNC = True
                            Return True
                        ElseIf txtUsuarioFTPBonificacionNC.Text <> IIf(ldsConfigCopia.LayOutBonificacionNCDT(0).usuarioFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutBonificacionNCDT(0).usuarioFTP) Then
                            lBoleanoBonificacionNC = True
                            Return True
                        ElseIf txtContraseñaFTPBonificacionNC.Text <> IIf(ldsConfigCopia.LayOutBonificacionNCDT(0).passwordFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutBonificacionNCDT(0).passwordFTP) Then
                            lBoleanoBonificacionNC = True
                            Return True
                        Else
                            ' Grid row 0 pairs with the datos1 property, row 1 with datos2, and so
                            ' on up to datos4.
                            lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                            ' As in the numbered sections, the coordinate pair for this row comes
                            ' from fnSepararCadena and is read immediately after.
                            fnSepararCadena(ldsConfigCopia.LayOutBonificacionNCDT(0).datos1)
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoBonificacionNC = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutBonificacionNCDT(0).datos2)
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoBonificacionNC = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutBonificacionNCDT(0).datos3)
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoBonificacionNC = True
                                Return True
                            End If
                            lValida1 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                            lValida2 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                            fnSepararCadena(ldsConfigCopia.LayOutBonificacionNCDT(0).datos4)
                            If (lValida1 <> lValorCoordenada1) Or (lValida2 <> lValorcoordenada2) Then
                                lBoleanoBonificacionNC = True
                                Return True
                            End If
                            ' The four text fields and all four coordinate pairs matched the
                            ' stored credit-note layout.
                            lBoleanoBonificacionNC = False
                            Return False
                        End If
                    Else
                        ' With no stored credit-note layout, the eight coordinates of the four
                        ' rows are collected for the any-non-zero test.
                        lValida1 = IIf(IsNumeric(lGrid.Item(0, 2)) = True, lGrid.Item(0, 2), 0)
                        lValida2 = IIf(IsNumeric(lGrid.Item(0, 3)) = True, lGrid.Item(0, 3), 0)
                        lValida3 = IIf(IsNumeric(lGrid.Item(1, 2)) = True, lGrid.Item(1, 2), 0)
                        lValida4 = IIf(IsNumeric(lGrid.Item(1, 3)) = True, lGrid.Item(1, 3), 0)
                        lValida5 = IIf(IsNumeric(lGrid.Item(2, 2)) = True, lGrid.Item(2, 2), 0)
                        lValida6 = IIf(IsNumeric(lGrid.Item(2, 3)) = True, lGrid.Item(2, 3), 0)
                        lValida7 = IIf(IsNumeric(lGrid.Item(3, 2)) = True, lGrid.Item(3, 2), 0)
                        lValida8 = IIf(IsNumeric(lGrid.Item(3, 3)) = True, lGrid.Item(3, 3), 0)
                        ' Any non-zero coordinate among the eight reports a change and sets
                        ' lBoleanoBonificacionNC.
                        If Integer.Parse(lValida1) <> 0 Or Integer.Parse(lValida2) <> 0 Or Integer.Parse(lValida3) <> 0 Or Integer.Parse(lValida4) <> 0 Or Integer.Parse(lValida5) <> 0 Or Integer.Parse(lValida6) <> 0 Or Integer.Parse(lValida7) <> 0 Or Integer.Parse(lValida8) <> 0 Then
                            lBoleanoBonificacionNC = True
                            Return True
                        Else
                            lBoleanoBonificacionNC = False
                            Return False
                        End If
                    End If
                End If
            End If

            'PEDIDOS
            If opcion = 7 Then
                'PEDIDOS
                If IIf(IsDBNull(lCodigoProveedor) = True, 0, lCodigoProveedor) <> 0 Then

                    ' Option 7 has no grid and compares only the text fields of LayOutPedidosDT,
                    ' including the node value.
                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, ldsConfigCopia, 1)
                    'PEDIDOS
                    Dim lRowsPedidos As Integer = ldsConfigCopia.LayOutPedidosDT.Rows.Count
                    ' Unlike the other sections, there is no Else here: with no stored order
                    ' layout, lBoleanoPedidoElectronico is left as it was and the final Return
                    ' False is reached, so new text typed without a saved row is not reported.
                    If lRowsPedidos > 0 Then
                        If txtRutaPedidoElectronico.Text <> ldsConfigCopia.LayOutPedidosDT.Item(0).rutaArchivo Then
                            lBoleanoPedidoElectronico = True
                            Return True
                        ElseIf txtRutaFTPPedidoElectronico.Text <> IIf(ldsConfigCopia.LayOutPedidosDT(0).directorioFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutPedidosDT(0).directorioFTP) Then
                            lBoleanoPedidoElectronico = True
                            Return True
                        ElseIf txtUsuarioFTPPedidoElectronico.Text <> IIf(ldsConfigCopia.LayOutPedidosDT(0).usuarioFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutPedidosDT(0).usuarioFTP) Then
                            lBoleanoPedidoElectronico = True
                            Return True
                        ElseIf txtContraseñaFTPPedidoElectronico.Text <> IIf(ldsConfigCopia.LayOutPedidosDT(0).passwordFTP Is System.DBNull.Value, "", ldsConfigCopia.LayOutPedidosDT(0).passwordFTP) Then
                            lBoleanoPedidoElectronico = True
                            Return True
                        ElseIf txtNODO.Text <> IIf(ldsConfigCopia.LayOutPedidosDT(0).nodo Is System.DBNull.Value, "", ldsConfigCopia.LayOutPedidosDT(0).nodo) Then
                            ' txtNODO is the last field checked; a NULL nodo counts as an empty
                            ' string, like the FTP fields.
                            lBoleanoPedidoElectronico = True
                            Return True
                        Else
                            ' All five text fields matched the stored order layout.
                            lBoleanoPedidoElectronico = False
                            Return False
                        End If
                    End If
                End If
            End If

            ' Reached when opcion is outside 1 to 7, when the supplier is 0 or DBNull, or for
            ' option 7 with no stored row; in those cases no flag is changed.
            Return False
        Catch ex As Exception
            ' Any failure while loading or comparing (for example a missing column or a value that
            ' cannot be parsed) is rethrown with a fixed message and the original exception as
            ' InnerException, so callers see one exception type for every section.
            Throw New Exception("Error al validar los cambios en LayOuts", ex)
        End Try
    End Function
#End Region

#End Region
End Class
