''' <summary>
''' Lets the user split a product quantity across lots, each with an expiry month and an amount, for
''' an entry, exit or inventory adjustment movement. The grid is bound to the lot table that the
''' caller passes in. Because that table is the same instance, the rows entered here are what the
''' caller receives. Cell events fill in the hidden key columns, and they validate each lot, date
''' and amount as it is typed, using lot lists loaded through InventariosLote into a separate
''' dropdown table. The accept button checks every row again and requires the amounts to add up
''' exactly to the requested quantity. Closing is blocked unless lCerrarVenta is set, and the rows
''' are cleared on close unless acceptance succeeded.
''' </summary>
Public Class invFrmCapturaLoteCaducidad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column positions used by the cell handlers through e.ColIndex, .Col and Item(row, col).
    ''' They must match the column order of the bound ExistenciasLoteDT table, hidden columns
    ''' included.
    ''' </summary>
    Private Enum col
        codigoProducto = 0
        codigoRelacionado = 1
        codigoSucursal = 2
        numeroLote = 3
        fechaCaducidad = 4
        existenciaActual = 5
    End Enum
    ''' <summary>
    ''' Chooses the title suffix, whether the lot cell uses the dropdown editor, and which date and
    ''' amount checks the cell handlers and the accept button apply.
    ''' </summary>
    Public Enum uTipoMovimiento
        entrada = 1
        salida = 2
        ajuste = 3
    End Enum

    Private lClsInventariosLote As ModuloInventarios.InventariosLote
    Private lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral
    Private lClsProductos As ModuloCatalogos.Productos
    Private lcnConexion As Torvavan.ConexionSQL.Conexion

    ''' <summary>
    ''' Holds the same table instance the caller passed as dtLotes, so rows added or edited in the
    ''' grid are visible to the caller; FormClosing empties it unless lLimpiar was turned off by a
    ''' successful accept.
    ''' </summary>
    Private ldtLotes As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
    ''' <summary>
    ''' Copy of the lots loaded by LlenaComboLotes; it feeds the dropdown and is searched by lot
    ''' number to get a lot's expiry date and available quantity.
    ''' </summary>
    Private ldtLotesCombo As New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
    Private lCodigoProducto As Integer
    Private lCodigoRelacionado As String
    Private lDescripcionProducto As String
    ''' <summary>
    ''' Target total: calcularCantidades shows the shortfall against it, and btnAceptar closes the
    ''' form only when the row amounts equal it exactly.
    ''' </summary>
    Private lCantidadProductos As Double
    ''' <summary>
    ''' A non-empty sale folio makes entries take their lots, dates and return limits from that sale
    ''' instead of free capture.
    ''' </summary>
    Private lFolioVenta As String
    Private lFolioCompra As String
    Private lEsSalida As Boolean
    Private lTipoMovimiento As uTipoMovimiento
    ''' <summary>
    ''' Previous date and lot values of the cell being edited, captured in BeforeColUpdate and
    ''' written back when AfterColUpdate rejects a value; they are reset to empty after each use.
    ''' </summary>
    Private lFechaAnterior As String
    Private lLoteAnterior As String
    ''' <summary>
    ''' When True, closing the form clears the caller's rows; only a successful accept sets it False
    ''' so the captured lots survive.
    ''' </summary>
    Private lLimpiar As Boolean = True
    ''' <summary>
    ''' Gate checked by FormClosing: any close, including the title-bar button, is cancelled while
    ''' this is False, so only Cancel, a successful accept or an empty lot list on Shown can close
    ''' the form.
    ''' </summary>
    Private lCerrarVenta As Boolean = False
    Private lcnfFrmBase As cnfFrmBase

    ''' <summary>
    ''' Stores the context, loads the product codes and prepares the labels, title and grid.
    ''' calcularCantidades runs after configuraGrid so that rows already in dtLotes reduce the
    ''' pending amount shown. Any failure is rethrown wrapped with a message.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidadProductos As Double, _
                   ByVal descripcionProducto As String, ByVal tipoMovimiento As uTipoMovimiento, ByRef dtLotes As DataTable, Optional ByVal folioVenta As String = "", Optional ByVal folioCompra As String = "")

        MyBase.New()

        Try
            InitializeComponent()

            lcnConexion = cn
            lcnfFrmBase = New cnfFrmBase(lcnConexion)
            lClsConfiguracionGeneral = cnf
            lClsInventariosLote = New ModuloInventarios.InventariosLote(cn)
            lClsProductos = New ModuloCatalogos.Productos(cn)

            ' Loads the product code rows whose first unidad value later converts grid amounts
            ' into the units used by lot stock figures.
            lClsProductos.fillData(codigoRelacionado)
            lCodigoProducto = codigoProducto
            lCodigoRelacionado = codigoRelacionado
            lCantidadProductos = cantidadProductos
            lFolioVenta = folioVenta
            lFolioCompra = folioCompra

            ' Both labels start at the full quantity; calcularCantidades then lowers the pending
            ' one by whatever rows the table already holds.
            lblCantidad.Text = Format(cantidadProductos, "###,###,##0")
            lblCantidadFaltante.Text = Format(cantidadProductos, "###,###,##0")

            lDescripcionProducto = codigoRelacionado.Trim + " :: " + descripcionProducto.Trim
            lblDescripcionProducto.Text = lDescripcionProducto

            lTipoMovimiento = tipoMovimiento
            ldtLotes = dtLotes

            ' The date picker acts as the grid editor for the expiry column and stays hidden until
            ' AfterColUpdate or an ajuste date check shows it.
            dtpFechaCaducidad.Visible = False
            dtpFechaCaducidad.ShowUpDown = True

            If tipoMovimiento = uTipoMovimiento.entrada Then
                Me.Text += " - Entrada"
            ElseIf tipoMovimiento = uTipoMovimiento.salida Then
                Me.Text += " - Salida"
            Else
                Me.Text += " - Ajuste Inventario Electrónico"
            End If

            configuraGrid()

            cboLotes.Visible = False

            calcularCantidades()

            cboLotes.AutoCompletion = False

            lblEncabezadoForma.Text = "Captura de Lote y Fecha de Caducidad"
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la forma captura de lotes y caducidad", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the grid to ldtLotes, hides the key columns and sets captions, editors and formats. It
    ''' then relaxes the table's null rules and constraints so the grid's add-new row can hold
    ''' partially filled rows until AfterColUpdate fills the hidden columns.
    ''' </summary>
    Private Sub configuraGrid()

        Try
            With grdDetalle
                .AllowAddNew = True
                .AllowUpdate = True

                .DataSource = ldtLotes
                .DataMember = ldtLotes.TableName

                .Splits(0).DisplayColumns(ldtLotes.codigoProductoColumn.ColumnName).Visible = False
                .Splits(0).DisplayColumns(ldtLotes.codigoRelacionadoColumn.ColumnName).Visible = False
                .Splits(0).DisplayColumns(ldtLotes.codigoSucursalColumn.ColumnName).Visible = False

                .Splits(0).DisplayColumns(ldtLotes.numeroLoteColumn.ColumnName).Width = 150
                .Columns(ldtLotes.numeroLoteColumn.ColumnName).Caption = "Lote"
                .Splits(0).DisplayColumns(ldtLotes.numeroLoteColumn.ColumnName).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                ' The lot dropdown is attached only for exits and for entries tied to a sale
                ' folio, where lots must come from an existing list; other entries and adjustments
                ' type the lot freely.
                If lTipoMovimiento = uTipoMovimiento.salida Or (lTipoMovimiento = uTipoMovimiento.entrada And lFolioVenta <> "") Then
                    .Columns(ldtLotes.numeroLoteColumn.ColumnName).Editor = cboLotes
                End If
                .Columns(ldtLotes.numeroLoteColumn.ColumnName).DataWidth = 15


                .Splits(0).DisplayColumns(ldtLotes.fechaCaducidadColumn.ColumnName).Width = 150
                .Columns(ldtLotes.fechaCaducidadColumn.ColumnName).Caption = "Fecha Caducidad"
                .Columns(ldtLotes.fechaCaducidadColumn.ColumnName).Editor = dtpFechaCaducidad
                ' Only month and year are shown, which matches the handlers storing every expiry
                ' date as the first day of its month.
                .Columns(ldtLotes.fechaCaducidadColumn.ColumnName).NumberFormat = "MMMM/yyyy"

                .Columns(ldtLotes.existenciaActualColumn.ColumnName).Caption = "Cantidad"
                .Columns(ldtLotes.existenciaActualColumn.ColumnName).DataWidth = 9
                .Columns(ldtLotes.existenciaActualColumn.ColumnName).NumberFormat = "###,###,##0"

                ' Places the current row at the index just past the last table row, where the
                ' grid's add-new row sits.
                .Row = ldtLotes.Rows.Count
            End With

            ' Lets a new grid row be committed with empty columns; the key columns are written
            ' later by AfterColUpdate.
            For i As Integer = 0 To ldtLotes.Columns.Count - 1
                ldtLotes.Columns(i).AllowDBNull = True
            Next

            ldtLotes.Constraints.Clear()

        Catch ex As Exception
            Throw New Exception("Error al tratar de referenciar el grid", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Scans the rows and, on the first one whose lot number equals lote, shows a message and
    ''' returns True; only the lot number is compared.
    ''' </summary>
    Private Function existeFechaLote(ByVal fecha As Date, ByVal lote As String) As Boolean
        Try
            For i As Integer = 0 To ldtLotes.Rows.Count - 1
                With ldtLotes.Item(i)
                    If .numeroLote = lote Then
                        lcnfFrmBase.mostrarMensaje("No es puede repetir el lote", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        Return True
                    End If
                End With
            Next

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si existe una Fecha-Lote", ex)
        End Try

    End Function

    ''' <summary>
    ''' Sums existenciaActual over all rows, skipping null amounts (column index 5), shows the
    ''' pending amount and returns the sum. For example, with a target of 100 and rows of 30 and 50
    ''' the label shows 20 and 80 is returned; with rows of 70 and 50 the label shows 0 and 120 is
    ''' returned, and callers compare that result with the target.
    ''' </summary>
    Private Function calcularCantidades() As Double

        Try
            Dim cantidad As Double = 0
            For i As Integer = 0 To ldtLotes.Rows.Count - 1
                With ldtLotes.Item(i)
                    If .Item(5) IsNot DBNull.Value Then
                        cantidad += Convert.ToDouble(.existenciaActual)
                    End If
                End With
            Next

            If cantidad > lCantidadProductos Then
                lblCantidadFaltante.Text = 0
            Else
                lblCantidadFaltante.Text = Format(lCantidadProductos - cantidad, "###,###,##0")
            End If

            Return cantidad
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular las cantidades", ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns True when any row other than renglon already has the same lot number. The comparison
    ''' is exact, so KeyPress uppercases typed lots to keep it consistent. For example, with lots A1
    ''' and B2 in rows 0 and 1, changing row 1 to A1 returns True because row 0 matches.
    ''' </summary>
    Private Function verificaRepetidos(ByVal numeroLote As String, ByVal renglon As Int16) As Boolean

        Try
            Dim rw As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow

            For i As Integer = 0 To ldtLotes.Rows.Count - 1
                rw = ldtLotes.Item(i)

                If i <> renglon Then
                    If rw.numeroLote = numeroLote Then
                        Return True
                    End If
                End If

            Next

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los registros repetidos", ex)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the dropdown's lot list from InventariosLote. It uses the sale folio when there is
    ''' one, otherwise the purchase folio, otherwise all lots of the product in the branch. It runs
    ''' on every focus of the dropdown and once at Shown for exits.
    ''' </summary>
    Public Sub LlenaComboLotes()

        Try

            ldtLotesCombo = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable

            If lFolioVenta <> "" Then
                lClsInventariosLote.fillData(lCodigoProducto, lCodigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal, lFolioVenta)
            Else
                If lFolioCompra <> "" Then
                    ' This overload receives the branch before the related code, unlike the other
                    ' two calls.
                    lClsInventariosLote.fillData(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lCodigoRelacionado, lFolioCompra)
                Else
                    lClsInventariosLote.fillData(lCodigoProducto, lCodigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal)
                End If
            End If

            ' The copy gives the dropdown and the lookups in AfterColUpdate their own rows,
            ' separate from prDTinventariosLotes, which other checks read after their own fillData
            ' calls.
            ldtLotesCombo = lClsInventariosLote.prDTinventariosLotes.Copy
            With cboLotes

                .DataSource = ldtLotesCombo
                .ValueMember = "numeroLote"
                .DisplayMember = "numeroLote"

                ' Hides every column, then shows only the lot number without a header, so the list
                ' looks like a single-column dropdown.
                For i As Integer = 0 To .Splits(0).DisplayColumns.Count - 1
                    .Splits(0).DisplayColumns(i).Visible = False
                Next

                .Splits(0).DisplayColumns(.DisplayMember).Visible = True
                .Columns(.DisplayMember).Caption = ""
                .ColumnHeaders = False
                ' The selection is read before the restyling and put back afterwards, so refilling
                ' the list on focus keeps the lot already chosen.
                Dim objCodigo As Object = .SelectedValue
                .ColumnWidth = .Width - 3
                .Style.Font = .Font
                .SelectedStyle.Font = .Font
                .ItemHeight = .Height - 9
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True

                If objCodigo IsNot Nothing Then
                    .SelectedValue = objCodigo
                End If

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de lotes", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs after a cell is committed and branches on the column. The lot column fills the hidden
    ''' keys, a default date and a zero amount, and it rejects duplicate or empty lots. The date
    ''' column normalises the date to the first of the month and applies the rules for the movement
    ''' type. The amount column checks the amount against the lot's available or returnable quantity
    ''' and against the target. A rejection shows a message, restores or refocuses the cell and
    ''' exits early. Errors are shown, not rethrown.
    ''' </summary>
    Private Sub grdDetalle_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdDetalle.AfterColUpdate

        Try
            Dim lote As String = ""
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case col.numeroLote
                        If lTipoMovimiento = uTipoMovimiento.entrada Then
                            ' An entry defaults its expiry to the first day of the current month;
                            ' with a sale folio the lot's own expiry from the dropdown list
                            ' replaces it.
                            Dim fechaC As Date = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fcCorta)
                            fechaC = New Date(fechaC.Year, fechaC.Month, 1)

                            If lFolioVenta <> "" Then
                                Dim rwLotes() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow = ldtLotesCombo.Select("numeroLote='" + cboLotes.Text + "'")

                                If rwLotes.Length > 0 Then
                                    fechaC = rwLotes(0).fechaCaducidad
                                End If
                            End If

                            ' The typed lot is read before the other cells are written and is put
                            ' back afterwards.
                            If .Item(.Row, col.numeroLote) IsNot DBNull.Value Then lote = .Item(.Row, col.numeroLote)

                            .Item(.Row, col.codigoProducto) = lCodigoProducto
                            .Item(.Row, col.codigoRelacionado) = lCodigoRelacionado
                            .Item(.Row, col.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                            .Item(.Row, col.fechaCaducidad) = fechaC
                            .Item(.Row, col.existenciaActual) = 0
                            If .Item(.Row, col.numeroLote) Is DBNull.Value Then .Item(.Row, col.numeroLote) = ""
                            If lote <> "" Then .Item(.Row, col.numeroLote) = lote

                            If .Item(.Row, col.numeroLote) <> "" Then
                                ' A duplicate lot shows a message and restores the value captured
                                ' in BeforeColUpdate.
                                If verificaRepetidos(.Item(.Row, col.numeroLote), .Row) Then
                                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato244)
                                    .Col = 3
                                    .Item(.Row, col.numeroLote) = lLoteAnterior
                                    lLoteAnterior = ""
                                    Exit Sub
                                End If
                            End If

                            ' Commits the cell values to the bound row before focus moves on.
                            .UpdateData()
                            ' Without a sale folio the user must pick an expiry, so the picker
                            ' opens on the date cell; with a folio the date came from the lot, so
                            ' focus moves straight to the amount.
                            If lFolioVenta = "" Then
                                .Col = col.fechaCaducidad
                                .EditActive = True
                                dtpFechaCaducidad.Visible = True
                                dtpFechaCaducidad.Focus()
                            Else
                                .Col = col.existenciaActual
                            End If
                        Else
                            ' For exits and adjustments the expiry comes from the dropdown row
                            ' matching the chosen lot, and falls back to the current time if no
                            ' row matches.
                            Dim fechaCad As Date = Now
                            Dim rwLote() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow = ldtLotesCombo.Select("numeroLote='" + cboLotes.Text + "'")

                            If rwLote.Length > 0 Then
                                fechaCad = rwLote(0).fechaCaducidad
                            End If

                            ' An empty or duplicate lot cannot stay: the previous lot is restored
                            ' when there was one, otherwise the row is deleted and the cursor
                            ' moves down.
                            If .Item(.Row, col.numeroLote) <> "" Then
                                If verificaRepetidos(.Item(.Row, col.numeroLote), .Row) Then
                                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato244)
                                    .Col = 3
                                    If lLoteAnterior <> "" Then
                                        .Item(.Row, col.numeroLote) = lLoteAnterior
                                    Else
                                        .Delete()
                                        .Row += 1
                                    End If
                                    lLoteAnterior = ""
                                    Exit Sub
                                End If
                            Else
                                If lLoteAnterior <> "" Then
                                    .Item(.Row, col.numeroLote) = lLoteAnterior
                                Else
                                    .Delete()
                                    .Row += 1
                                End If
                                lLoteAnterior = ""
                                Exit Sub
                            End If

                            .Item(.Row, col.codigoProducto) = lCodigoProducto
                            .Item(.Row, col.codigoRelacionado) = lCodigoRelacionado
                            .Item(.Row, col.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                            .Item(.Row, col.fechaCaducidad) = fechaCad
                            .Item(.Row, col.existenciaActual) = 0
                            .UpdateData()
                            .Col = col.existenciaActual
                        End If

                        ' Refreshes the pending label, since the row's amount was just reset to 0.
                        calcularCantidades()

                    Case col.fechaCaducidad
                        If .Item(.Row, col.fechaCaducidad) IsNot DBNull.Value Then
                            Dim fechaActual As Date = .Item(.Row, col.fechaCaducidad)

                            ' Stores the date as the first day of its month, so month counts and
                            ' comparisons ignore the day.
                            .Item(.Row, col.fechaCaducidad) = New Date(fechaActual.Year, fechaActual.Month, 1)
                            .UpdateData()

                            If lTipoMovimiento = uTipoMovimiento.entrada Then
                                Dim fechaC As Date = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fcCorta)
                                fechaC = New Date(fechaC.Year, fechaC.Month, 1)


                                ' Entries require a minimum shelf life counted in calendar months
                                ' from the first of the current month. For example, in June with a
                                ' minimum of 3, an August expiry gives DateDiff 2 and is rejected,
                                ' while September gives 3 and passes.
                                If lClsConfiguracionGeneral.prMesesCaducidad > 0 Then
                                    Dim mesesDiferencia As Integer = DateDiff(DateInterval.Month, fechaC, CType(.Item(.Row, col.fechaCaducidad), Date))
                                    If mesesDiferencia < lClsConfiguracionGeneral.prMesesCaducidad Then
                                        lcnfFrmBase.mostrarMensaje(mensajes.msFormato246)
                                        Me.grdDetalle.EditActive = True
                                        Exit Sub
                                    End If
                                End If
                                ' Rejects a lot already recorded for this product and branch with
                                ' another expiry. The message takes that date from the first row
                                ' of prDTinventariosLotes.
                                If lClsInventariosLote.BuscaLotesRepetidos(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, .Item(.Row, col.numeroLote), .Item(.Row, col.fechaCaducidad)) Then
                                    lcnfFrmBase.mostrarMensaje("El lote '" + .Item(.Row, col.numeroLote).ToString + "' se encuentra registrado con una fecha de caducidad diferente '" + lClsInventariosLote.prDTinventariosLotes.Item(0).fechaCaducidad.ToString("MMM/yyyy") + "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    .Col = 4
                                    Exit Sub
                                End If



                            ElseIf lTipoMovimiento = uTipoMovimiento.salida Then
                                If lFolioCompra <> "" Then
                                    ' For exits tied to a purchase folio, an empty dropdown list
                                    ' means no lot of that purchase has stock, so the user is sent
                                    ' back to the grid.
                                    If cboLotes.ListCount = 0 Then
                                        lcnfFrmBase.mostrarMensaje("No existen lotes con existencia disponible en la fecha seleccionada" & vbCrLf & " para la compra '" + lFolioCompra + "'", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                        grdDetalle.Focus()
                                        Exit Sub
                                    End If
                                End If
                            ElseIf lTipoMovimiento = uTipoMovimiento.ajuste Then
                                Dim fechaC As Date = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fcCorta)
                                Dim fechaI As Date
                                fechaI = CType(.Item(.Row, col.fechaCaducidad), Date)
                                fechaC = New Date(fechaC.Year, fechaC.Month, 1)

                                ' Adjustments reject expiry months before the current month and
                                ' reopen the picker.
                                If fechaI < fechaC Then
                                    lcnfFrmBase.mostrarMensaje("La Fecha proporcionada debe ser mayor a la fecha Actual, favor de verificar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    dtpFechaCaducidad.Visible = True
                                    dtpFechaCaducidad.Focus()
                                    dtpFechaCaducidad.Show()
                                    Exit Sub
                                End If

                                ' Unlike entries, adjustments also reject a difference equal to
                                ' the minimum. With a minimum of 3, an expiry three months ahead
                                ' passes for an entry but fails here.
                                If lClsConfiguracionGeneral.prMesesCaducidad > 0 Then
                                    Dim mesesDiferencia As Integer = DateDiff(DateInterval.Month, New Date(fechaC.Year, fechaC.Month, 1), CType(.Item(.Row, col.fechaCaducidad), Date))
                                    If mesesDiferencia <= lClsConfiguracionGeneral.prMesesCaducidad Then
                                        lcnfFrmBase.mostrarMensaje("La fecha de caducidad es menor a la permitida en la Unidad Medica (" + lClsConfiguracionGeneral.prMesesCaducidad.ToString() + ") Meses", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)

                                        grdDetalle.EditActive = True
                                        Exit Sub
                                    End If
                                End If

                            End If

                            ' If the lot is now duplicated, the date reverts to the value captured
                            ' in BeforeColUpdate, or to the current time when none was captured.
                            If .Item(.Row, col.numeroLote) <> "" Then
                                If verificaRepetidos(.Item(.Row, col.numeroLote), .Row) Then
                                    lcnfFrmBase.mostrarMensaje("No es posible repetir el lote", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    .Col = col.fechaCaducidad
                                    .Item(.Row, col.fechaCaducidad) = IIf(lFechaAnterior = "", Now, lFechaAnterior)
                                    lFechaAnterior = ""
                                    Exit Sub
                                End If
                            End If

                            ' Moves on to the amount column.
                            .Col += 1
                        End If

                    Case col.existenciaActual
                        Dim cantExist As Double = 0
                        ' A cleared amount is stored as 0 so the sum and the comparisons below
                        ' work with a number.
                        If .Item(.Row, col.existenciaActual) Is DBNull.Value Then .Item(.Row, col.existenciaActual) = 0
                        If .Item(.Row, col.numeroLote) IsNot DBNull.Value And .Item(.Row, col.fechaCaducidad) IsNot DBNull.Value Then


                            ' Returns against a sale are limited to the lot's quantity in that
                            ' sale. The grid amount is multiplied by unidad before the comparison,
                            ' and the limit is divided by it for the message. For example, with
                            ' unidad 10 and 250 available, an amount of 30 gives 300 and is
                            ' rejected with a limit of 25.
                            If lTipoMovimiento = uTipoMovimiento.entrada Then
                                If lFolioVenta.Trim <> "" Then
                                    Dim rwLote() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow = ldtLotesCombo.Select("numeroLote='" + cboLotes.Text + "'")

                                    If rwLote.Length > 0 Then
                                        cantExist = Convert.ToDouble(rwLote(0).existenciaActual)
                                    End If

                                    If (.Item(.Row, col.existenciaActual) * lClsProductos.prProductosCodigosDT.Item(0).unidad) > cantExist Then
                                        lcnfFrmBase.mostrarMensaje("La cantidad permitida del lote '" + .Item(.Row, col.numeroLote).ToString.ToUpper + "' para devolver es de " + CInt(cantExist / lClsProductos.prProductosCodigosDT.Item(0).unidad).ToString, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                        .Col = col.existenciaActual
                                        Exit Sub
                                    End If
                                End If
                            ElseIf lTipoMovimiento = uTipoMovimiento.salida Then


                                ' For exits, fillData looks up this lot and expiry; only when it
                                ' returns True is the amount, in base units, checked against
                                ' prExistenciaActual.
                                If lClsInventariosLote.fillData(lCodigoProducto, lCodigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal, .Item(.Row, col.numeroLote), .Item(.Row, col.fechaCaducidad)) Then
                                    If ((.Item(.Row, col.existenciaActual) * lClsProductos.prProductosCodigosDT(0).unidad) > lClsInventariosLote.prExistenciaActual) Then
                                        lcnfFrmBase.mostrarMensaje("La existencia disponible del lote '" + .Item(.Row, col.numeroLote).ToString.ToUpper + "' es de " + CInt(lClsInventariosLote.prExistenciaActual / lClsProductos.prProductosCodigosDT(0).unidad).ToString, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                        .Col = col.existenciaActual
                                        Exit Sub
                                    End If
                                End If
                            End If
                        End If

                        ' If the running total passes the target, the pending label is forced to 0
                        ' and focus stays near the amount; otherwise the cursor goes to the lot
                        ' column of the next row.
                        If calcularCantidades() > lCantidadProductos Then
                            lblCantidadFaltante.Text = 0
                            lcnfFrmBase.mostrarMensaje(mensajes.msFormato243)
                            .Col = col.existenciaActual
                            .Row -= 1
                            Me.grdDetalle.Focus()
                        Else
                            .Row += 1
                            .Col = col.numeroLote
                        End If

                End Select
            End With
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        End Try

    End Sub

    ''' <summary>
    ''' Blocks edits that the movement does not allow. The expiry is fixed for exits and for any
    ''' sale-folio movement because it comes from the chosen lot, and the amount cannot be edited
    ''' until the row has a non-blank lot.
    ''' </summary>
    Private Sub grdDetalle_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdDetalle.BeforeColEdit

        Try

            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case col.fechaCaducidad
                        If lTipoMovimiento = uTipoMovimiento.salida Or lFolioVenta <> "" Then e.Cancel = True
                    Case col.existenciaActual
                        If .Item(.Row, col.numeroLote) Is DBNull.Value Then
                            e.Cancel = True
                        ElseIf .Item(.Row, col.numeroLote).ToString.Trim = "" Then
                            e.Cancel = True
                        End If
                End Select
            End With
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Records the cell's old date or lot before the change is applied, so AfterColUpdate can
    ''' restore it on rejection; a null old value becomes an empty string.
    ''' </summary>
    Private Sub grdDetalle_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdDetalle.BeforeColUpdate

        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case col.fechaCaducidad
                        lFechaAnterior = e.OldValue.ToString
                    Case col.numeroLote
                        lLoteAnterior = e.OldValue.ToString
                End Select
            End With
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the grid's data errors as handled, so the grid shows no error dialog of its own.
    ''' </summary>
    Private Sub grdDetalle_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdDetalle.Error
        Try
            e.Handled = True
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete removes the current row only when no cell is being edited and the dropdown is hidden.
    ''' AcceptChanges then removes it from the table, so loops that read each row never reach a row
    ''' marked as deleted. Enter moves right across the columns and wraps from the amount column to
    ''' the lot of the next row.
    ''' </summary>
    Private Sub grdDetalle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDetalle.KeyDown

        Try
            If e.KeyCode = Keys.Delete Then
                If ldtLotes.Rows.Count > 0 AndAlso cboLotes.Visible = False AndAlso Not grdDetalle.EditActive Then
                    grdDetalle.Delete()
                    ldtLotes.AcceptChanges()
                    calcularCantidades()
                End If
            End If

            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                If Not .EditActive Then
                    Select Case .Col
                        Case col.existenciaActual
                            Select Case e.KeyCode
                                Case Keys.Enter
                                    .Row += 1
                                    .Col = col.numeroLote
                            End Select
                        Case Else
                            If e.KeyCode = Keys.Enter Then .Col += 1
                    End Select
                End If
            End With
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Filters typed characters by column through the InventariosLote helpers. Lots also turn
    ''' spaces into a null character and are uppercased so that verificaRepetidos compares them the
    ''' same way.
    ''' </summary>
    Private Sub grdDetalle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdDetalle.KeyPress

        Try
            With Me.grdDetalle
                Select Case .Col
                    Case col.numeroLote
                        lClsInventariosLote.CampoAlfanumerico(e.KeyChar)
                        If e.KeyChar = " "c Then e.KeyChar = Chr(0)
                        e.KeyChar = UCase(e.KeyChar)
                    Case col.fechaCaducidad
                        lClsInventariosLote.CampoNumerico(e.KeyChar)
                    Case col.existenciaActual
                        lClsInventariosLote.CampoNumerico(e.KeyChar)
                End Select
            End With
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Any close is cancelled until lCerrarVenta is set. Then, unless an accept succeeded, the
    ''' caller's rows are cleared, so cancelling discards everything captured here.
    ''' </summary>
    Private Sub invFrmCapturaLoteCaducidad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Try
            If lCerrarVenta = False Then
                e.Cancel = True
                Exit Sub
            End If
            If lLimpiar = True Then
                ldtLotes.Rows.Clear()
            End If
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' F9 accepts. Escape cancels only when no cell edit is active and the date picker is hidden,
    ''' so the first Escape leaves the edit instead of closing the form.
    ''' </summary>
    Private Sub invFrmCapturaLoteCaducidad_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                Case Keys.F9
                    Call btnAceptar_Click(btnAceptar, New System.EventArgs)

                Case Keys.Escape
                    If grdDetalle.EditActive Or dtpFechaCaducidad.Visible Then Exit Sub
                    Call btnCancelar_Click(btnCancelar, New System.EventArgs)
            End Select
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Positions the form from the owner's rbtMenu height and the size of a new cnfFrmBase, so the
    ''' form must have an Owner with that control. For exits without a sale folio it loads the lots
    ''' at once, and it closes the form when there are none.
    ''' </summary>
    Private Sub invFrmCapturaLoteCaducidad_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try
            Dim mdiP As New cnfFrmBase
            Me.Top = Owner.Controls.Item("rbtMenu").Height - 6
            Me.Top = Owner.Controls.Item("rbtMenu").Height - 6 + ((mdiP.Height / 2) - (Me.Height / 2))
            Me.Left = 2
            Me.Left = 2 + (((mdiP.Width) / 2) - (Me.Width / 2))

            lcnfFrmBase.CaracteristicasTrueBDGrid(grdDetalle)

            grdDetalle.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

            If lTipoMovimiento = uTipoMovimiento.salida And lFolioVenta = "" Then
                LlenaComboLotes()

                If ldtLotesCombo.Rows.Count = 0 Then
                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato259)
                    ' Closing here leaves lLimpiar True, so the caller receives an empty table.
                    lCerrarVenta = True
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the close gate and closes; lLimpiar stays True, so FormClosing clears the rows.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Try
            lCerrarVenta = True
            Me.Close()
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Refreshes the lot list each time the dropdown editor gains focus.
    ''' </summary>
    Private Sub cboLotes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLotes.GotFocus

        Try
            LlenaComboLotes()
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Checks every row again in order and stops at the first problem, focusing the offending cell.
    ''' Each row needs a lot and a positive amount. Entries need the minimum shelf life, a
    ''' consistent expiry and the sale-folio return limit, and exits need enough stock in the lot.
    ''' The amounts must then equal the target exactly.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        Try
            Dim cant As Double = 0
            Dim cantExist As Double = 0
            Dim fechaActual As Date = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fcCorta)
            fechaActual = New Date(fechaActual.Year, fechaActual.Month, 1)

            For i As Integer = 0 To ldtLotes.Rows.Count - 1
                Dim dr As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow = ldtLotes.Item(i)
                If dr.numeroLote = "" Then
                    lcnfFrmBase.mostrarMensaje("Falta capturar el lote para la fecha " + dr.fechaCaducidad.ToString("MMM/yyyy").ToUpper, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    grdDetalle.Col = 3
                    grdDetalle.Row = i
                    grdDetalle.Focus()
                    Exit Sub
                Else
                    If dr.existenciaActual <= 0 Then
                        lcnfFrmBase.mostrarMensaje("La cantidad del lote '" + dr.numeroLote + "' debe ser mayor a cero", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        grdDetalle.Col = 5
                        grdDetalle.Row = i
                        grdDetalle.Focus()
                        Exit Sub
                    Else
                        If lTipoMovimiento = uTipoMovimiento.entrada Then
                            If lClsConfiguracionGeneral.prMesesCaducidad > 0 Then
                                ' Uses the same "less than minimum" rule as the entry check in
                                ' AfterColUpdate.
                                Dim mesesDiferencia As Integer = DateDiff(DateInterval.Month, fechaActual, dr.fechaCaducidad)
                                If mesesDiferencia < lClsConfiguracionGeneral.prMesesCaducidad Then
                                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato246)
                                    grdDetalle.Col = 4
                                    grdDetalle.Row = i
                                    grdDetalle.Focus()
                                    Exit Sub
                                End If
                            End If

                            If lClsInventariosLote.BuscaLotesRepetidos(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, dr.numeroLote, dr.fechaCaducidad) Then
                                lcnfFrmBase.mostrarMensaje("El lote '" + dr.numeroLote + "' se encuentra registrado con una fecha de caducidad diferente '" + lClsInventariosLote.prDTinventariosLotes.Item(0).fechaCaducidad.ToString("MMM/yyyy") + "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                grdDetalle.Col = 4
                                grdDetalle.Row = i
                                grdDetalle.Focus()
                                Exit Sub
                            End If

                            ' Reloads the sale's lots to compare the row amount, in base units,
                            ' with what that sale allows to be returned for this lot.
                            If lFolioVenta <> "" Then
                                lClsInventariosLote.fillData(lCodigoProducto, lCodigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal, lFolioVenta)
                                Dim rwLotes() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow = lClsInventariosLote.prDTinventariosLotes.Select("numeroLote='" + dr.numeroLote + "'")

                                If rwLotes.Length > 0 Then
                                    cantExist = Convert.ToDouble(rwLotes(0).existenciaActual)
                                End If

                                If cantExist < Convert.ToDouble(dr.existenciaActual * lClsProductos.prProductosCodigosDT.Item(0).unidad) Then
                                    lcnfFrmBase.mostrarMensaje("La cantidad permitida del lote '" + dr.numeroLote.ToUpper + "' para devolver es de " + CInt(cantExist / lClsProductos.prProductosCodigosDT.Item(0).unidad).ToString, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    grdDetalle.Col = 5
                                    grdDetalle.Row = i
                                    grdDetalle.Focus()
                                    Exit Sub
                                End If
                            End If

                        ElseIf lTipoMovimiento = uTipoMovimiento.salida Then
                            If lClsInventariosLote.fillData(lCodigoProducto, lCodigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal, dr.numeroLote, dr.fechaCaducidad) Then
                                If Convert.ToDouble(dr.existenciaActual * lClsProductos.prProductosCodigosDT.Item(0).unidad) > lClsInventariosLote.prExistenciaActual Then
                                    lcnfFrmBase.mostrarMensaje("La existencia disponible del lote '" + dr.numeroLote.ToString.ToUpper + "' es de " + CInt(lClsInventariosLote.prExistenciaActual / lClsProductos.prProductosCodigosDT.Item(0).unidad).ToString, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    grdDetalle.Col = 5
                                    grdDetalle.Row = i
                                    grdDetalle.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                        cant += Convert.ToDouble(dr.existenciaActual)
                    End If
                End If
            Next

            ' For example, with a target of 100, rows of 60 and 40 close the form with the rows
            ' kept, while 60 and 30 give 90 and show msFormato242; a sum above the target shows
            ' msFormato243.
            If cant <> lCantidadProductos Then

                If lCantidadProductos > cant Then
                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato242)
                Else
                    lcnfFrmBase.mostrarMensaje(mensajes.msFormato243)
                End If

                grdDetalle.Focus()
                grdDetalle.Col = 5
                grdDetalle.Row = 0
            Else
                ' Accepts the pending row states, then turns off lLimpiar so FormClosing keeps the
                ' rows for the caller.
                ldtLotes.AcceptChanges()
                lLimpiar = False
                lCerrarVenta = True
                Me.Close()
            End If
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each time the picker gains focus it resets to the first day of the current month, so a new
    ''' date never starts from an earlier choice.
    ''' </summary>
    Private Sub dtpFechaCaducidad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaCaducidad.GotFocus

        Try
            dtpFechaCaducidad.Value = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fcCorta)

            dtpFechaCaducidad.Value = CDate("" & dtpFechaCaducidad.Value.Year() & "-" & dtpFechaCaducidad.Value.Month() & "-01")

        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter hides the picker, writes the chosen month, as its first day, into the current row's
    ''' expiry cell and returns focus to that grid column.
    ''' </summary>
    Private Sub dtpFechaCaducidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFechaCaducidad.KeyDown

        Try

            Select Case e.KeyCode
                Case Keys.Enter
                    dtpFechaCaducidad.Visible = False
                    grdDetalle.Item(grdDetalle.Row, col.fechaCaducidad) = New Date(dtpFechaCaducidad.Value.Year, dtpFechaCaducidad.Value.Month, 1)
                    grdDetalle.Focus()
                    grdDetalle.Col = col.fechaCaducidad

            End Select
        Catch ex As Exception
            lcnfFrmBase.mostrarMensaje(ex)
        End Try

    End Sub
End Class
