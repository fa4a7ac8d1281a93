' Sets up the grids and key handling of the general configuration form: a quick-lookup grid of
' suppliers, six "layout" grids, two expense grids and a panel of long-distance carriers. Typing
' "?" in the supplier box loads every supplier into grdConsultaRapida. Pressing Enter reads the
' code in the current row, loads that supplier and its layout, and unlocks the layout grids.
' ConfiguraGridsLayOuts seeds the layout grids with fixed field rows and locks their two value
' columns, and BloqueColumnasGrid toggles that lock. lAbortaChange keeps the shared TextChanged
' handler from reacting when the code itself writes the supplier name, and lCodigoProveedor holds
' the chosen supplier's code.
Imports ModuloCatalogos.ConfiguracionGeneral

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase


#Region "Grid Proveedores"
    ''' <summary>
    ''' Binds grdConsultaRapida to ldtProveedoresListado and makes it read-only. Only column 1 stays
    ''' visible, captioned "Proveedor" and 300 wide. Errors are wrapped and rethrown, so the
    ''' caller's Catch shows them.
    ''' </summary>
    Private Sub configuraGridProveedores()
        Dim lColumna As Integer
        Try
            With grdConsultaRapida
                .DataSource = ldtProveedoresListado
                .DataMember = ldtProveedoresListado.TableName

                ' Columns.Count comes from the table just bound, so the binding must come before
                ' this loop.
                For lColumna = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(lColumna).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowFilter = False
                .AllowSort = False

                .Width = 300


                ' Hidden display columns are still part of the bound data, so PreviewKeyDown can
                ' read the lookup column by name even when it is not shown.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False

                .Splits(0).DisplayColumns(1).Width = 300

                .Columns(1).Caption = "Proveedor"
                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True

            End With

        Catch ex As Exception
            ' The original exception is kept as InnerException.
            Throw New Exception("Error al tratar de configurar el grid de consulta rapida de proveedores", ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears the carriers table and fills it again. The panel opens only when
    ''' FillDataTelefonicasLDI returns True; otherwise a warning is shown and the panel stays
    ''' hidden.
    ''' </summary>
    Private Sub btnConfiguracionTAE_LDI_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfiguracionTAE_LDI.Click
        Try
            ' Clearing first means the table holds only what this fill returns, not rows left from
            ' an earlier opening.
            ldtTelefonicasLDI.Clear()
            If lClsConfiguracionGeneral.FillDataTelefonicasLDI(ldtTelefonicasLDI) Then
                pnlTelefonicasLDI.Visible = True
                ' CerrarPantallaEsc is set to False only when the panel is shown.
                CerrarPantallaEsc = False
            Else
                mostrarMensaje("No hay Telefonicas registradas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Outcomes: with no changes, the panel just closes. With changes that fail validation, nothing
    ''' happens and the panel stays open. With a successful save, the transaction is committed, a
    ''' message is shown and the panel closes. When the save returns False, the transaction is
    ''' rolled back and the panel stays open.
    ''' </summary>
    Private Sub btnTelefonicasLDIAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelefonicasLDIAceptar.Click
        Dim lResultado As Boolean

        Try
            If cambiosTelefonicasLDI() Then
                If validaDatosTelefonicas() Then
                    lcnConexion.BeginTran()
                    ' The save runs inside the transaction begun on the line above, so a commit or
                    ' rollback must follow on every path.
                    lResultado = lClsConfiguracionGeneral.GuardarConfiguracionTelefonicas(3, ldtTelefonicasLDI)
                    If lResultado Then
                        lcnConexion.CommitTran()
                        mostrarMensaje(mensajes.msgInserccion)
                        pnlTelefonicasLDI.Visible = False
                    Else
                        lcnConexion.RollbackTran()
                    End If
                End If
            Else
                pnlTelefonicasLDI.Visible = False
            End If
        Catch ex As Exception
            ' A save that throws is undone here before the error is shown.
            lcnConexion.RollbackTran()
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the table's rows rather than saving them, so the next opening starts from what
    ''' btnConfiguracionTAE_LDI_Click loads again.
    ''' </summary>
    Private Sub btnTelefonicasLDICancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTelefonicasLDICancelar.Click
        Try
            ldtTelefonicasLDI.Rows.Clear()
            pnlTelefonicasLDI.Visible = False
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdTelefonicasLDI_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdTelefonicasLDI.KeyDown
        Try
            Select Case e.KeyCode
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Column 2 is passed "." and column 3 an empty string, so CampoNumerico checks the two columns
    ''' with different extra characters. Keys typed in any other column go unchecked.
    ''' </summary>
    Private Sub grdTelefonicasLDI_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdTelefonicasLDI.KeyPress
        Try
            Select Case grdTelefonicasLDI.Col
                Case 2
                    lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, ".")
                Case 3
                    lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the form's shared txtConsulta_KeyDown handling for this box.
    ''' </summary>
    Private Sub txtNombreProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombreProveedor.KeyDown
        Try
            Me.txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the shared txtConsulta_KeyPress first. Only a "?" key opens the supplier lookup.
    ''' </summary>
    Private Sub txtNombreProveedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombreProveedor.KeyPress
        Dim lclsProveedor As ModuloCatalogos.Proveedores
        Dim lIndice As Integer
        Dim ldtListadoProveedores As ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable

        Try
            lclsProveedor = New ModuloCatalogos.Proveedores(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.Consulta)
            ldtListadoProveedores = New ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable

            Call Me.txtConsulta_KeyPress(sender, e)

            If e.KeyChar = "?" Then
                ' PreviewKeyDown reads the column named in GridConsultaRapidaColumnaBusqueda from
                ' the selected row on Enter. EntradaDatosConsultaRapida records which control
                ' opened the lookup.
                GridConsultaRapidaColumnaBusqueda = "codigoProveedor"
                GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                EntradaDatosConsultaRapida = sender.Name

                ' If FillDataListado returns False, ldtProveedoresListado is not cleared, so the
                ' grid opens with the rows from the previous lookup.
                If lclsProveedor.FillDataListado() Then
                    ldtProveedoresListado.Clear()
                    For lIndice = 0 To lclsProveedor.prListadoDT.Rows.Count - 1
                        ' ImportRow copies each row into the form's own table, so the grid is
                        ' bound to ldtProveedoresListado and not to the lookup object's table.
                        ldtProveedoresListado.ImportRow(lclsProveedor.prListadoDT(lIndice))
                    Next
                End If
                GridConsultaRapidaDT = ldtProveedoresListado

                ' Setting DataSource to Nothing first makes configuraGridProveedores rebuild the
                ' grid's columns from the refilled table.
                grdConsultaRapida.DataSource = Nothing
                configuraGridProveedores()

                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                ' Row 0 is selected so that pressing Enter without moving picks the first
                ' supplier. Focus then goes back to the text box so typing can continue.
                grdConsultaRapida.Row = 0

                sender.Focus()
                ' sender is an Object, so Focus, SelectionStart and Text are late-bound. The caret
                ' goes after the trimmed text; for "ab " it lands at 2.
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception

            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on Enter. Empty text calls Limpiar. When the lookup grid is visible, the code in
    ''' the current row decides the result: a supplier that loads is selected and its layout
    ''' fetched, a code that fails to load resets the box, and an empty code selects the text.
    ''' </summary>
    Private Sub txtNombreProveedor_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreProveedor.PreviewKeyDown
        Dim lValor As String

        Try
            lValor = ""
            With CType(sender, C1.Win.C1Input.C1TextBox)
                If e.KeyCode = Keys.Enter Then
                    If .Text = "" Then
                        Limpiar()
                    Else
                        If grdConsultaRapida.Visible = True Then
                            lValor = ""
                            ' Text is known to be non-empty here, so Substring(0, 1) cannot fail;
                            ' both branches read the same cell.
                            If .Text.Substring(0, 1) = "?" Then
                                'Si solo trae el ?, trae el dato seleccionado del film
                                grdConsultaRapida.Focus()
                                lValor = CType(grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda), String)
                            Else
                                lValor = CType(grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda), String)
                            End If
                            ' Set to False for both the found and not-found outcomes.
                            AvanzarControlEnter = False
                            If Not lValor = "" Then
                                ' CInt throws on a non-numeric code; the outer Catch shows that as
                                ' a message.
                                If lclsProveedores.FillData(CInt(lValor)) Then
                                    lCodigoProveedor = CInt(lValor)
                                    ' While lAbortaChange is True, txtNombreProveedor_TextChanged
                                    ' exits at once, so writing the name does not run the shared
                                    ' change handling. It is reset right after.
                                    lAbortaChange = True
                                    txtNombreProveedor.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.nombreProveedor)
                                    ' Tag keeps the accepted supplier name alongside the Value.
                                    txtNombreProveedor.Tag = txtNombreProveedor.Text
                                    lAbortaChange = False
                                    txtConsulta.Focus()
                                    grdConsultaRapida.Visible = False
                                    ' Limpiar runs before the layout is fetched, so whatever it
                                    ' resets cannot undo the loaded layout.
                                    Limpiar()

                                    'AQUI SE LLAMA A LA TRAE DATOS
                                    lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, lDSConfiguracion, 1)
                                    ' TraeDatosLayOut runs after FillDataLayOut has filled
                                    ' lDSConfiguracion for this branch and supplier.
                                    TraeDatosLayOut()
                                    ' The Del/Al columns of the layout grids become editable only
                                    ' once a supplier has loaded.
                                    BloqueColumnasGrid(False)

                                Else
                                    ' Unknown code: the supplier goes back to 0, the name is
                                    ' cleared with the TextChanged guard set, and the layout
                                    ' columns are locked again.
                                    lCodigoProveedor = 0
                                    lAbortaChange = True
                                    txtNombreProveedor.Value = ""
                                    txtNombreProveedor.Tag = ""
                                    lAbortaChange = False
                                    txtNombreProveedor.Enabled = True
                                    txtNombreProveedor.Focus()
                                    BloqueColumnasGrid(True)
                                End If

                            Else
                                ' No code in the selected row, so the text is selected for
                                ' retyping.
                                .SelectAll()
                            End If
                            .Focus()
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The guard stops this handler while the code writes the name itself.
    ''' </summary>
    Private Sub txtNombreProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombreProveedor.TextChanged
        Try
            If lAbortaChange Then Exit Sub

            Call Me.txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Clears and seeds six layout tables with fixed rows: 0, a field label and two empty strings
    ''' for the Del and Al columns. Counts: 3 price-change, 5 order-price, 9 offer, 11 invoice, 7
    ''' catalogue and 4 credit-note rows. Each grid gets a dotted cell marquee, and all value
    ''' columns end locked.
    ''' </summary>
    Public Sub ConfiguraGridsLayOuts()
        Try
            ConfiguracionGeneralDS.CambioPreciosGridDT.Clear()
            ConfiguracionGeneralDS.CambioPreciosGridDT.AddCambioPreciosGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.CambioPreciosGridDT.AddCambioPreciosGridDTRow(0, "Descripción", "", "")
            ConfiguracionGeneralDS.CambioPreciosGridDT.AddCambioPreciosGridDTRow(0, "Precio Público", "", "")
            ' AcceptChanges marks the seeded rows as unchanged, so later change tracking on these
            ' tables shows only the user's edits.
            ConfiguracionGeneralDS.CambioPreciosGridDT.AcceptChanges()
            grdCambioPrecios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            ConfiguracionGeneralDS.PreciosPedidosGridDT.Clear()
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AddPreciosPedidosGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AddPreciosPedidosGridDTRow(0, "Producto", "", "")
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AddPreciosPedidosGridDTRow(0, "Precio Farmacia", "", "")
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AddPreciosPedidosGridDTRow(0, "Descuento Financiero", "", "")
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AddPreciosPedidosGridDTRow(0, "Antibiótico", "", "")
            ConfiguracionGeneralDS.PreciosPedidosGridDT.AcceptChanges()
            grdPreciosPedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder


            ConfiguracionGeneralDS.PreciosOfertasGridDT.Clear()
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Zona", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Producto", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Precio Farmacia", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Descuento Oferta", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Piezas con Cargo", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Piezas sin Cargo", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Descuento Financiero", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AddPreciosOfertasGridDTRow(0, "Antibiótico", "", "")
            ConfiguracionGeneralDS.PreciosOfertasGridDT.AcceptChanges()
            grdOfertasPedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            ConfiguracionGeneralDS.FacturasGridDT.Clear()
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "No. Factura", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Cliente", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Fecha", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Precio Farmacia", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Piezas con Cargo", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Piezas sin Cargo", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Tasa IVA", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Descuento Oferta", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Descuento Financiero", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AddFacturasGridDTRow(0, "Folio Pedido", "", "")
            ConfiguracionGeneralDS.FacturasGridDT.AcceptChanges()
            grdFacturas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            ConfiguracionGeneralDS.CatalogoGridDT.Clear()
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Descripción", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Aplica IVA", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Costo (Precio Farmacia)", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Precio Máximo al Público", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Seguimiento", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AddCatalogoGridDTRow(0, "Caducidad", "", "")
            ConfiguracionGeneralDS.CatalogoGridDT.AcceptChanges()
            grdCatalogo.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            ConfiguracionGeneralDS.BonificacionNCGridDT.Clear()
            ConfiguracionGeneralDS.BonificacionNCGridDT.AddBonificacionNCGridDTRow(0, "Código EAN", "", "")
            ConfiguracionGeneralDS.BonificacionNCGridDT.AddBonificacionNCGridDTRow(0, "Bonificación (%)", "", "")
            ConfiguracionGeneralDS.BonificacionNCGridDT.AddBonificacionNCGridDTRow(0, "Grupo", "", "")
            ConfiguracionGeneralDS.BonificacionNCGridDT.AddBonificacionNCGridDTRow(0, "Cod. Principal", "", "")
            ConfiguracionGeneralDS.BonificacionNCGridDT.AcceptChanges()
            grdNotasCreditoRecip.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            ' The grids start locked until PreviewKeyDown loads a supplier and calls
            ' BloqueColumnasGrid(False).
            Me.BloqueColumnasGrid(True)

        Catch ex As Exception
            ' Errors are shown here instead of rethrown, including the wrapped exception from
            ' BloqueColumnasGrid.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets Locked on display columns 2 and 3 of all six layout grids: True locks them, False
    ''' unlocks them. Columns 0 and 1 are left as they are. Each grid must already have at least
    ''' four display columns.
    ''' </summary>
    Public Sub BloqueColumnasGrid(ByVal Bloquear As Boolean)
        Try
            With grdCambioPrecios
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

            With grdPreciosPedido
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

            With grdOfertasPedido
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

            With grdFacturas
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

            With grdCatalogo
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

            With grdNotasCreditoRecip
                .Splits(0).DisplayColumns(2).Locked = Bloquear
                .Splits(0).DisplayColumns(3).Locked = Bloquear
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de bloquear/desbloquear las columnas de los grid de LayOut", ex)
        End Try
    End Sub


#Region "Grid Configuracion Gastos"
    ''' <summary>
    ''' Applies the common grid settings and empties configuracionGastosDT. It fills the table only
    ''' when a year has been typed, and shows message 266 when the fill returns no rows. With no
    ''' year, the table stays empty and focus goes to the year box.
    ''' </summary>
    Private Sub configuraGridConfiguracionGastos()

        Try
            With grdConfiguracionGastos
                CaracteristicasTrueBDGrid(grdConfiguracionGastos)

                ConfiguracionGeneralDS.configuracionGastosDT.Clear()

                ' The format adds thousands separators and two decimals; 12345.5 shows as
                ' "12,345.50".
                .Columns(colConfiguracionGastos.monto).NumberFormat = "##,##0.00"

                .Splits(0).DisplayColumns(colConfiguracionGastos.monto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far


                .Splits(0).DisplayColumns(colConfiguracionGastos.monto).AllowSizing = False
                .Splits(0).DisplayColumns(colConfiguracionGastos.descripcionGasto).AllowSizing = False
                If txtAnoConfiguracionGastos.Text.Trim <> "" Then

                    ' The combo's SelectedIndex is shifted by one: the first item sends 1, and no
                    ' selection (-1) sends 0. The year is passed as text.
                    lClsConfiguracionGeneral.FillDataConfiguracionGastos(lSucursales.prCodigoSucursal, txtAnoConfiguracionGastos.Text, cboConfiguracionGastos.SelectedIndex + 1, ConfiguracionGeneralDS.configuracionGastosDT, 0)

                    If ConfiguracionGeneralDS.configuracionGastosDT.Rows.Count = 0 Then
                        mostrarMensaje(266)
                    End If
                Else
                    mostrarMensaje("Proporcione un año", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtAnoConfiguracionGastos.Focus()
                    txtAnoConfiguracionGastos.SelectAll()
                End If
                ' The cells and the header of the amount column are both right-aligned, so the
                ' header sits above the numbers.
                .Splits(0).DisplayColumns(colConfiguracionGastos.monto).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de departamentos", ex)
        End Try

    End Sub
#End Region

#Region "Grid Catalago Gastos"
    ''' <summary>
    ''' Binds grdCatalagoGastos to ldtCatalagoGastos, hides idGasto and Modificar, and sets the
    ''' description column to 100 wide, captioned "Gasto". It then fills the expense catalogue and
    ''' locks display columns 0 and 2.
    ''' </summary>
    Private Sub configuraGridCatalagoGastos()

        Try
            With grdCatalagoGastos
                .DataSource = ldtCatalagoGastos
                .DataMember = ldtCatalagoGastos.TableName

                .Splits(0).DisplayColumns(ldtCatalagoGastos.idGastoColumn.ColumnName).Visible = False
                .Splits(0).DisplayColumns(ldtCatalagoGastos.ModificarColumn.ColumnName).Visible = False

                ' Cell edits in column 1 go through the txtGasto editor control.
                .Columns(1).Editor = txtGasto


                .Splits(0).DisplayColumns(ldtCatalagoGastos.descripcionGastoColumn.ColumnName).Width = 100
                .Splits(0).DisplayColumns(ldtCatalagoGastos.descripcionGastoColumn.ColumnName).AllowSizing = False
                .Columns(ldtCatalagoGastos.descripcionGastoColumn.ColumnName).Caption = "Gasto"

                ConfiguracionGeneralDS.catalagoGastosDT.Clear()
                lClsConfiguracionGeneral.FillDataCatalagoGastos(ldtCatalagoGastos)
                .Splits(0).DisplayColumns(0).Locked = True
                ' Columns 0 and 2 are locked, so column 1 is the only one left editable.
                .Splits(0).DisplayColumns(2).Locked = True

                .Splits(0).DisplayColumns(1).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

                ' Unlike configuraGridConfiguracionGastos, the common settings are applied last
                ' here, so any property they also set overrides the values set above.
                CaracteristicasTrueBDGrid(grdCatalagoGastos)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de Configuración de Gastos", ex)
        End Try


    End Sub
#End Region


    ''' <summary>
    ''' Rebinds grdCambioPrecios to its seeded table. Column 0 is hidden, column 1 is locked as
    ''' "Dato" at 270 wide, and columns 2 and 3 become "Del" and "Al" at 90 wide each.
    ''' </summary>
    Private Sub ConfiguraGrids()
        Dim lColumna As Integer
        Try
            With grdCambioPrecios
                ' Clearing DataSource first makes the grid rebuild its columns from the table.
                .DataSource = Nothing
                .DataSource = ConfiguracionGeneralDS.CambioPreciosGridDT
                .DataMember = ConfiguracionGeneralDS.CambioPreciosGridDT.TableName

                For lColumna = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(lColumna).AllowSizing = False
                Next

                ' AllowUpdate is not turned off, so cells in Del and Al can be edited whenever
                ' BloqueColumnasGrid has unlocked them.
                .AllowAddNew = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowSort = False

                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(1).Width = 270

                .Columns(1).Caption = "Dato"
                .Splits(0).DisplayColumns(2).Width = 90
                .Columns(2).Caption = "Del"

                .Splits(0).DisplayColumns(3).Width = 90
                .Columns(3).Caption = "Al"

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder

            End With

        Catch ex As Exception
            ' Wrapped and rethrown, so the caller's handler reports it.
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

End Class
