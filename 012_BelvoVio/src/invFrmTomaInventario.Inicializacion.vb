Imports Torvavan.ConexionSQL
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1List
Imports ModuloCatalogos
Imports ModuloInventarios
Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase

    Dim lContador As Int32 = 0
    Dim lNumeroListado As Integer = 0


    Dim lRutaArchivo As String = ""

    Dim totalProductos As Int64 = 0

    ''' <summary>
    ''' Panels, fonts and pickers are set up before the first header load, so the form already shows
    ''' the list-selection panel when the headers arrive.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)

        ' Any failure here is rethrown wrapped, with the original exception kept as the inner
        ' exception. Every method below except Limpiar does the same.
        Try
            InitializeComponent()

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
            ldtProductosAjustados = New InventarioSelectivoDS.invListadosInventarioDetDTDataTable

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

            ' The pending-list option stays usable only while at least one header row came back.
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                Me.rbInventarioPendiente.Enabled = False
            Else
                Me.rbInventarioPendiente.Enabled = True
            End If

        Catch ex As Exception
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

    Private Sub Limpiar()
        ' Exceptions raised while resetting the controls are swallowed, so Nuevo never reports a
        ' failure from here.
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

            lTotal = True
            lAbortaChangeRdbTotal = False

        Catch ex As Exception

        End Try

    End Sub

    Private Sub llenaCombo()
        Try
            ' When fillData returns False the combo is left as it is. After Limpiar that means it
            ' has no data source.
            If lclsDepartamentos.fillData() Then
                ' The combo is unbound before configuraCombo binds and lays out the department
                ' table again.
                cboDepartamento.DataSource = Nothing
                configuraCombo()
            Else : Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub

    Private Sub configuraCombo()
        Try
            ' Column names are read from the typed table, so the combo layout follows any column
            ' rename.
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
                .Splits(0).DisplayColumns(lDepartamento).Width = .Width - 3
                .Splits(0).DisplayColumns(lDepartamento).AllowSizing = False
                .Columns(lDepartamento).Caption = "Descripción"
                .AutoCompletion = True
                ' With LimitToList on, only a department present in the table can be selected.
                .LimitToList = True
                .SuperBack = True
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' This binds the grid to whatever table ldtListadoDet holds now. It must run again each time
    ''' that field is replaced by a new table.
    ''' </summary>
    Private Sub FormatoGridListadoDet()
        Try
            With Me.grdMovimientos
                .DataSource = ldtListadoDet
                .DataMember = ldtListadoDet.TableName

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

                ' Grid columns are mapped by position 0 to 17. The designer layout must provide at
                ' least these 18 columns, plus the ones named "caducidad" and "agregado" below.
                .Columns(0).DataField = ldtListadoDet.folioListadoColumn.ColumnName
                .Columns(1).DataField = ldtListadoDet.codigoProductoColumn.ColumnName
                .Columns(2).DataField = ldtListadoDet.renglonColumn.ColumnName
                .Columns(3).DataField = ldtListadoDet.codigoRelacionadoColumn.ColumnName
                .Columns(4).DataField = ldtListadoDet.descripcionProductoColumn.ColumnName
                .Columns(5).DataField = ldtListadoDet.numeroLoteColumn.ColumnName
                .Columns(6).DataField = ldtListadoDet.fechaCaducidadColumn.ColumnName
                .Columns(7).DataField = ldtListadoDet.costoPromedioColumn.ColumnName
                .Columns(8).DataField = ldtListadoDet.existenciaTeoricaColumn.ColumnName
                .Columns(9).DataField = ldtListadoDet.existenciaFisicaColumn.ColumnName
                .Columns(10).DataField = ldtListadoDet.unidadColumn.ColumnName
                .Columns(11).DataField = ldtListadoDet.AjusteColumn.ColumnName
                ' lCTipoAjuste, lCNoLeido, lCCapturaAbortada, lCcodigoRelacionadoAnterior and
                ' lCcostoArchvo are these grid column positions (12, 13, 14, 15, 17). Position 16
                ' has no constant.
                .Columns(lCTipoAjuste).DataField = ldtListadoDet.tipoAjusteColumn.ColumnName
                .Columns(lCNoLeido).DataField = ldtListadoDet.NoLeidoColumn.ColumnName
                .Columns(lCCapturaAbortada).DataField = ldtListadoDet.capturaAbortadaColumn.ColumnName
                .Columns(lCcodigoRelacionadoAnterior).DataField = ldtListadoDet.codigoRelacionadoAnteriorColumn.ColumnName
                .Columns(16).DataField = ldtListadoDet.codigoRelacionadoSiguienteColumn.ColumnName
                .Columns(lCcostoArchvo).DataField = ldtListadoDet.costoArchivoColumn.ColumnName

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(3).Visible = True
                .Splits(0).DisplayColumns(4).Visible = True

                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(8).Visible = True
                .Splits(0).DisplayColumns(9).Visible = True
                .Splits(0).DisplayColumns(10).Visible = False
                .Splits(0).DisplayColumns(11).Visible = True
                .Splits(0).DisplayColumns(lCTipoAjuste).Visible = True

                .Splits(0).DisplayColumns(lCNoLeido).Visible = False
                .Splits(0).DisplayColumns(lCCapturaAbortada).Visible = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoAnterior).Visible = False
                .Splits(0).DisplayColumns(16).Visible = False
                .Splits(0).DisplayColumns(lCcostoArchvo).Visible = False

                ' Lot and expiry columns are shown only when the configuration asks for them.
                If lClsConfiguracionGeneral.prPedirLoteCaducidad = False Then
                    .Splits(0).DisplayColumns(5).Visible = False
                    .Splits(0).DisplayColumns(6).Visible = False
                End If

                .Splits(0).DisplayColumns("caducidad").Visible = False 'oculto para que siempre grabe
                .Splits(0).DisplayColumns("agregado").Visible = False 'oculto para que siempre grabe

                ' Description, system quantity, adjustment and adjustment type are read-only.
                ' Counted quantity, column 9, is left editable for the count.
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(7).Locked = False
                .Splits(0).DisplayColumns(8).Locked = True
                .Splits(0).DisplayColumns(11).Locked = True
                .Splits(0).DisplayColumns(lCTipoAjuste).Locked = True
                .Splits(0).DisplayColumns(lCNoLeido).Locked = True


                .Splits(0).DisplayColumns(0).AllowSizing = False
                .Splits(0).DisplayColumns(1).AllowSizing = False
                .Splits(0).DisplayColumns(2).AllowSizing = False
                .Splits(0).DisplayColumns(3).AllowSizing = False
                .Splits(0).DisplayColumns(4).AllowSizing = False
                .Splits(0).DisplayColumns(5).AllowSizing = False
                .Splits(0).DisplayColumns(6).AllowSizing = False
                .Splits(0).DisplayColumns(7).AllowSizing = False
                .Splits(0).DisplayColumns(8).AllowSizing = False
                .Splits(0).DisplayColumns(9).AllowSizing = False
                .Splits(0).DisplayColumns(10).AllowSizing = False
                .Splits(0).DisplayColumns(11).AllowSizing = False
                .Splits(0).DisplayColumns(lCTipoAjuste).AllowSizing = False
                .Splits(0).DisplayColumns(lCNoLeido).AllowSizing = False
                .Splits(0).DisplayColumns(lCCapturaAbortada).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoRelacionadoAnterior).AllowSizing = False
                .Splits(0).DisplayColumns(16).AllowSizing = False
                .Splits(0).DisplayColumns(lCcostoArchvo).AllowSizing = False

                .Splits(0).DisplayColumns(3).Width = 120
                ' The description column gets the width the lot and expiry columns would otherwise
                ' take.
                If lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                    .Splits(0).DisplayColumns(4).Width = 160
                Else
                    .Splits(0).DisplayColumns(4).Width = 340
                End If

                .Splits(0).DisplayColumns(8).Width = 90
                .Splits(0).DisplayColumns(9).Width = 90
                .Splits(0).DisplayColumns(11).Width = 90
                .Splits(0).DisplayColumns(lCTipoAjuste).Width = 80

                .Splits(0).DisplayColumns(5).Width = 100
                .Splits(0).DisplayColumns(6).Width = 100

                .Columns(3).Caption = "Código"
                .Columns(4).Caption = "Descripción"
                .Columns(5).Caption = "Lote"
                .Columns(6).Caption = "Fecha Caducidad"
                .Columns(8).Caption = "Piezas Sistema"
                .Columns(9).Caption = "Piezas Contadas"
                .Columns(11).Caption = "Ajuste"
                .Columns(lCTipoAjuste).Caption = ""

                ' "###,##0.###" shows up to three decimals with thousands separators. For example,
                ' 1234.5 shows as 1,234.5 and 0 shows as 0.
                .Splits(0).DisplayColumns(8).DataColumn.NumberFormat = "###,##0.###"
                .Splits(0).DisplayColumns(9).DataColumn.NumberFormat = "###,##0.###"
                .Splits(0).DisplayColumns(11).DataColumn.NumberFormat = "###,##0.###"

                dtpFechaCaducidad.Format = DateTimePickerFormat.Custom
                dtpFechaCaducidad.CustomFormat = "MMM/yyyy"

                ' Expiry is edited through dtpFechaCaducidad and shown as month and year only.
                .Columns(6).NumberFormat = "MMM/yyyy"
                .Columns(6).Editor = dtpFechaCaducidad

                ' The code column accepts at most 13 characters.
                .Splits(0).DisplayColumns(3).DataColumn.DataWidth = 13
                ' Counted quantity accepts at most 8 characters, separators included.
                .Splits(0).DisplayColumns(9).DataColumn.DataWidth = 8

                ' The lot column accepts at most 15 characters.
                .Splits(0).DisplayColumns(5).DataColumn.DataWidth = 15
                .Splits(0).DisplayColumns(5).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                .Splits(0).DisplayColumns(5).Style.HorizontalAlignment = AlignHorzEnum.Center

                .Splits(0).DisplayColumns(11).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Justify
                .Splits(0).DisplayColumns(11).Style.HorizontalAlignment = AlignHorzEnum.Justify

                .Splits(0).DisplayColumns(lCTipoAjuste).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                .Splits(0).DisplayColumns(lCTipoAjuste).Style.HorizontalAlignment = AlignHorzEnum.Center


            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de productos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the header at lNumeroListado into ldtListadoCab and its products into the grid, then
    ''' leaves lNumeroListado pointing at the next header. Repeated calls cycle through all headers.
    ''' </summary>
    Public Sub CambiaListado()
        Try

            Dim dsListado As InventarioSelectivoDS = New InventarioSelectivoDS

            ldtListadoCab.Clear()
            ldtListadoDet.Clear()
            ldtConteo.Clear()

            Me.Cursor = Cursors.WaitCursor

            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then

                ' Wraps back to the first header. For example, with 3 headers, a call that shows
                ' index 2 leaves the counter at 3, and the next call starts again at 0.
                If lNumeroListado >= InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count Then
                    lNumeroListado = 0
                End If

                Dim lIndice As Integer = 0

                ' A non-empty lFolio moves the position to that folio's header. When lTotal is
                ' set, the match itself is used and lTotal is cleared. Otherwise the header before
                ' the match is used, unless the counter is still 0 or the match is the first header.
                If lFolio.ToString.Trim.Length > 0 Then
                    For lIndice = 0 To InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count - 1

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
                With InventarioSelectivoDS1.invListadosInventarioCabDT(lNumeroListado)
                    ldtListadoCab.AddinvListadosInventarioCabDTRow(.folioListado, .codigoSucursal, .descripcionListado, .fecha, .tipoListado,
                                                                  .precioInicial, .precioFinal, .codigoDepartamento, .fechaInicial,
                                                                  .fechaFinal, .cantidadArticulosMostrar, .estatus)
                    lFolioActual = .folioListado
                    ' lTotal is recomputed from the header shown: True only when tipoListado is
                    ' "T".
                    If .tipoListado = "T" Then
                        lTotal = True
                    Else
                        lTotal = False
                    End If
                End With

                ' Mode 4 with the folio loads only that list's detail, into a fresh dataset, so
                ' InventarioSelectivoDS1 keeps all headers.
                lclsInventarioSelectivo.fnFillDataListados(ldtListadoCab.Item(0).folioListado, lClsConfiguracionGeneral.prCodigoSucursal, 0, System.DateTime.Now, _
                                                                  System.DateTime.Now, Date.Now.Year, 4, dsListado)

                ' With no detail rows, the grid stays bound to this now-empty table and shows
                ' nothing.
                Me.ldtListadoDet.Clear()

                If dsListado.invListadosInventarioDetDT.Rows.Count > 0 Then
                    ' The grid is unbound first because ldtListadoDet is about to become a
                    ' different table object. FormatoGridListadoDet then binds the new one.
                    grdMovimientos.DataSource = Nothing
                    ldtListadoDet = CType(dsListado.invListadosInventarioDetDT.Copy, InventarioSelectivoDS.invListadosInventarioDetDTDataTable)
                    FormatoGridListadoDet()
                End If

                ' Filters left from the previous list would otherwise hide rows of this one.
                For i As Integer = 0 To grdMovimientos.Columns.Count - 1
                    grdMovimientos.Columns(i).FilterText = ""
                Next

                ' Loaded rows are marked unchanged, so change tracking afterwards sees only edits
                ' made in the grid.
                Me.ldtListadoDet.AcceptChanges()

                Me.lblListado.Text = lFolioActual

                ' The counter now points past the list just shown. The wrap check above keeps it
                ' in range on the next call.
                lNumeroListado = lNumeroListado + 1

                'muestra el conteo
                Call Calculos()

                'pinta los FOLIOS AGREGADOS
                Call Movimientos()

            Else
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
    ''' Same load as CambiaListado, but it looks up lFolioListado. It does not clear grid filters or
    ''' change the cursor.
    ''' </summary>
    Public Sub CargaListado()
        Try

            Dim dsListado As InventarioSelectivoDS = New InventarioSelectivoDS

            Me.ldtListadoCab.Clear()
            Me.ldtListadoDet.Clear()
            Me.ldtConteo.Clear()


            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then

                Dim lIndice As Integer = 0

                ' If no header matches lFolioListado, lNumeroListado keeps its current value.
                For lIndice = 0 To InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count - 1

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

                If dsListado.invListadosInventarioDetDT.Rows.Count > 0 Then
                    grdMovimientos.DataSource = Nothing
                    ldtListadoDet = CType(dsListado.invListadosInventarioDetDT.Copy, InventarioSelectivoDS.invListadosInventarioDetDTDataTable)
                    FormatoGridListadoDet()
                End If

                Me.ldtListadoDet.AcceptChanges()

                Me.lblListado.Text = lFolioActual
                ' Clearing lFolio makes the next CambiaListado skip the folio search and just
                ' advance.
                lFolio = ""
                lNumeroListado = lNumeroListado + 1

                'muestra el conteo
                Call Calculos()

                'pinta los FOLIOS AGREGADOS
                Call Movimientos()

            Else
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
