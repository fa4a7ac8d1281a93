' Builds and drives the inventory-count screen. The constructor creates the data tables and
' business objects, positions the two panels and loads the list headers into
' InventarioSelectivoDS1. CambiaListado and CargaListado pick one header from that table, either
' by position or by folio, and copy it into ldtListadoCab. They then fetch its detail lines into a
' fresh dataset and rebind grdMovimientos through FormatoGridListadoDet before calling Calculos
' and Movimientos. lNumeroListado and lTotal carry the position and the total-list flag between
' calls, and Limpiar resets lTotal. When no headers exist, both loaders return the screen to the
' list panel and reload the headers.
Imports Torvavan.ConexionSQL
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1List
Imports ModuloCatalogos
Imports ModuloInventarios
Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase

    Dim lContador As Int32 = 0
    ''' <summary>
    ''' Zero-based position in the header table of InventarioSelectivoDS1 used by the next load.
    ''' Each load adds one to it after showing a header, so repeated CambiaListado calls walk the
    ''' headers in order.
    ''' </summary>
    Dim lNumeroListado As Integer = 0


    Dim lRutaArchivo As String = ""

    Dim totalProductos As Int64 = 0

    ''' <summary>
    ''' The base constructor runs outside the Try, so only failures after it get the form-specific
    ''' message. The tables created here must exist before Nuevo, FormatoGridListadoDet and the
    ''' loaders touch them.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)

        Try
            InitializeComponent()

            ' Keeps the configuration passed in. Its branch code and lot/expiry flag drive the
            ' list queries and the grid layout, while lConfigGral is a separate instance built
            ' from the connection.
            lClsConfiguracionGeneral = cnf
            lclsDepartamentos = New Departamentos(cn)
            lConfigGral = New ConfiguracionGeneral(cn)
            lclsinventario = New Inventarios(cn)
            lclsInventarioSelectivo = New InventarioSelectivo(cn)
            lclsFolios = New Folios(cn)
            ldtSeleccionadosAuxiliar = New InventarioSelectivoDS.catProductosSeleccionadosDTDataTable
            lclsProductos = New Productos(cn)

            ldtListadoCab = New InventarioSelectivoDS.invListadosInventarioCabDTDataTable
            ldtListadoDet = New InventarioSelectivoDS.invListadosInventarioDetDTDataTable
            ldtConteo = New InventarioSelectivoDS.ConteoDTDataTable
            ' Has the same columns as ldtListadoDet.
            ldtProductosAjustados = New InventarioSelectivoDS.invListadosInventarioDetDTDataTable

            ' Starts on the list-selection panel with the capture panel hidden. The loaders
            ' restore this same arrangement when no headers are found.
            pnlListadoInventario.Visible = True
            pnlListadoInventario.Top = 43
            pnlListadoInventario.Left = 93

            pnlCaptura.Visible = False
            pnlCaptura.Top = 35
            pnlCaptura.Left = 0

            btnRangoPrecios.Font = New Font("Arial", 10)
            btnMasVendidos.Font = New Font("Arial", 10)
            btnDepartamento.Font = New Font("Arial", 10)
            rbInventarioSelectivo.Font = New Font("Arial", 10)
            rbInventarioTotal.Font = New Font("Arial", 10)
            rbInventarioPendiente.Font = New Font("Arial", 10)

            '-------------------------------------------
            Nuevo()
            MuestraEtiquetaResaltada(lblEntradas, AlineacionTexto.Derecha)
            MuestraEtiquetaResaltada(lblSalidas, AlineacionTexto.Derecha)
            '-------------------------------------------
            lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, System.DateTime.Now, _
                                                       Date.Now.Year, 3, Me.InventarioSelectivoDS1)

            ' The pending-inventory option is enabled only when at least one header came back,
            ' since both loaders index into those header rows.
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                Me.rbInventarioPendiente.Enabled = False
            Else
                Me.rbInventarioPendiente.Enabled = True
            End If

        Catch ex As Exception
            ' Wraps any setup failure, keeping the original as the inner exception, so callers see
            ' a single construction error.
            Throw New Exception("Error al tratar de instanciar el formulario de toma de inventario", ex)
        End Try
    End Sub

    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the search controls to their defaults: total inventory, empty price range, no
    ''' department list, the current date on both pickers and the rb10 option. It also blanks the
    ''' three labels.
    ''' </summary>
    Private Sub Limpiar()
        Try
            Me.rbInventarioTotal.Checked = True
            Me.txtPrecioFin.Value = ""
            Me.txtPrecioInicio.Value = ""
            Me.cboDepartamento.DataSource = Nothing

            Me.dtpFin.Value = System.DateTime.Now
            Me.dtpInicio.Value = System.DateTime.Now
            Me.rb10.Checked = True

            Me.lblEntradas.Text = ""
            Me.lblSalidas.Text = ""
            Me.lblListado.Text = ""

            ' With lTotal set, the next folio search in CambiaListado or CargaListado takes the
            ' matching header itself rather than the one before it.
            lTotal = True
            lAbortaChangeRdbTotal = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reloads departments and rebinds the combo only when fillData reports success. Otherwise the
    ''' combo keeps whatever source it already had.
    ''' </summary>
    Private Sub llenaCombo()
        Try
            If lclsDepartamentos.fillData() Then
                ' Unbinding first lets configuraCombo bind the refreshed table and reapply its
                ' column settings from scratch.
                cboDepartamento.DataSource = Nothing
                configuraCombo()
            Else : Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the department table with the code as value and the description as the only visible
    ''' column. Column names are read from the typed table, so the binding follows its schema.
    ''' </summary>
    Private Sub configuraCombo()
        Try
            Dim lCodigo As String = lclsDepartamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
            Dim lDepartamento As String = lclsDepartamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
            Dim lDias As String = lclsDepartamentos.prDepartamentosDT.diasInventarioColumn.ColumnName
            Dim lModificar As String = lclsDepartamentos.prDepartamentosDT.ModificarColumn.ColumnName
            With cboDepartamento
                .DataSource = lclsDepartamentos.prDepartamentosDT
                .ValueMember = lCodigo
                .DisplayMember = lDepartamento
                .Splits(0).DisplayColumns(lCodigo).Visible = False
                .Splits(0).DisplayColumns(lDias).Visible = False
                .Splits(0).DisplayColumns(lModificar).Visible = False
                ' Makes the description column fill the combo, 3 pixels narrower than the control;
                ' for example, a 200-pixel combo gets a 197-pixel column. Because sizing is
                ' disabled, the user cannot change it.
                .Splits(0).DisplayColumns(lDepartamento).Width = .Width - 3
                .Splits(0).DisplayColumns(lDepartamento).AllowSizing = False
                .Columns(lDepartamento).Caption = "Descripción"
                .AutoCompletion = True
                ' LimitToList together with AutoCompletion means typed text can only settle on an
                ' existing department.
                .LimitToList = True
                .SuperBack = True
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds grdMovimientos to the current ldtListadoDet and lays out its columns. The loaders
    ''' replace ldtListadoDet with a new table and then call this again, so the grid always points
    ''' at the table being edited.
    ''' </summary>
    Private Sub FormatoGridListadoDet()
        Try
            With Me.grdMovimientos
                .DataSource = ldtListadoDet
                .DataMember = ldtListadoDet.TableName

                ' The shared grid settings are applied first, so any of these properties they
                ' touch are overridden by the values set below.
                CaracteristicasTrueBDGrid(grdMovimientos)

                .AllowAddNew = True
                .AllowColMove = False
                .AllowDelete = True
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True
                .MarqueeStyle = MarqueeEnum.HighlightCell

                ' Maps each grid column, addressed by the lC name fields, to its column in the
                ' detail table, taking the column names from the typed table.
                .Columns(lCfolioListado).DataField = ldtListadoDet.folioListadoColumn.ColumnName
                .Columns(lCcodigoProducto).DataField = ldtListadoDet.codigoProductoColumn.ColumnName
                .Columns(lCrenglon).DataField = ldtListadoDet.renglonColumn.ColumnName
                .Columns(lCcodigoRelacionado).DataField = ldtListadoDet.codigoRelacionadoColumn.ColumnName
                .Columns(lCdescripcionProducto).DataField = ldtListadoDet.descripcionProductoColumn.ColumnName
                .Columns(lCnumeroLote).DataField = ldtListadoDet.numeroLoteColumn.ColumnName
                .Columns(lCfechaCaducidad).DataField = ldtListadoDet.fechaCaducidadColumn.ColumnName
                .Columns(lCcostoPromedio).DataField = ldtListadoDet.costoPromedioColumn.ColumnName
                .Columns(lCexistenciaTeorica).DataField = ldtListadoDet.existenciaTeoricaColumn.ColumnName
                .Columns(lCexistenciaFisica).DataField = ldtListadoDet.existenciaFisicaColumn.ColumnName
                .Columns(lCunidad).DataField = ldtListadoDet.unidadColumn.ColumnName
                .Columns(lCAjuste).DataField = ldtListadoDet.AjusteColumn.ColumnName
                .Columns(lCTipoAjuste).DataField = ldtListadoDet.tipoAjusteColumn.ColumnName
                .Columns(lCNoLeido).DataField = ldtListadoDet.NoLeidoColumn.ColumnName
                .Columns(lCCapturaAbortada).DataField = ldtListadoDet.capturaAbortadaColumn.ColumnName
                .Columns(lCcodigoRelacionadoAnterior).DataField = ldtListadoDet.codigoRelacionadoAnteriorColumn.ColumnName
                .Columns(lCcodigoRelacionadoSiguiente).DataField = ldtListadoDet.codigoRelacionadoSiguienteColumn.ColumnName
                .Columns(lCcostoArchvo).DataField = ldtListadoDet.costoArchivoColumn.ColumnName

                ' Visible columns are code, description, system and counted quantities, adjustment
                ' and adjustment type, plus lot and expiry when the configuration asks for them.
                .Splits(0).DisplayColumns(lCfolioListado).Visible = False
                .Splits(0).DisplayColumns(lCcodigoProducto).Visible = False
                .Splits(0).DisplayColumns(lCrenglon).Visible = False
                .Splits(0).DisplayColumns(lCcodigoRelacionado).Visible = True
                .Splits(0).DisplayColumns(lCdescripcionProducto).Visible = True

                .Splits(0).DisplayColumns(lCcostoPromedio).Visible = False
                .Splits(0).DisplayColumns(lCexistenciaTeorica).Visible = True
                .Splits(0).DisplayColumns(lCexistenciaFisica).Visible = True
                .Splits(0).DisplayColumns(lCunidad).Visible = False
                .Splits(0).DisplayColumns(lCAjuste).Visible = True
                .Splits(0).DisplayColumns(lCTipoAjuste).Visible = True

                .Splits(0).DisplayColumns(lCNoLeido).Visible = False
                .Splits(0).DisplayColumns(lCCapturaAbortada).Visible = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoAnterior).Visible = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoSiguiente).Visible = False
                .Splits(0).DisplayColumns(lCcostoArchvo).Visible = False

                ' When lot and expiry are not requested, both columns are hidden, and the
                ' description width below grows from 160 to 340 to use the space.
                If lClsConfiguracionGeneral.prPedirLoteCaducidad = False Then
                    .Splits(0).DisplayColumns(lCnumeroLote).Visible = False
                    .Splits(0).DisplayColumns(lCfechaCaducidad).Visible = False
                End If

                .Splits(0).DisplayColumns("caducidad").Visible = False 'oculto para que siempre grabe
                .Splits(0).DisplayColumns("agregado").Visible = False 'oculto para que siempre grabe

                ' Description, system quantity, adjustment and adjustment type are read-only.
                ' Counted quantity, lCexistenciaFisica, is left editable for the count.
                .Splits(0).DisplayColumns(lCdescripcionProducto).Locked = True
                .Splits(0).DisplayColumns(lCcostoPromedio).Locked = False
                .Splits(0).DisplayColumns(lCexistenciaTeorica).Locked = True
                .Splits(0).DisplayColumns(lCAjuste).Locked = True
                .Splits(0).DisplayColumns(lCTipoAjuste).Locked = True
                .Splits(0).DisplayColumns(lCNoLeido).Locked = True


                ' Turning off sizing on every column keeps the widths set below fixed for the
                ' user.
                .Splits(0).DisplayColumns(lCfolioListado).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoProducto).AllowSizing = False
                .Splits(0).DisplayColumns(lCrenglon).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoRelacionado).AllowSizing = False
                .Splits(0).DisplayColumns(lCdescripcionProducto).AllowSizing = False
                .Splits(0).DisplayColumns(lCnumeroLote).AllowSizing = False
                .Splits(0).DisplayColumns(lCfechaCaducidad).AllowSizing = False
                .Splits(0).DisplayColumns(lCcostoPromedio).AllowSizing = False
                .Splits(0).DisplayColumns(lCexistenciaTeorica).AllowSizing = False
                .Splits(0).DisplayColumns(lCexistenciaFisica).AllowSizing = False
                .Splits(0).DisplayColumns(lCunidad).AllowSizing = False
                .Splits(0).DisplayColumns(lCAjuste).AllowSizing = False
                .Splits(0).DisplayColumns(lCTipoAjuste).AllowSizing = False
                .Splits(0).DisplayColumns(lCNoLeido).AllowSizing = False
                .Splits(0).DisplayColumns(lCCapturaAbortada).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoAnterior).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoSiguiente).AllowSizing = False
                .Splits(0).DisplayColumns(lCcostoArchvo).AllowSizing = False

                .Splits(0).DisplayColumns(lCcodigoRelacionado).Width = 120
                If lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                    .Splits(0).DisplayColumns(lCdescripcionProducto).Width = 160
                Else
                    .Splits(0).DisplayColumns(lCdescripcionProducto).Width = 340
                End If

                .Splits(0).DisplayColumns(lCexistenciaTeorica).Width = 90
                .Splits(0).DisplayColumns(lCexistenciaFisica).Width = 90
                .Splits(0).DisplayColumns(lCAjuste).Width = 90
                .Splits(0).DisplayColumns(lCTipoAjuste).Width = 80

                .Splits(0).DisplayColumns(lCnumeroLote).Width = 100
                .Splits(0).DisplayColumns(lCfechaCaducidad).Width = 100

                .Columns(lCcodigoRelacionado).Caption = "Código"
                .Columns(lCdescripcionProducto).Caption = "Descripción"
                .Columns(lCnumeroLote).Caption = "Lote"
                .Columns(lCfechaCaducidad).Caption = "Fecha Caducidad"
                .Columns(lCexistenciaTeorica).Caption = "Piezas Sistema"
                .Columns(lCexistenciaFisica).Caption = "Piezas Contadas"
                .Columns(lCAjuste).Caption = "Ajuste"
                .Columns(lCTipoAjuste).Caption = ""

                ' Quantities show thousands separators and up to three decimals with no trailing
                ' zeros. For example, 1234.5 shows as 1,234.5 and 0 shows as 0.
                .Splits(0).DisplayColumns(lCexistenciaTeorica).DataColumn.NumberFormat = "###,##0.###"
                .Splits(0).DisplayColumns(lCexistenciaFisica).DataColumn.NumberFormat = "###,##0.###"
                .Splits(0).DisplayColumns(lCAjuste).DataColumn.NumberFormat = "###,##0.###"

                ' The picker and the grid column use the same format, so expiry is both edited and
                ' shown as a month abbreviation and a four-digit year.
                dtpFechaCaducidad.Format = DateTimePickerFormat.Custom
                dtpFechaCaducidad.CustomFormat = "MMM/yyyy"

                .Columns(lCfechaCaducidad).NumberFormat = "MMM/yyyy"
                ' Expiry cells are edited through dtpFechaCaducidad instead of a text box.
                .Columns(lCfechaCaducidad).Editor = dtpFechaCaducidad

                ' The code column accepts at most 13 characters.
                .Splits(0).DisplayColumns(lCcodigoRelacionado).DataColumn.DataWidth = 13
                ' Counted quantity accepts at most 8 typed characters.
                .Splits(0).DisplayColumns(lCexistenciaFisica).DataColumn.DataWidth = 8

                ' The lot column accepts at most 15 characters.
                .Splits(0).DisplayColumns(lCnumeroLote).DataColumn.DataWidth = 15
                .Splits(0).DisplayColumns(lCnumeroLote).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                .Splits(0).DisplayColumns(lCnumeroLote).Style.HorizontalAlignment = AlignHorzEnum.Center

                .Splits(0).DisplayColumns(lCAjuste).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Justify
                .Splits(0).DisplayColumns(lCAjuste).Style.HorizontalAlignment = AlignHorzEnum.Justify

                .Splits(0).DisplayColumns(lCTipoAjuste).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                .Splits(0).DisplayColumns(lCTipoAjuste).Style.HorizontalAlignment = AlignHorzEnum.Center


            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de productos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the header at lNumeroListado, or the one located through lFolio. It loads that
    ''' header's detail lines, refreshes the grid and the count, and then advances lNumeroListado so
    ''' the next call moves on. If InventarioSelectivoDS1 has no headers, it returns to the list
    ''' panel instead.
    ''' </summary>
    Public Sub CambiaListado()
        Try

            ' A new dataset on each call keeps detail rows from an earlier list out of the new
            ' one.
            Dim dsListado As InventarioSelectivoDS = New InventarioSelectivoDS

            ldtListadoCab.Clear()
            ldtListadoDet.Clear()
            ldtConteo.Clear()

            ' The Finally block restores the default cursor whether the load succeeds or fails.
            Me.Cursor = Cursors.WaitCursor

            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then

                ' Wraps to the first header once the position passes the end; for example, with 3
                ' headers a position of 3 becomes 0.
                If lNumeroListado >= InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count Then
                    lNumeroListado = 0
                End If

                Dim lIndice As Integer = 0

                ' A non-empty lFolio moves the position to that folio's header. When lTotal is
                ' set, the match itself is used and lTotal is cleared. Otherwise the header before
                ' the match is used, unless the counter is still 0 or the match is the first header.
                If lFolio.ToString.Trim.Length > 0 Then
                    For lIndice = 0 To InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count - 1

                        ' For example, take headers at positions 0 to 2, with lFolio matching
                        ' position 2, lTotal False and lNumeroListado 1. The position becomes 1,
                        ' the header at 1 is loaded, and the counter then moves to 2.
                        If InventarioSelectivoDS1.invListadosInventarioCabDT(lIndice).folioListado = lFolio Then
                            If lTotal Then
                                lNumeroListado = lIndice
                                lTotal = False
                            Else
                                If lNumeroListado = 0 OrElse lIndice = 0 Then
                                    lNumeroListado = lIndice
                                Else
                                    lNumeroListado = lIndice - 1
                                End If
                            End If

                            Exit For
                        End If
                    Next
                End If

                Dim lFolioActual As String
                ' Copies the chosen header into ldtListadoCab, so row 0 of that table is the
                ' current list and its folio drives the detail query.
                With InventarioSelectivoDS1.invListadosInventarioCabDT(lNumeroListado)
                    ldtListadoCab.AddinvListadosInventarioCabDTRow(.folioListado, .codigoSucursal, .descripcionListado, .fecha, .tipoListado,
                                                                  .precioInicial, .precioFinal, .codigoDepartamento, .fechaInicial,
                                                                  .fechaFinal, .cantidadArticulosMostrar, .estatus)
                    lFolioActual = .folioListado
                    ' A list of type T sets lTotal, which changes how the next folio search picks
                    ' its position.
                    If .tipoListado = "T" Then
                        lTotal = True
                    Else
                        lTotal = False
                    End If
                End With

                ' Fetches the detail lines for the current folio into the local dataset, leaving
                ' InventarioSelectivoDS1 holding only the headers.
                lclsInventarioSelectivo.fnFillDataListados(ldtListadoCab.Item(0).folioListado, lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, _
                                                                  System.DateTime.Now, Date.Now.Year, 4, dsListado)

                Me.ldtListadoDet.Clear()

                ' The grid is unbound before ldtListadoDet is replaced by a copy of the fetched
                ' lines, then rebound through FormatoGridListadoDet. With no detail rows, the grid
                ' stays on the cleared table.
                If dsListado.invListadosInventarioDetDT.Rows.Count > 0 Then
                    grdMovimientos.DataSource = Nothing
                    ldtListadoDet = CType(dsListado.invListadosInventarioDetDT.Copy, InventarioSelectivoDS.invListadosInventarioDetDTDataTable)
                    FormatoGridListadoDet()
                End If

                ' Clears any column filter left from the previous list, so every line of the new
                ' one shows.
                For i As Integer = 0 To grdMovimientos.Columns.Count - 1
                    grdMovimientos.Columns(i).FilterText = ""
                Next

                ' Marks every loaded line as unchanged, so later row states reflect only edits
                ' made during the count.
                Me.ldtListadoDet.AcceptChanges()

                Me.lblListado.Text = lFolioActual

                ' Advanced after display, so the next CambiaListado call shows the following
                ' header unless lFolio points elsewhere.
                lNumeroListado = lNumeroListado + 1

                'muestra el conteo
                Call Calculos()

                'pinta los FOLIOS AGREGADOS
                Call Movimientos()

            Else
                ' With no headers, the message is shown and the screen returns to the list panel.
                ' Limpiar resets the fields, and the headers are reloaded so the pending option
                ' matches the current data.
                mostrarMensaje(166)
                pnlCaptura.Visible = False
                pnlListadoInventario.Visible = True

                Nuevo()
                lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, System.DateTime.Now, _
                                                       Date.Now.Year, 3, Me.InventarioSelectivoDS1)

                If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                    Me.rbInventarioPendiente.Enabled = False
                Else
                    Me.rbInventarioPendiente.Enabled = True
                End If

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de moverse entre los listados", ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads the list whose folio equals lFolioListado, following the same steps as CambiaListado,
    ''' and afterwards clears lFolio. It searches whenever headers exist and leaves grid filters and
    ''' the cursor as they are. If no header matches, the current lNumeroListado is used unchanged.
    ''' </summary>
    Public Sub CargaListado()
        Try

            Dim dsListado As InventarioSelectivoDS = New InventarioSelectivoDS

            Me.ldtListadoCab.Clear()
            Me.ldtListadoDet.Clear()
            Me.ldtConteo.Clear()


            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then

                Dim lIndice As Integer = 0

                For lIndice = 0 To InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count - 1

                    ' Uses the same position rule as CambiaListado. With lTotal set, the match is
                    ' taken and lTotal cleared; otherwise the previous header is taken, unless the
                    ' counter is 0 or the match is the first header.
                    If InventarioSelectivoDS1.invListadosInventarioCabDT(lIndice).folioListado = lFolioListado Then
                        If lTotal Then
                            lNumeroListado = lIndice
                            lTotal = False
                        Else
                            If lNumeroListado = 0 OrElse lIndice = 0 Then
                                lNumeroListado = lIndice
                            Else
                                lNumeroListado = lIndice - 1
                            End If
                        End If
                        Exit For
                    End If
                Next

                Dim lFolioActual As String
                With InventarioSelectivoDS1.invListadosInventarioCabDT(lNumeroListado)
                    ldtListadoCab.AddinvListadosInventarioCabDTRow(.folioListado, .codigoSucursal, .descripcionListado, .fecha, .tipoListado,
                                                                  .precioInicial, .precioFinal, .codigoDepartamento, .fechaInicial,
                                                                  .fechaFinal, .cantidadArticulosMostrar, .estatus)
                    lFolioActual = .folioListado
                    If .tipoListado = "T" Then
                        lTotal = True
                    Else
                        lTotal = False
                    End If
                End With

                lclsInventarioSelectivo.fnFillDataListados(ldtListadoCab.Item(0).folioListado, lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, _
                                                                  System.DateTime.Now, Date.Now.Year, 4, dsListado)

                Me.ldtListadoDet.Clear()

                ' As in CambiaListado, the grid is rebound only when detail lines came back.
                If dsListado.invListadosInventarioDetDT.Rows.Count > 0 Then
                    grdMovimientos.DataSource = Nothing
                    ldtListadoDet = CType(dsListado.invListadosInventarioDetDT.Copy, InventarioSelectivoDS.invListadosInventarioDetDTDataTable)
                    FormatoGridListadoDet()
                End If

                ' Loaded lines start unchanged, so only edits made afterwards show up as modified.
                Me.ldtListadoDet.AcceptChanges()

                Me.lblListado.Text = lFolioActual
                ' Clearing lFolio makes a following CambiaListado call advance by position instead
                ' of searching for a folio.
                lFolio = ""
                lNumeroListado = lNumeroListado + 1

                'muestra el conteo
                Call Calculos()

                'pinta los FOLIOS AGREGADOS
                Call Movimientos()

            Else
                ' Uses the same fallback as CambiaListado when there are no headers to load.
                mostrarMensaje(166)
                pnlCaptura.Visible = False
                pnlListadoInventario.Visible = True

                Nuevo()
                lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, System.DateTime.Now, _
                                                       Date.Now.Year, 3, Me.InventarioSelectivoDS1)

                If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                    Me.rbInventarioPendiente.Enabled = False
                Else
                    Me.rbInventarioPendiente.Enabled = True
                End If

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de moverse entre los listados", ex)
        End Try
    End Sub

End Class
