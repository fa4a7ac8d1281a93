' Copies the supplier layout settings entered on the form into the typed tables of
' lDSConfiguracion, one block per layout table, keyed by the supplier in lCodigoProveedor. Most
' blocks follow the same pattern. When the table already has rows, the row matching the supplier
' receives the path and FTP text boxes and the column ranges read from that block's grid. When the
' table is empty, a new row is added instead: in the grid blocks only if column 2 of the grid
' table's first row holds non-blank text, and in the LayOutPedidosDT block only if its path box is
' not empty. Every range string is built from columns 2 and 3 of one grid row, each left-padded
' with zeros to three characters and joined by a comma. Every block except LayOutPedidosDT then
' commits its edits in memory with AcceptChanges, and any exception is rethrown wrapped in one
' with a fixed message.
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports solmeLia

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Takes no arguments and returns nothing; it writes only into lDSConfiguracion and, in two
    ''' blocks, back into grid column 0, using lCodigoProveedor, lcodigoSucursal, the text boxes and
    ''' the grids as they stand at the moment of the call.
    ''' </summary>
    Private Sub MandarDatosLayout()
        ' Scratch holder for each range string; it is overwritten on every grid row and read only
        ' right after being set.
        Dim strRango As String
        ' All blocks run inside one Try, so a failure in any block stops the blocks after it,
        ' while blocks already processed keep their changes because nothing is rolled back.
        Try
            'formar estructura de arbol para layout de proveedores
            If lDSConfiguracion.LayOutProveedoresDT.Rows.Count > 0 Then
                ' Select concatenates lCodigoProveedor into the filter text and returns every
                ' matching row, but only element 0 is used. The outer test counts all rows in the
                ' table, not the matching ones, so a table that holds only other suppliers' rows
                ' gives an empty array, and indexing element 0 throws; that exception surfaces
                ' through the Catch at the end.
                Dim proveedor() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutProveedoresDTRow = _
                CType(lDSConfiguracion.LayOutProveedoresDT.Select("codigoProveedor =" & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutProveedoresDTRow())

                ' The four text boxes overwrite the matched row's columns exactly as typed, with
                ' no trimming or validation; an empty box stores an empty string.
                proveedor(0).codigoZonaProveedor = txtZona.Text
                proveedor(0).codigoPrincipalProveedor = txtCodPrincipal.Text
                proveedor(0).codigoAlternoProveedor = txtCodAlterno.Text
                proveedor(0).codigoGrupoProveedor = txtGrupo.Text

                ' AcceptChanges on the row and then on the table resets RowState to Unchanged, so
                ' anything that later looks for modified rows, such as GetChanges or a data
                ' adapter Update, will not see these edits; the values themselves stay in the row.
                proveedor(0).AcceptChanges()
                ' The table-level call also commits any other pending edits or additions in
                ' LayOutProveedoresDT, not only this row.
                lDSConfiguracion.LayOutProveedoresDT.AcceptChanges()
            Else
                ' Empty table: a row is added unconditionally, with the branch code
                ' lcodigoSucursal and the supplier code followed by the four text boxes, in the
                ' order of the typed Add method's parameters; swapping arguments would store
                ' values in the wrong columns.
                lDSConfiguracion.LayOutProveedoresDT.AddLayOutProveedoresDTRow(lcodigoSucursal, _
                                                                               lCodigoProveedor, _
                                                                               txtZona.Text, _
                                                                               txtCodPrincipal.Text, _
                                                                               txtCodAlterno.Text, _
                                                                               txtGrupo.Text)
                lDSConfiguracion.LayOutProveedoresDT.AcceptChanges()
            End If

            'formar estructura de arbol para LayOutCambioPrecios
            'guardar la informacion 
            If lDSConfiguracion.LayOutCambioPreciosDT.Rows.Count > 0 Then
                ' Same lookup as the supplier block, with the same requirement: once the table has
                ' any rows, one of them must belong to lCodigoProveedor.
                Dim cambioPrecios() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutCambioPreciosDTRow = CType(lDSConfiguracion.LayOutCambioPreciosDT.Select("codigoProveedor = " & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutCambioPreciosDTRow())
                ' The path, FTP directory, user and password are copied from their text boxes as
                ' typed, so clearing a box clears the stored value.
                cambioPrecios(0).rutaArchivo = txtRutaCambiosPrecio.Text
                cambioPrecios(0).directorioFTP = txtRutaFTPCambioPrecios.Text
                cambioPrecios(0).usuarioFTP = txtUsuarioFTPCambioPrecios.Text
                cambioPrecios(0).passwordFTP = txtContraseñaFTPCambioPrecios.Text
                ' Each grid row stands for one field of this layout, and grid row i feeds
                ' datos(i+1). The grid's row order must therefore match the label order used when
                ' the row is created in the branch below, where row 0 is codigoRelacionado.
                With Me.grdCambioPrecios
                    ' The loop bound is the row count of CambioPreciosGridDT, not of the grid
                    ' control. Only i = 0 to 2 have a case, so extra rows are ignored, and fewer
                    ' rows leave the later datos columns with their previous values.
                    For i As Integer = 0 To ConfiguracionGeneralDS.CambioPreciosGridDT.Rows.Count - 1
                        ' The same supplier code is assigned on every pass, so after the first
                        ' pass it changes nothing.
                        cambioPrecios(0).codigoProveedor = lCodigoProveedor
                        ' Select Case ties each loop index to a fixed datos column, and an index
                        ' without a case does nothing, so adding a field to the grid also needs a
                        ' new case and a matching datos column in the table.
                        Select Case i
                            Case 0
                                ' Columns 2 and 3 of grid row i are converted to text, left-padded
                                ' with "0" to three characters and joined by a comma. For example,
                                ' 7 and 45 give "007,045", and an empty-string cell gives "000". A
                                ' value already longer than three characters is kept whole, so
                                ' 1200 and 5 give "1200,005".
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                ' The range goes through the table indexer to the first row of
                                ' LayOutCambioPreciosDT, not through cambioPrecios(0); these are
                                ' the same row only when the supplier's row is the table's first.
                                lDSConfiguracion.LayOutCambioPreciosDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCambioPreciosDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCambioPreciosDT(0).datos3 = strRango
                        End Select
                    Next

                End With

                ' Commits the row, then every pending change in the table, resetting RowState as
                ' in the supplier block.
                cambioPrecios(0).AcceptChanges()
                lDSConfiguracion.LayOutCambioPreciosDT.AcceptChanges()

            ElseIf ConfiguracionGeneralDS.CambioPreciosGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                ' Reached only when the table is empty and the first row of CambioPreciosGridDT
                ' has non-blank text in column 2 after Trim. The test reads row 0 directly, so
                ' that table needs at least one row even when nothing ends up being saved.
                With Me.grdCambioPrecios
                    ' After the supplier and the four path and FTP values, the new row stores
                    ' pairs of a literal field name and its range: codigoRelacionado from grid row
                    ' 0, descripcionProducto from row 1 and precioPublico from row 2. Rows 0 to 2
                    ' are read by index, so the grid needs three rows here, though only row 0
                    ' column 2 was checked for content.
                    lDSConfiguracion.LayOutCambioPreciosDT.AddLayOutCambioPreciosDTRow(lCodigoProveedor, _
                                                                                       txtRutaCambiosPrecio.Text, _
                                                                                       txtRutaFTPCambioPrecios.Text, _
                                                                                       txtUsuarioFTPCambioPrecios.Text, _
                                                                                       txtContraseñaFTPCambioPrecios.Text, _
                                                                                       "codigoRelacionado", _
                                                                                       .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                                       "descripcionProducto", _
                                                                                       .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                                       "precioPublico", _
                                                                                       .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"))
                    ' Commits the new row, so it is held as Unchanged rather than Added.
                    lDSConfiguracion.LayOutCambioPreciosDT.AcceptChanges()
                End With

            End If

            'formar estructura de arbol para LayOutPreciosPedido
            'guardar la informacion
            If lDSConfiguracion.LayOutPreciosPedidosDT.Rows.Count > 0 Then
                ' Order-prices block: matches the supplier's row the same way and needs a matching
                ' row once the table has any rows; the four text boxes go to that matched row.
                Dim preciospedido() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutPreciosPedidosDTRow = CType(lDSConfiguracion.LayOutPreciosPedidosDT.Select("codigoProveedor = " & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutPreciosPedidosDTRow())
                preciospedido(0).rutaArchivo = txtRutaPreciosPedido.Text
                preciospedido(0).directorioFTP = txtRutaFTPPreciosPedido.Text
                preciospedido(0).usuarioFTP = txtUsuarioFTPPreciosPedido.Text
                preciospedido(0).passwordFTP = txtContraseñaFTPPreciosPedido.Text

                ' grdPreciosPedido supplies the ranges, and grid row i lands in datos(i+1) of the
                ' table's first row, as in the price-change block.
                With Me.grdPreciosPedido

                    ' Only i = 0 to 4 have cases, so at most five grid rows reach datos1 to
                    ' datos5; rows past index 4 are skipped.
                    For i As Integer = 0 To ConfiguracionGeneralDS.PreciosPedidosGridDT.Rows.Count - 1
                        preciospedido(0).codigoProveedor = lCodigoProveedor
                        Select Case i
                            Case 0
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosPedidosDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosPedidosDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosPedidosDT(0).datos3 = strRango
                            Case 3
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                ' Grid row 3 feeds datos4; when this table's row is created below,
                                ' its label is descuentoFinanciero.
                                lDSConfiguracion.LayOutPreciosPedidosDT(0).datos4 = strRango
                            Case 4
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosPedidosDT(0).datos5 = strRango
                        End Select
                    Next

                End With

                ' Same two-step commit as the earlier blocks; the table call also commits the
                ' datos columns written through the table indexer.
                preciospedido(0).AcceptChanges()
                lDSConfiguracion.LayOutPreciosPedidosDT.AcceptChanges()
            ElseIf ConfiguracionGeneralDS.PreciosPedidosGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                ' Empty-table case, guarded by column 2 of the first PreciosPedidosGridDT row;
                ' five grid rows are read by index, so fewer than five cannot be saved here.
                With Me.grdPreciosPedido
                    ' Labels run codigoRelacionado, descripcionProducto, precioFarmacia,
                    ' descuentoFinanciero and antibiotico, paired with the ranges of grid rows 0
                    ' to 4 in that order.
                    lDSConfiguracion.LayOutPreciosPedidosDT.AddLayOutPreciosPedidosDTRow(lCodigoProveedor, _
                                                                                         txtRutaPreciosPedido.Text, _
                                                                                         txtRutaFTPPreciosPedido.Text, _
                                                                                         txtUsuarioFTPPreciosPedido.Text, _
                                                                                         txtContraseñaFTPPreciosPedido.Text, _
                                                                                         "codigoRelacionado", _
                                                                                         .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                                         "descripcionProducto", _
                                                                                         .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                                         "precioFarmacia", _
                                                                                         .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"), _
                                                                                         "descuentoFinanciero", _
                                                                                         .Item(3, 2).ToString().PadLeft(3, "0") & "," & .Item(3, 3).ToString().PadLeft(3, "0"), _
                                                                                         "antibiotico", _
                                                                                         .Item(4, 2).ToString().PadLeft(3, "0") & "," & .Item(4, 3).ToString().PadLeft(3, "0"))

                    lDSConfiguracion.LayOutPreciosPedidosDT.AcceptChanges()
                End With
            End If

            'guardar la informacion
            If lDSConfiguracion.LayOutPreciosOfertasDT.Rows.Count > 0 Then
                ' Offers block: same supplier lookup and the same need for a matching row; it
                ' additionally stores the number of days the offers remain valid.
                Dim ofertasPedido() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutPreciosOfertasDTRow = CType(lDSConfiguracion.LayOutPreciosOfertasDT.Select("codigoProveedor =" & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutPreciosOfertasDTRow())
                ofertasPedido(0).rutaArchivo = txtRutaOfertasPedido.Text
                ofertasPedido(0).directorioFTP = txtRutaFTPOfertasPedido.Text
                ofertasPedido(0).usuarioFTP = txtUsuarioFTPOfertasPedido.Text
                ofertasPedido(0).passwordFTP = txtCotraseñaFTPOfertasPedido.Text
                ' Val reads the leading numeric part of Value's text and gives 0 when there is
                ' none, and CInt rounds half to even. So "15" gives 15, "abc" gives 0, "2.5" gives
                ' 2 and "3.5" gives 4. Val always treats the period as the decimal separator, so
                ' text formatted with a comma keeps only its integer part.
                ofertasPedido(0).diasVigenciaOfertas = CInt(Val(txtDiasVigenciaOfertas.Value.ToString))

                ' grdOfertasPedido has up to nine mapped rows, onto datos1 to datos9 of the
                ' table's first row.
                With Me.grdOfertasPedido
                    ' The bound comes from PreciosOfertasGridDT, so that table's row count, not
                    ' the grid's, decides how many grid rows are read.
                    For i As Integer = 0 To ConfiguracionGeneralDS.PreciosOfertasGridDT.Rows.Count - 1
                        ' Unlike the other grid blocks, this one also writes back into the grid:
                        ' column 0 of each row receives the supplier code of the table's first
                        ' row, so the grid shows that code after the call.
                        .Item(i, 0) = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).codigoProveedor
                        Select Case i
                            Case 0
                                ' Example: columns 2 and 3 holding 12 and 8 give "012,008" in
                                ' datos1.
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos3 = strRango
                            Case 3
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos4 = strRango
                            Case 4
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos5 = strRango
                            Case 5
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos6 = strRango
                            Case 6
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos7 = strRango
                            Case 7
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos8 = strRango
                            Case 8
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                ' Last mapped case; a tenth grid row would have no datos column
                                ' and is skipped.
                                lDSConfiguracion.LayOutPreciosOfertasDT(0).datos9 = strRango
                        End Select
                    Next

                End With

                ofertasPedido(0).AcceptChanges()
                lDSConfiguracion.LayOutPreciosOfertasDT.AcceptChanges()

            ElseIf ConfiguracionGeneralDS.PreciosOfertasGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                ' Empty-table case for offers, guarded by column 2 of the first
                ' PreciosOfertasGridDT row; grid rows 0 to 8 are read by index.
                With Me.grdOfertasPedido
                    ' Argument order: the supplier, the four path and FTP values, and the days of
                    ' validity (converted by the same Val and CInt rule as above). Then come nine
                    ' label and range pairs, from zonaProveedor for grid row 0 through antibiotico
                    ' for grid row 8.
                    lDSConfiguracion.LayOutPreciosOfertasDT.AddLayOutPreciosOfertasDTRow(lCodigoProveedor, _
                                                                                         txtRutaOfertasPedido.Text, _
                                                                                         txtRutaFTPOfertasPedido.Text, _
                                                                                         txtUsuarioFTPOfertasPedido.Text, _
                                                                                         txtCotraseñaFTPOfertasPedido.Text, _
                                                                                         CInt(Val(txtDiasVigenciaOfertas.Value.ToString)), _
                                                                                         "zonaProveedor", _
                                                                                         .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                                         "codigoRelacionado", _
                                                                                         .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                                         "descripcionProducto", _
                                                                                         .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"), _
                                                                                         "precioFarmacia", _
                                                                                         .Item(3, 2).ToString().PadLeft(3, "0") & "," & .Item(3, 3).ToString().PadLeft(3, "0"), _
                                                                                         "descuentoOferta", _
                                                                                         .Item(4, 2).ToString().PadLeft(3, "0") & "," & .Item(4, 3).ToString().PadLeft(3, "0"), _
                                                                                         "piezasConCargo", _
                                                                                         .Item(5, 2).ToString().PadLeft(3, "0") & "," & .Item(5, 3).ToString().PadLeft(3, "0"), _
                                                                                         "piezasSinCargo", _
                                                                                         .Item(6, 2).ToString().PadLeft(3, "0") & "," & .Item(6, 3).ToString().PadLeft(3, "0"), _
                                                                                         "descuentoFinanciero", _
                                                                                         .Item(7, 2).ToString().PadLeft(3, "0") & "," & .Item(7, 3).ToString().PadLeft(3, "0"), _
                                                                                         "antibiotico", _
                                                                                         .Item(8, 2).ToString().PadLeft(3, "0") & "," & .Item(8, 3).ToString().PadLeft(3, "0"))

                    lDSConfiguracion.LayOutPreciosOfertasDT.AcceptChanges()
                End With
            End If

            'formar estructura de arbol para LayOutFacturas
            'guardar la informacion
            If lDSConfiguracion.LayOutFacturasDT.Rows.Count > 0 Then
                ' Invoice block, the widest layout with eleven mapped grid rows; the lookup and
                ' matched-row requirement are as in the earlier blocks.
                Dim facturas() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutFacturasDTRow = CType(lDSConfiguracion.LayOutFacturasDT.Select("codigoProveedor =" & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutFacturasDTRow())
                facturas(0).rutaArchivo = txtRutaFacturasElectronicas.Text
                facturas(0).directorioFTP = txtRutaFTPFacturasElectronicas.Text
                facturas(0).usuarioFTP = txtUsuarioFTPFacturasElectronicas.Text
                facturas(0).passwordFTP = txtContraseñaFTPFacturasElectronicas.Text

                ' Paths and FTP values go to the matched row, while the eleven ranges go to the
                ' table's first row.
                With Me.grdFacturas
                    ' i = 0 to 10 map onto datos1 to datos11, and any grid row past index 10 is
                    ' skipped.
                    For i As Integer = 0 To ConfiguracionGeneralDS.FacturasGridDT.Rows.Count - 1
                        ' Writes the supplier code of the table's first row into column 0 of each
                        ' grid row, as in the offers block.
                        .Item(i, 0) = lDSConfiguracion.LayOutFacturasDT.Item(0).codigoProveedor
                        Select Case i
                            Case 0
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos3 = strRango
                            Case 3
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos4 = strRango
                            Case 4
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos5 = strRango
                            Case 5
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos6 = strRango
                            Case 6
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos7 = strRango
                            Case 7
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos8 = strRango
                            Case 8
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos9 = strRango
                            Case 9
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos10 = strRango
                            Case 10
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutFacturasDT(0).datos11 = strRango
                        End Select
                    Next
                End With

                facturas(0).AcceptChanges()
                lDSConfiguracion.LayOutFacturasDT.AcceptChanges()

            ElseIf ConfiguracionGeneralDS.FacturasGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                With Me.grdFacturas
                    ' The new invoice row needs at least eleven grid rows, read by index 0 to 10
                    ' and paired with labels from numeroFactura through folioPedido, in the same
                    ' order the update loop maps to datos1 through datos11.
                    lDSConfiguracion.LayOutFacturasDT.AddLayOutFacturasDTRow(lCodigoProveedor, _
                                                                             txtRutaFacturasElectronicas.Text, _
                                                                             txtRutaFTPFacturasElectronicas.Text, _
                                                                             txtUsuarioFTPFacturasElectronicas.Text, _
                                                                             txtContraseñaFTPFacturasElectronicas.Text, _
                                                                             "numeroFactura", _
                                                                             .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                             "cliente", _
                                                                             .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                             "fechaFactura", _
                                                                             .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"), _
                                                                             "codigoRelacionado", _
                                                                             .Item(3, 2).ToString().PadLeft(3, "0") & "," & .Item(3, 3).ToString().PadLeft(3, "0"), _
                                                                             "precioFarmacia", _
                                                                             .Item(4, 2).ToString().PadLeft(3, "0") & "," & .Item(4, 3).ToString().PadLeft(3, "0"), _
                                                                             "piezasConCargo", _
                                                                             .Item(5, 2).ToString().PadLeft(3, "0") & "," & .Item(5, 3).ToString().PadLeft(3, "0"), _
                                                                             "piezasSinCargo", _
                                                                             .Item(6, 2).ToString().PadLeft(3, "0") & "," & .Item(6, 3).ToString().PadLeft(3, "0"), _
                                                                             "tasaIVA", _
                                                                             .Item(7, 2).ToString().PadLeft(3, "0") & "," & .Item(7, 3).ToString().PadLeft(3, "0"), _
                                                                             "descuentoOfertas", _
                                                                             .Item(8, 2).ToString().PadLeft(3, "0") & "," & .Item(8, 3).ToString().PadLeft(3, "0"), _
                                                                             "descuentoFinanciero", _
                                                                             .Item(9, 2).ToString().PadLeft(3, "0") & "," & .Item(9, 3).ToString().PadLeft(3, "0"), _
                                                                             "folioPedido", _
                                                                             .Item(10, 2).ToString().PadLeft(3, "0") & "," & .Item(10, 3).ToString().PadLeft(3, "0"))
                    ' Commits the added row so it is held as Unchanged.
                    lDSConfiguracion.LayOutFacturasDT.AcceptChanges()
                End With

            End If


            'guardar la informacion
            If lDSConfiguracion.LayOutCatalogoDT.Rows.Count > 0 Then
                ' Catalogue block, with seven mapped grid rows; same supplier lookup and
                ' matched-row requirement.
                Dim catalogo() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutCatalogoDTRow = CType(lDSConfiguracion.LayOutCatalogoDT.Select("codigoProveedor = " & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutCatalogoDTRow())
                catalogo(0).rutaArchivo = txtRutaCatalogo.Text
                catalogo(0).directorioFTP = txtRutaFTPCatalogo.Text
                catalogo(0).usuarioFTP = txtUsuarioFTPCatalogo.Text
                catalogo(0).passwordFTP = txtContraseñaFTPCatalogo.Text

                ' Ranges from grdCatalogo go to the table's first row, the text boxes to the
                ' matched row.
                With Me.grdCatalogo
                    ' Cases 0 to 6 fill datos1 to datos7, and grid rows past index 6 are ignored.
                    For i As Integer = 0 To ConfiguracionGeneralDS.CatalogoGridDT.Rows.Count - 1
                        catalogo(0).codigoProveedor = lCodigoProveedor
                        Select Case i
                            Case 0
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos3 = strRango
                            Case 3
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos4 = strRango
                            Case 4
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos5 = strRango
                            Case 5
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos6 = strRango
                            Case 6
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutCatalogoDT(0).datos7 = strRango
                        End Select
                    Next
                End With

                ' Same two-step commit as the other grid blocks.
                catalogo(0).AcceptChanges()
                lDSConfiguracion.LayOutCatalogoDT.AcceptChanges()

            ElseIf ConfiguracionGeneralDS.CatalogoGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                With Me.grdCatalogo
                    ' Labels run codigoRelacionado, descripcionProducto, aplicaIVA,
                    ' precioFarmacia, precioPublico, seguimiento and caducidad for grid rows 0 to
                    ' 6, each followed by that row's range.
                    lDSConfiguracion.LayOutCatalogoDT.AddLayOutCatalogoDTRow(lCodigoProveedor, _
                                                                             txtRutaCatalogo.Text, _
                                                                             txtRutaFTPCatalogo.Text, _
                                                                             txtUsuarioFTPCatalogo.Text, _
                                                                             txtContraseñaFTPCatalogo.Text, _
                                                                             "codigoRelacionado", _
                                                                             .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                             "descripcionProducto", _
                                                                             .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                             "aplicaIVA", _
                                                                             .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"), _
                                                                             "precioFarmacia", _
                                                                             .Item(3, 2).ToString().PadLeft(3, "0") & "," & .Item(3, 3).ToString().PadLeft(3, "0"), _
                                                                             "precioPublico", _
                                                                             .Item(4, 2).ToString().PadLeft(3, "0") & "," & .Item(4, 3).ToString().PadLeft(3, "0"), _
                                                                             "seguimiento", _
                                                                             .Item(5, 2).ToString().PadLeft(3, "0") & "," & .Item(5, 3).ToString().PadLeft(3, "0"), _
                                                                             "caducidad", _
                                                                             .Item(6, 2).ToString().PadLeft(3, "0") & "," & .Item(6, 3).ToString().PadLeft(3, "0"))
                    lDSConfiguracion.LayOutCatalogoDT.AcceptChanges()

                End With
            End If

            'guardar la informacion
            If lDSConfiguracion.LayOutBonificacionNCDT.Rows.Count > 0 Then
                ' LayOutBonificacionNCDT block, with four mapped grid rows; same supplier lookup
                ' and matched-row requirement.
                Dim notascreditoRec() As ModuloCatalogos.ConfiguracionGeneralDS.LayOutBonificacionNCDTRow = CType(lDSConfiguracion.LayOutBonificacionNCDT.Select("codigoProveedor = " & lCodigoProveedor), ModuloCatalogos.ConfiguracionGeneralDS.LayOutBonificacionNCDTRow())
                notascreditoRec(0).rutaArchivo = txtRutaBonificacionNC.Text
                notascreditoRec(0).directorioFTP = txtRutaFTPBonificacionNC.Text
                notascreditoRec(0).usuarioFTP = txtUsuarioFTPBonificacionNC.Text
                notascreditoRec(0).passwordFTP = txtContraseñaFTPBonificacionNC.Text

                With Me.grdNotasCreditoRecip
                    ' Int32 is the same type as Integer in the other loops; cases 0 to 3 fill
                    ' datos1 to datos4.
                    For i As Int32 = 0 To ConfiguracionGeneralDS.BonificacionNCGridDT.Rows.Count - 1
                        notascreditoRec(0).codigoProveedor = lCodigoProveedor
                        Select Case i
                            Case 0
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutBonificacionNCDT(0).datos1 = strRango
                            Case 1
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutBonificacionNCDT(0).datos2 = strRango
                            Case 2
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutBonificacionNCDT(0).datos3 = strRango
                            Case 3
                                strRango = .Item(i, 2).ToString().PadLeft(3, "0") & "," & .Item(i, 3).ToString().PadLeft(3, "0")
                                lDSConfiguracion.LayOutBonificacionNCDT(0).datos4 = strRango
                        End Select
                    Next
                End With

                notascreditoRec(0).AcceptChanges()
                lDSConfiguracion.LayOutBonificacionNCDT.AcceptChanges()
            ElseIf ConfiguracionGeneralDS.BonificacionNCGridDT.Rows.Item(0).Item(2).ToString().Trim().Length > 0 Then
                With Me.grdNotasCreditoRecip
                    ' Four label and range pairs, codigoRelacionado, porcentajeBonificacion, grupo
                    ' and codigoPrincipal, taken from grid rows 0 to 3.
                    lDSConfiguracion.LayOutBonificacionNCDT.AddLayOutBonificacionNCDTRow(lCodigoProveedor, _
                                                                                         txtRutaBonificacionNC.Text, _
                                                                                         txtRutaFTPBonificacionNC.Text, _
                                                                                         txtUsuarioFTPBonificacionNC.Text, _
                                                                                         txtContraseñaFTPBonificacionNC.Text, _
                                                                                         "codigoRelacionado", _
                                                                                         .Item(0, 2).ToString().PadLeft(3, "0") & "," & .Item(0, 3).ToString().PadLeft(3, "0"), _
                                                                                         "porcentajeBonificacion", _
                                                                                         .Item(1, 2).ToString().PadLeft(3, "0") & "," & .Item(1, 3).ToString().PadLeft(3, "0"), _
                                                                                         "grupo", _
                                                                                         .Item(2, 2).ToString().PadLeft(3, "0") & "," & .Item(2, 3).ToString().PadLeft(3, "0"), _
                                                                                         "codigoPrincipal", _
                                                                                         .Item(3, 2).ToString().PadLeft(3, "0") & "," & .Item(3, 3).ToString().PadLeft(3, "0"))
                    lDSConfiguracion.LayOutBonificacionNCDT.AcceptChanges()
                End With
            End If

            ' This block differs from the rest: it has no grid and no Select by supplier, and it
            ' edits the table's first row directly, whichever supplier that row holds.
            If lDSConfiguracion.LayOutPedidosDT.Rows.Count > 0 Then
                ' With binds the first row once, and all five assignments below go to it; an empty
                ' box overwrites the stored value with an empty string.
                With lDSConfiguracion.LayOutPedidosDT(0)
                    .rutaArchivo = txtRutaPedidoElectronico.Text
                    .directorioFTP = txtRutaFTPPedidoElectronico.Text
                    .usuarioFTP = txtUsuarioFTPPedidoElectronico.Text
                    .passwordFTP = txtContraseñaFTPPedidoElectronico.Text
                    .nodo = txtNODO.Text

                End With
            ElseIf txtRutaPedidoElectronico.Text.Length > 0 Then
                ' A row is added only when the path box is not empty, and a single space counts
                ' because there is no Trim. No AcceptChanges follows in this block, so the edited
                ' or added row keeps its Modified or Added state, unlike the tables above.
                lDSConfiguracion.LayOutPedidosDT.AddLayOutPedidosDTRow(lCodigoProveedor, _
                                                                       txtRutaPedidoElectronico.Text, _
                                                                       txtRutaFTPPedidoElectronico.Text, _
                                                                       txtUsuarioFTPPedidoElectronico.Text, _
                                                                       txtContraseñaFTPPedidoElectronico.Text, _
                                                                       txtNODO.Text)
            End If

        Catch ex As Exception
            ' Any exception from the blocks above, including indexing an empty Select result, is
            ' replaced by a new Exception with a fixed message, and the original is kept as
            ' InnerException, where callers must look for the real cause.
            Throw New Exception("Error al tratar de llenar los DT LayOut de proveedores", ex)
        End Try
    End Sub
End Class
