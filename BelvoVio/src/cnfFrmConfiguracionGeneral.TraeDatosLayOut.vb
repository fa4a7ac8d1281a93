' Fills the layout tabs of the general configuration form from the layout tables already loaded in
' lDSConfiguracion. TraeDatosLayOut works through eight tables in a fixed order:
' LayOutProveedoresDT, LayOutCambioPreciosDT, LayOutPreciosPedidosDT, LayOutPreciosOfertasDT,
' LayOutFacturasDT, LayOutCatalogoDT, LayOutBonificacionNCDT and LayOutPedidosDT. For each table
' that has rows, it reads only row 0 into that tab's text boxes and also stores each loaded value
' in the control's Tag. Six of these sections also fill a grid, where every row gets the table's
' codigoProveedor and one datosN field split into two three-character pieces. Tables with no rows
' leave their controls as they were, so the data set must be filled before this runs.
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

#Region " Windows Form Designer generated code "

#End Region

#Region "Manipulacion de Usuario"
    ''' <summary>
    ''' Sections run one after another inside a single Try, so a failure part way through leaves the
    ''' earlier tabs filled and the later ones untouched. The exception is then wrapped and rethrown
    ''' rather than handled here.
    ''' </summary>
    Private Sub TraeDatosLayOut()
        'Para validar que si ya hay un layout de proveedores en la base desplegar esos datos en las pestañas correspondientes
        Try
            ' lCampo holds the datosN string for the current grid row and is shared by all six
            ' grid loops. Each case assigns it before use, and Case Else skips the row before
            ' lCampo is read, so a stale value from an earlier row or loop is never split.
            Dim lCampo As String
            Dim lNoProveedor As String
            Dim lPosicion As String
            ' There is one counter per grid loop, and each counter is used only by its own loop.
            Dim lFilas As Integer
            Dim lFilas1 As Integer
            Dim lFilas2 As Integer
            Dim lFilas3 As Integer
            Dim lFilas4 As Integer
            Dim lFilas5 As Integer

            ' Only the first row of each layout table is read, and any further rows are ignored.
            If lDSConfiguracion.LayOutProveedoresDT.Rows.Count > 0 Then

                With lDSConfiguracion.LayOutProveedoresDT
                    ' Each text box gets the stored value and the same value in its Tag, so Tag
                    ' keeps what was loaded even after the user edits the box.
                    txtCodAlterno.Value = .Item(0).codigoAlternoProveedor
                    txtCodAlterno.Tag = txtCodAlterno.Value
                    txtCodPrincipal.Value = .Item(0).codigoPrincipalProveedor
                    txtCodPrincipal.Tag = txtCodPrincipal.Value
                    txtZona.Value = .Item(0).codigoZonaProveedor
                    txtZona.Tag = txtZona.Value
                    ' codigoGrupoProveedor is converted to a string first. Its Tag is then taken
                    ' from Text rather than Value, unlike the three codes above.
                    txtGrupo.Value = .Item(0).codigoGrupoProveedor.ToString()
                    txtGrupo.Tag = txtGrupo.Text
                End With

            End If

            ' This is the price-change tab: FTP directory, user, password and file path, followed
            ' by its grid.
            If lDSConfiguracion.LayOutCambioPreciosDT.Rows.Count > 0 Then
                txtRutaFTPCambioPrecios.Value = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).directorioFTP
                txtRutaFTPCambioPrecios.Tag = txtRutaFTPCambioPrecios.Value
                txtUsuarioFTPCambioPrecios.Value = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).usuarioFTP
                txtUsuarioFTPCambioPrecios.Tag = txtUsuarioFTPCambioPrecios.Value
                txtContraseñaFTPCambioPrecios.Value = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).passwordFTP
                txtContraseñaFTPCambioPrecios.Tag = txtContraseñaFTPCambioPrecios.Value
                txtRutaCambiosPrecio.Value = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).rutaArchivo
                txtRutaCambiosPrecio.Tag = txtRutaCambiosPrecio.Value

                With grdCambioPrecios
                    ' The loop length comes from the row count of
                    ' ConfiguracionGeneralDS.CambioPreciosGridDT, not from the layout table, so
                    ' the grid must already have at least that many rows for the indexed writes
                    ' below.
                    For lFilas = 0 To ConfiguracionGeneralDS.CambioPreciosGridDT.Rows.Count - 1
                        ' Column 0 of every grid row gets the supplier code. This includes rows
                        ' whose index has no matching datos field and that are skipped below.
                        .Item(lFilas, 0) = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).codigoProveedor

                        ' The grid row index picks the field: rows 0, 1 and 2 read datos1, datos2
                        ' and datos3. Any later row jumps to the next iteration with columns 2 and
                        ' 3 left as they were.
                        Select Case lFilas
                            Case 0
                                lCampo = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutCambioPreciosDT.Item(0).datos3
                            Case Else
                                Continue For
                        End Select
                        ' The field is cut by fixed offsets. For "001-012", lPosicion is "001"
                        ' (characters 0 to 2) and lNoProveedor is "012" (characters 4 to 6). The
                        ' character at index 3 and anything after index 6 are dropped. A field
                        ' shorter than seven characters makes Substring throw, which ends the
                        ' whole method through the Catch.
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        ' Only columns 0, 2 and 3 are written, and column 1 of the grid is not
                        ' touched here.
                        .Item(lFilas, 2) = lPosicion       'Cajear Posicion
                        .Item(lFilas, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the order-prices tab, with the same four text fields and a grid that maps up
            ' to five datos fields.
            If lDSConfiguracion.LayOutPreciosPedidosDT.Rows.Count > 0 Then
                txtRutaFTPPreciosPedido.Value = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).directorioFTP
                txtRutaFTPPreciosPedido.Tag = txtRutaFTPPreciosPedido.Value
                txtUsuarioFTPPreciosPedido.Value = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).usuarioFTP
                txtUsuarioFTPPreciosPedido.Tag = txtUsuarioFTPPreciosPedido.Value
                txtContraseñaFTPPreciosPedido.Value = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).passwordFTP
                txtContraseñaFTPPreciosPedido.Tag = txtContraseñaFTPPreciosPedido.Value
                txtRutaPreciosPedido.Value = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).rutaArchivo
                txtRutaPreciosPedido.Tag = txtRutaPreciosPedido.Value

                With grdPreciosPedido
                    ' Rows 0 to 4 map to datos1 to datos5. For example, grid row 3 splits datos4,
                    ' while row 5 onward only receives the supplier code.
                    For lFilas1 = 0 To ConfiguracionGeneralDS.PreciosPedidosGridDT.Rows.Count - 1
                        .Item(lFilas1, 0) = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).codigoProveedor

                        Select Case lFilas1
                            Case 0
                                lCampo = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).datos3
                            Case 3
                                lCampo = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).datos4
                            Case 4
                                lCampo = lDSConfiguracion.LayOutPreciosPedidosDT.Item(0).datos5
                            Case Else
                                Continue For
                        End Select
                        ' This uses the same fixed split as the other grids: positions 0 to 2 go
                        ' to column 2 and positions 4 to 6 go to column 3.
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        .Item(lFilas1, 2) = lPosicion       'Cajear Posicion
                        .Item(lFilas1, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the offers tab, which also loads diasVigenciaOfertas in addition to the FTP
            ' and path fields.
            If lDSConfiguracion.LayOutPreciosOfertasDT.Rows.Count > 0 Then
                txtRutaFTPOfertasPedido.Value = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).directorioFTP
                txtRutaFTPOfertasPedido.Tag = txtRutaFTPOfertasPedido.Value
                txtUsuarioFTPOfertasPedido.Value = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).usuarioFTP
                txtUsuarioFTPOfertasPedido.Tag = txtUsuarioFTPOfertasPedido.Value
                txtCotraseñaFTPOfertasPedido.Value = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).passwordFTP
                txtCotraseñaFTPOfertasPedido.Tag = txtCotraseñaFTPOfertasPedido.Value
                txtRutaOfertasPedido.Value = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).rutaArchivo
                txtRutaOfertasPedido.Tag = txtRutaOfertasPedido.Value
                ' The validity-days value and its Tag are set the same way as the text fields.
                txtDiasVigenciaOfertas.Value = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).diasVigenciaOfertas
                txtDiasVigenciaOfertas.Tag = txtDiasVigenciaOfertas.Value

                With grdOfertasPedido
                    ' Nine datos fields are mapped here, so grid rows 0 to 8 are split and any row
                    ' from 9 on keeps only column 0.
                    For lFilas2 = 0 To ConfiguracionGeneralDS.PreciosOfertasGridDT.Rows.Count - 1
                        .Item(lFilas2, 0) = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).codigoProveedor

                        Select Case lFilas2
                            Case 0
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos3
                            Case 3
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos4
                            Case 4
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos5
                            Case 5
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos6
                            Case 6
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos7
                            Case 7
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos8
                            Case 8
                                lCampo = lDSConfiguracion.LayOutPreciosOfertasDT.Item(0).datos9
                            Case Else
                                Continue For
                        End Select
                        ' A datos field shorter than seven characters stops the method here,
                        ' leaving the invoice, catalog, NC bonus and order tabs unfilled.
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        .Item(lFilas2, 2) = lPosicion       'Cajear Posicion
                        .Item(lFilas2, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the invoices tab, which has the widest grid mapping, with eleven datos
            ' fields.
            If lDSConfiguracion.LayOutFacturasDT.Rows.Count > 0 Then
                txtRutaFTPFacturasElectronicas.Value = lDSConfiguracion.LayOutFacturasDT.Item(0).directorioFTP
                txtRutaFTPFacturasElectronicas.Tag = txtRutaFTPFacturasElectronicas.Value
                txtUsuarioFTPFacturasElectronicas.Value = lDSConfiguracion.LayOutFacturasDT.Item(0).usuarioFTP
                txtUsuarioFTPFacturasElectronicas.Tag = txtUsuarioFTPFacturasElectronicas.Value
                txtContraseñaFTPFacturasElectronicas.Value = lDSConfiguracion.LayOutFacturasDT.Item(0).passwordFTP
                txtContraseñaFTPFacturasElectronicas.Tag = txtContraseñaFTPFacturasElectronicas.Value
                txtRutaFacturasElectronicas.Value = lDSConfiguracion.LayOutFacturasDT.Item(0).rutaArchivo
                txtRutaFacturasElectronicas.Tag = txtRutaFacturasElectronicas.Value

                With grdFacturas
                    For lFilas3 = 0 To ConfiguracionGeneralDS.FacturasGridDT.Rows.Count - 1
                        .Item(lFilas3, 0) = lDSConfiguracion.LayOutFacturasDT.Item(0).codigoProveedor

                        ' As an example, grid row 10 reads datos11, and row 11 or later is skipped
                        ' after column 0 is set.
                        Select Case lFilas3
                            Case 0
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos3
                            Case 3
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos4
                            Case 4
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos5
                            Case 5
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos6
                            Case 6
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos7
                            Case 7
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos8
                            Case 8
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos9
                            Case 9
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos10
                            Case 10
                                lCampo = lDSConfiguracion.LayOutFacturasDT.Item(0).datos11
                            Case Else
                                Continue For
                        End Select
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        .Item(lFilas3, 2) = lPosicion       'Cajera Posicion
                        .Item(lFilas3, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the catalog tab, with seven datos fields for grid rows 0 to 6.
            If lDSConfiguracion.LayOutCatalogoDT.Rows.Count > 0 Then
                txtRutaFTPCatalogo.Value = lDSConfiguracion.LayOutCatalogoDT.Item(0).directorioFTP
                txtRutaFTPCatalogo.Tag = txtRutaFTPCatalogo.Value
                txtUsuarioFTPCatalogo.Value = lDSConfiguracion.LayOutCatalogoDT.Item(0).usuarioFTP
                txtUsuarioFTPCatalogo.Tag = txtUsuarioFTPCatalogo.Value
                txtContraseñaFTPCatalogo.Value = lDSConfiguracion.LayOutCatalogoDT.Item(0).passwordFTP
                txtContraseñaFTPCatalogo.Tag = txtContraseñaFTPCatalogo.Value
                txtRutaCatalogo.Value = lDSConfiguracion.LayOutCatalogoDT.Item(0).rutaArchivo
                txtRutaCatalogo.Tag = txtRutaCatalogo.Value

                With grdCatalogo
                    For lFilas4 = 0 To ConfiguracionGeneralDS.CatalogoGridDT.Rows.Count - 1
                        .Item(lFilas4, 0) = lDSConfiguracion.LayOutCatalogoDT.Item(0).codigoProveedor

                        Select Case lFilas4
                            Case 0
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos3
                            Case 3
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos4
                            Case 4
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos5
                            Case 5
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos6
                            Case 6
                                lCampo = lDSConfiguracion.LayOutCatalogoDT.Item(0).datos7
                            Case Else
                                Continue For
                        End Select
                        ' Rows 0 to 6 of grdCatalogo are split into columns 2 and 3 from datos1 to
                        ' datos7.
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        .Item(lFilas4, 2) = lPosicion       'Cajera Posicion
                        .Item(lFilas4, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the NC bonus tab. From here on, With binds the first row itself, and each
            ' Tag is copied from the control's Text rather than its Value.
            If lDSConfiguracion.LayOutBonificacionNCDT.Rows.Count > 0 Then
                With lDSConfiguracion.LayOutBonificacionNCDT(0)
                    txtRutaFTPBonificacionNC.Value = .directorioFTP
                    txtRutaFTPBonificacionNC.Tag = txtRutaFTPBonificacionNC.Text
                    txtUsuarioFTPBonificacionNC.Value = .usuarioFTP
                    txtUsuarioFTPBonificacionNC.Tag = txtUsuarioFTPBonificacionNC.Text
                    txtContraseñaFTPBonificacionNC.Value = .passwordFTP
                    txtContraseñaFTPBonificacionNC.Tag = txtContraseñaFTPBonificacionNC.Text
                    txtRutaBonificacionNC.Value = .rutaArchivo
                    txtRutaBonificacionNC.Tag = txtRutaBonificacionNC.Text
                End With

                ' This grid maps only four datos fields, so rows 0 to 3 are split and later rows
                ' get just the supplier code.
                With grdNotasCreditoRecip
                    For lFilas5 = 0 To ConfiguracionGeneralDS.BonificacionNCGridDT.Rows.Count - 1
                        .Item(lFilas5, 0) = lDSConfiguracion.LayOutBonificacionNCDT.Item(0).codigoProveedor

                        Select Case lFilas5
                            Case 0
                                lCampo = lDSConfiguracion.LayOutBonificacionNCDT.Item(0).datos1
                            Case 1
                                lCampo = lDSConfiguracion.LayOutBonificacionNCDT.Item(0).datos2
                            Case 2
                                lCampo = lDSConfiguracion.LayOutBonificacionNCDT.Item(0).datos3
                            Case 3
                                lCampo = lDSConfiguracion.LayOutBonificacionNCDT.Item(0).datos4
                            Case Else
                                Continue For
                        End Select
                        ' This is the same offset split as the other grids, and it has the same
                        ' seven-character minimum length.
                        lPosicion = lCampo.Substring(0, 3)
                        lNoProveedor = lCampo.Substring(4, 3)
                        .Item(lFilas5, 2) = lPosicion       'Cajera Posicion
                        .Item(lFilas5, 3) = lNoProveedor  'Caja Numero Proveedor.

                    Next
                End With
            End If

            ' This is the orders tab, which has no grid. It loads the nodo value into txtNODO
            ' along with the FTP and path fields.
            If lDSConfiguracion.LayOutPedidosDT.Rows.Count > 0 Then
                With lDSConfiguracion.LayOutPedidosDT(0)
                    txtRutaFTPPedidoElectronico.Value = .directorioFTP
                    txtRutaFTPPedidoElectronico.Tag = txtRutaFTPPedidoElectronico.Text
                    txtUsuarioFTPPedidoElectronico.Value = .usuarioFTP
                    txtUsuarioFTPPedidoElectronico.Tag = txtUsuarioFTPPedidoElectronico.Text
                    txtContraseñaFTPPedidoElectronico.Value = .passwordFTP
                    txtContraseñaFTPPedidoElectronico.Tag = txtContraseñaFTPPedidoElectronico.Text
                    txtRutaPedidoElectronico.Value = .rutaArchivo
                    txtRutaPedidoElectronico.Tag = txtRutaPedidoElectronico.Text
                    ' As with the other fields in this block, the Tag takes the displayed Text
                    ' after Value is set.
                    txtNODO.Value = .nodo
                    txtNODO.Tag = txtNODO.Text
                End With
            End If
        Catch ex As Exception
            ' Any error from the sections above, such as an out-of-range Substring or a grid index
            ' beyond the grid's rows, is rethrown under one message, and the original exception is
            ' kept as InnerException.
            Throw New Exception("Error al tratar de llenar los grid", ex)
        End Try

    End Sub
#End Region

End Class
