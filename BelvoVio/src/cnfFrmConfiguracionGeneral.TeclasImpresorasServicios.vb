' Handles the keyboard, backup, printer and service-provider parts of the general configuration
' form. KeyDown sends each function key to the button handlers and grid panels the form already
' has, so a shortcut and its button follow the same path. The two provider buttons fill
' ConfiguracionGeneralDS.serviciosDT through configuraGridServicios before they show the panel,
' set Proveedor, and the accept and cancel handlers reset Proveedor to 0 and empty that table
' again. Backups take a folder picked with BuscarRuta, and the printer path comes from a
' PrintDialog. Failures inside the handlers are shown through mostrarMensaje, while the fill and
' configure helpers wrap them and pass them up to their callers.
Imports ModuloCatalogos

Imports System.Drawing.Printing

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

#Region " Metodos y Funciones "
    ''' <summary>
    ''' The checks below are separate Ifs, one for each key (F5, F12, F9, F3, Escape, Enter). Each
    ''' press runs at most one branch, and any exception from the handlers it calls ends up in the
    ''' Catch at the bottom.
    ''' </summary>
    Private Sub cnfFrmConfiguracionGeneral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim lintFilaCargaConfiguracionGastos As Integer
        Try

            lintFilaCargaConfiguracionGastos = 0

            If e.KeyCode = Keys.F5 Then
                ' F5 steps through the sections in a fixed ring, and FacturaElectronica wraps back
                ' to Empresa. Pressing F5 on Tickets, for example, selects InterfacesMay. A
                ' section missing from this list keeps its value, but MuestraBotonSeleccionado is
                ' still called with it.
                Select Case lSeccionSeleccionada
                    Case SeccionConfig.ConfigEmpresa
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigGeneral
                    Case SeccionConfig.ConfigGeneral
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigVentas
                    Case SeccionConfig.ConfigVentas
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigInventarios
                    Case SeccionConfig.ConfigInventarios
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigCompras
                    Case SeccionConfig.ConfigCompras
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigDispositivos
                    Case SeccionConfig.ConfigDispositivos
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigRespaldos
                    Case SeccionConfig.ConfigRespaldos
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigTickets
                    Case SeccionConfig.ConfigTickets
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigInterfacesMay
                    Case SeccionConfig.ConfigInterfacesMay
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigFacturaElectronica
                    Case SeccionConfig.ConfigFacturaElectronica
                        lSeccionSeleccionada = cnfFrmConfiguracionGeneral.SeccionConfig.ConfigEmpresa
                End Select
                MuestraBotonSeleccionado(lSeccionSeleccionada)
            End If

            If e.KeyCode = Keys.F12 Then
                ' F12 calls the save button's handler, so the keyboard save goes through the same
                ' Guardar call and error display as a click.
                btnGuardar_Click(sender, e)
            End If

            ''Configuracion Pago Servicios y Recargas
            If e.KeyCode = Keys.F9 Then
                ' UpdateData commits the cell being edited into the bound table before the accept
                ' handler saves, so a value still being typed gets saved too. Because of the
                ' ElseIf, only one provider panel is accepted, and the services panel wins when
                ' both are visible.
                If pnlServiciosElectronicos.Visible Then
                    grdServiciosElectronicos.UpdateData()
                    btnServiciosElectronicosAceptar_Click(sender, e)
                ElseIf pnlTelefonicasLDI.Visible Then
                    grdTelefonicasLDI.UpdateData()
                    btnTelefonicasLDIAceptar_Click(sender, e)
                End If

                ''Configuracion miselanioas
                If grdConfiguracionGastos.Visible = True Then
                    If grdConfiguracionGastos.EditActive = True Then
                        grdConfiguracionGastos.UpdateData()
                    End If
                    btnConfiguracionGastosAceptar_Click(sender, e)
                End If

                If grdCatalagoGastos.Visible = True Then
                    If grdCatalagoGastos.EditActive = True Then
                        grdCatalagoGastos.UpdateData()
                    End If
                    btnCatalagoGastosAceptar_Click(sender, e)
                End If

            End If

            If e.KeyCode = Keys.F3 Then
                If grdConfiguracionGastos.Visible = True Then
                    ' The year has to be exactly four characters once trimmed. " 24 " trims to two
                    ' characters, so it gets the message and focus goes back to the year box.
                    If txtAnoConfiguracionGastos.Text.Trim.Length = 4 Then
                        ' The grid takes focus before the search and again after it, so focus ends
                        ' on the grid even if the search handler moved it elsewhere.
                        grdConfiguracionGastos.Focus()
                        btnConfiguracionGastosBuscar_Click(sender, e)
                        grdConfiguracionGastos.Focus()
                    Else
                        mostrarMensaje("Proporcione un año", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtAnoConfiguracionGastos.Focus()
                    End If
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                ' The catalogue panel is closed here by hiding it and clearing ldtCatalagoGastos
                ' directly, because it has no cancel handler of its own. The configuration panel
                ' closes through its cancel button's handler instead.
                If pnlCatalagoGastos.Visible = True Then
                    pnlCatalagoGastos.Visible = False
                    ldtCatalagoGastos.Clear()
                End If
                If pnlConfiguracionGastos.Visible = True Then
                    btnConfiguracionGastosCancelar_Click(sender, e)
                End If

                ' This uses the same precedence as F9: the services panel is cancelled first, and
                ' the telephone panel only when the services panel is hidden.
                If pnlServiciosElectronicos.Visible Then
                    btnServiciosElectronicosCancelar_Click(sender, e)
                ElseIf pnlTelefonicasLDI.Visible Then
                    btnTelefonicasLDICancelar_Click(sender, e)
                End If
            End If

            ' Enter commits a pending edit in whichever expense grid is visible before any
            ' navigation happens.
            If e.KeyCode = Keys.Enter Then
                If grdConfiguracionGastos.Visible = True Then
                    If grdConfiguracionGastos.EditActive = True Then
                        grdConfiguracionGastos.UpdateData()
                    End If
                End If

                If grdCatalagoGastos.Visible = True Then
                    If grdCatalagoGastos.EditActive = True Then
                        grdCatalagoGastos.UpdateData()
                    End If
                    Select Case grdCatalagoGastos.Col

                        ' In column 1 of the catalogue, Enter moves down one row until Row reaches
                        ' VisibleRows - 1, and then sends focus to the accept button. With 10
                        ' visible rows, Enter on row 9 goes to the button, and on row 8 it goes to
                        ' row 9.
                        Case 1
                            If grdCatalagoGastos.Row <> grdCatalagoGastos.VisibleRows - 1 Then
                                grdCatalagoGastos.Row += 1
                                grdCatalagoGastos.Focus()
                            Else
                                grdCatalagoGastos.Focus()
                                btnCatalagoGastosAceptar.Focus()
                            End If
                    End Select
                End If

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub cboRedondeos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRedondeos.KeyPress
        Try
            ' The first two tests between them cover every character, so each keystroke ends up
            ' marked handled. Typing never changes the combo, and a value can only be chosen from
            ' its list.
            If (IsNumeric(e.KeyChar)) Then
                e.Handled = True
            End If
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
            If Asc(e.KeyChar) <> 0 Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnRuta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRuta.Click
        Try

            ' SelectedPath is cleared first, so cancelling the dialog leaves it empty. The check
            ' below then keeps the text box as it was.
            BuscarRuta.SelectedPath = ""
            BuscarRuta.ShowDialog()
            lRutaArchivo = BuscarRuta.SelectedPath

            If lRutaArchivo <> "" Then
                txtRutaRespaldo.Text = lRutaArchivo
            End If
            ' lRutaArchivo only carries the picked path for this click and is emptied afterwards.
            lRutaArchivo = ""

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

        Try
            ' The save goes through Guardar with the same arguments the services accept button
            ' uses.
            Guardar(False, DialogResult.None)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Function cambiosServicios() As Boolean

        Try
            ' Returns True at the first row in the Modified state. Added or deleted rows don't
            ' count, and an empty table gives False.
            For Each dtrRow As ConfiguracionGeneralDS.serviciosDTRow In ConfiguracionGeneralDS.serviciosDT
                If dtrRow.RowState = DataRowState.Modified Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si hubo cambios en el pago de servicios", ex)
        End Try

    End Function

    Private Function cambiosTelefonicasLDI() As Boolean
        Try
            ' Same check as cambiosServicios, made on the telephone-carrier table
            ' ldtTelefonicasLDI: only Modified rows count.
            For Each dtrRow As ConfiguracionGeneralDS.telefonicasLDI_DTRow In ldtTelefonicasLDI
                If dtrRow.RowState = DataRowState.Modified Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si hubo cambios en la configuracionm de telefolicas", ex)
        End Try
    End Function

    Private Sub cnfFrmConfiguracionGeneral_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown

        Try

            ' With Tab in column 5 of the expense grid, the current row moves down one and focus
            ' goes to the accept button. On the last visible row the grid wraps to row 0. With 4
            ' visible rows, Tab on row 3 resets the grid to row 0.
            If e.KeyCode = Keys.Tab Then
                If grdConfiguracionGastos.Visible = True Then
                    Select Case grdConfiguracionGastos.Col
                        Case 5
                            If grdConfiguracionGastos.Row <> grdConfiguracionGastos.VisibleRows - 1 Then
                                grdConfiguracionGastos.Row += 1
                                grdConfiguracionGastos.Focus()
                                btnConfiguracionGastosAceptar.Focus()
                            Else
                                grdConfiguracionGastos.Row = 0
                                btnConfiguracionGastosAceptar.Focus()
                            End If
                    End Select
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                If pnlServiciosElectronicos.Visible Then
                    cambiosServicios()
                End If
            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub cnfFrmConfiguracionGeneral_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Try

            ' With no saved configuration, the user is told through message 172 and the
            ' configuration is loaded into the controls. The branch is looked up only afterwards,
            ' because its code comes from the configuration that was just loaded, and
            ' CargaSucursal runs only when that lookup returned data.
            If Not lExisteConfiguracion Then

                mostrarMensaje(172)
                lClsConfiguracionGeneral.FillData(2)

                CargaConfiguracion()

                lSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)
                If lSucursales.HayDatos Then
                    CargaSucursal()
                End If
            End If

            ' The services panel gets fixed pixel bounds each time the form is shown, whether or
            ' not a configuration existed, so it opens at the same place for both providers.
            pnlServiciosElectronicos.Top = 93
            pnlServiciosElectronicos.Left = 250
            pnlServiciosElectronicos.Width = 360
            pnlServiciosElectronicos.Height = 383

            txtEmpresa.Focus()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub btnRespaldar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRespaldar.Click

        Try

            ' An empty or blank path gives message 124 without calling Respaldo. Otherwise the
            ' untrimmed text is passed, and the Boolean result picks message 122 or 123.
            If txtRutaRespaldo.Text.Trim.Length > 0 Then

                If lClsConfiguracionGeneral.Respaldo(lcnConexion, lCServidor, lCNombreBaseDeDatos, txtRutaRespaldo.Text) Then
                    mostrarMensaje(122)
                Else
                    mostrarMensaje(123)
                End If
            Else
                mostrarMensaje(124)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub txtRutaRespaldo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRutaRespaldo.KeyPress

        Try
            ' Same rule as the rounding combo: every key press is marked handled, so the backup
            ' path can only be set through btnRuta.
            If (IsNumeric(e.KeyChar)) Then
                e.Handled = True
            End If
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
            If Asc(e.KeyChar) <> 0 Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The combo is rebound only when rows exist. The refill only adds or updates rows, so once
    ''' the table has rows it keeps them.
    ''' </summary>
    Public Sub llenaComboProgramas()
        Try
            ' The combo lets go of the table before the refill: bound, the combo changes its
            ' selection while the rows load and its handler queries the connection that is still
            ' reading them.
            cboProgramaBeneficios.DataSource = Nothing
            ' The fill receives the same table the combo binds to, so that table has to be unbound
            ' first, as the comment above explains.
            lClsConfiguracionGeneral.fillDataComboProgramas(ldtComboProgramas, 2)
            If ldtComboProgramas.Rows.Count > 0 Then
                configuraComboProgramasBeneficios()
            Else

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the programs combo to ldtComboProgramas and shows only the description, while the
    ''' hidden code column supplies the selected value.
    ''' </summary>
    Private Sub configuraComboProgramasBeneficios()
        Try
            Dim lColumnaCodigo As String
            Dim lColumnaDescripcion As String
            lColumnaCodigo = ldtComboProgramas.codigoProgramaBeneficiosColumn.ColumnName
            lColumnaDescripcion = ldtComboProgramas.descripcionProgramaBEneficiosColumn.ColumnName
            With cboProgramaBeneficios
                .DataSource = ldtComboProgramas
                .ValueMember = lColumnaCodigo
                .DisplayMember = lColumnaDescripcion
                .Splits(0).DisplayColumns(lColumnaCodigo).Visible = False
                ' The description column is set 3 units narrower than the combo and can't be
                ' resized, so it stays inside the dropdown.
                .Splits(0).DisplayColumns(lColumnaDescripcion).Width = .Width - 3
                .Splits(0).DisplayColumns(lColumnaDescripcion).AllowSizing = False
                .ColumnHeaders = False
                .Columns(lColumnaDescripcion).Caption = "Programa De Beneficios"
                .AutoCompletion = True
                ' LimitToList together with AutoCompletion lets typing complete a description, but
                ' only to values that exist in the table.
                .LimitToList = True
                .SuperBack = True
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try

    End Sub

    Private Sub llenaCombo()
        Try
            ' The printer table is filled first, and the combo is unbound before the row count is
            ' checked, so with no rows it is left empty and message 131 is shown.
            lClsConfiguracionGeneral.TraeImpresoras(1, "", 0, 0, ldtImpresoras, 1)
            cboImpresora.DataSource = Nothing
            If ldtImpresoras.Rows.Count > 0 Then
                ' The address combos are also bound inside configuraCombo, so when there are no
                ' printer rows they are not bound by this call either.
                configuraCombo()
            Else
                mostrarMensaje(131)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Configura el combo de impresoras y los combos de dirección
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configuraCombo()

        Try

            ' Each combo takes its selected value from a code column and shows a name column of
            ' the same table.
            With cboImpresora
                .DataSource = ldtImpresoras
                .ValueMember = ldtImpresoras.codigoImpresoraColumn.ColumnName
                .DisplayMember = ldtImpresoras.nombreImpresoraColumn.ColumnName
            End With

            'Configuracion Direccion
            With cboPais
                .DataSource = ldtPaises
                .ValueMember = ldtPaises.codigoPaisColumn.ColumnName
                .DisplayMember = ldtPaises.nombrePaisColumn.ColumnName
            End With

            With cboEstado
                .DataSource = ldtEstados
                .ValueMember = ldtEstados.codigoEstadoColumn.ColumnName
                .DisplayMember = ldtEstados.nombreEstadoColumn.ColumnName
            End With

            With cboMunicipio
                .DataSource = ldtMunicipios
                .ValueMember = ldtMunicipios.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtMunicipios.nombreMunicipioColumn.ColumnName
            End With

            With cboColonia
                .DataSource = ldtColonias
                .ValueMember = ldtColonias.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtColonias.coloniaColumn.ColumnName
            End With

            ' The Expedido combos bind to their own tables, apart from the first address set, so
            ' each set keeps its own rows.
            With cboExpedidoPais
                .DataSource = ldtExpedidoPaises
                .ValueMember = ldtExpedidoPaises.codigoPaisColumn.ColumnName
                .DisplayMember = ldtExpedidoPaises.nombrePaisColumn.ColumnName
            End With

            With cboExpedidoEstado
                .DataSource = ldtExpedidoEstados
                .ValueMember = ldtExpedidoEstados.codigoEstadoColumn.ColumnName
                .DisplayMember = ldtExpedidoEstados.nombreEstadoColumn.ColumnName
            End With

            With cboExpedidoMunicipio
                .DataSource = ldtExpedidoMunicipios
                .ValueMember = ldtExpedidoMunicipios.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtExpedidoMunicipios.nombreMunicipioColumn.ColumnName
            End With

            With cboExpedidoColonia
                .DataSource = ldtExpedidoColonias
                .ValueMember = ldtExpedidoColonias.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtExpedidoColonias.coloniaColumn.ColumnName
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try

    End Sub


    Private Sub cboImpresora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboImpresora.KeyPress

        Try
            ' As with the other read-only combos, every key press is marked handled, so a printer
            ' is chosen only from the list.
            If (IsNumeric(e.KeyChar)) Then
                e.Handled = True
            End If
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
            If Asc(e.KeyChar) <> 0 Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub txtRutaImpresora_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRutaImpresora.KeyPress

        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub


    Private Sub btnSeleccionarRutaImpresora_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarRutaImpresora.Click
        'añade un nuevo objeto
        Try

            Dim ObjetoPrint As New PrintDialog
            'configura el dialogo
            With ObjetoPrint
                .AllowPrintToFile = False
                .AllowSelection = False
                .AllowSomePages = False
                .AllowCurrentPage = False
                .PrintToFile = False
                .ShowHelp = False
                .ShowNetwork = True
                'muestra la ventana de dialogo
                If .ShowDialog = DialogResult.OK Then


                    ' Only when OK is pressed does the chosen printer's name go into the path box.
                    ' Cancelling leaves the box unchanged.
                    txtRutaImpresora.Text = ObjetoPrint.PrinterSettings.PrinterName

                End If
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub btnServiciosElectronicosPagaTodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiciosElectronicosPagaTodo.Click
        Try
            ' The list is loaded before the panel is shown, so the grid already has its rows when
            ' it appears. Proveedor 1 marks this provider for the accept path that follows.
            configuraGridServicios(0)
            pnlServiciosElectronicos.Visible = True
            pnlServiciosElectronicos.BringToFront()

            Proveedor = 1
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnServiciosElectronicosLDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiciosElectronicosLDI.Click
        Try
            ' Loads list option 1 and marks Proveedor 2. Of the two provider buttons, only this
            ' one sets CerrarPantallaEsc to False.
            configuraGridServicios(1)
            pnlServiciosElectronicos.Visible = True
            pnlServiciosElectronicos.BringToFront()
            CerrarPantallaEsc = False
            Proveedor = 2
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnServiciosElectronicosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiciosElectronicosCancelar.Click
        Try
            ' Cancelling resets Proveedor and empties serviciosDT without saving, so edits made in
            ' the grid are dropped.
            Proveedor = 0
            pnlServiciosElectronicos.Visible = False
            ConfiguracionGeneralDS.serviciosDT.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub btnServiciosElectronicosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServiciosElectronicosAceptar.Click
        Try
            ' Guardar runs before the table is cleared, because clearing first would leave nothing
            ' to save. If Guardar throws, the Catch skips the reset, so the panel stays open and
            ' the rows are kept.
            Guardar(False, DialogResult.None)

            Proveedor = 0
            pnlServiciosElectronicos.Visible = False
            ConfiguracionGeneralDS.serviciosDT.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the provider list into serviciosDT for option 0 or 1. Column 3 is shown as a centred
    ''' checkbox, and columns 0 and 1 can't be edited.
    ''' </summary>
    Private Sub configuraGridServicios(ByVal opcion As Integer)
        Try
            With grdServiciosElectronicos
                Me.CaracteristicasTrueBDGrid(grdServiciosElectronicos)


                .Columns(3).ValueItems.Presentation = C1.Win.C1TrueDBGrid.PresentationEnum.CheckBox

                ' The table is emptied before the fill, so rows from the previous provider never
                ' stay in the grid. Any option other than 0 or 1 leaves it empty.
                ConfiguracionGeneralDS.serviciosDT.Clear()

                If opcion = 1 Then
                    lClsConfiguracionGeneral.FillDataListadoServicios(1, ConfiguracionGeneralDS.serviciosDT, 6)
                ElseIf opcion = 0 Then
                    lClsConfiguracionGeneral.FillDataListadoServicios(0, ConfiguracionGeneralDS.serviciosDT, 5)
                Else

                End If

                .Splits(0).DisplayColumns(0).Locked = True 'Id
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de departamentos", ex)
        End Try
    End Sub

    ''' <summary>
    '''  Configura el grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub configuraGridTelefonicasLDI()
        ' Binds the carrier grid to ldtTelefonicasLDI and hides the code column, so only the
        ' carrier name, IP and port are shown.
        Try
            With grdTelefonicasLDI
                .DataSource = ldtTelefonicasLDI
                .DataMember = ldtTelefonicasLDI.TableName

                .Splits(0).DisplayColumns(ldtTelefonicasLDI.codigoTelefonicaColumn.ColumnName).Visible = False

                .Splits(0).DisplayColumns(ldtTelefonicasLDI.telefonicaColumn.ColumnName).Width = 100
                .Splits(0).DisplayColumns(ldtTelefonicasLDI.telefonicaColumn.ColumnName).AllowSizing = False
                .Columns(ldtTelefonicasLDI.telefonicaColumn.ColumnName).Caption = "Telefónica"


                .Splits(0).DisplayColumns(ldtTelefonicasLDI.direccionIPColumn.ColumnName).Width = 120
                .Splits(0).DisplayColumns(ldtTelefonicasLDI.direccionIPColumn.ColumnName).AllowSizing = False
                .Columns(ldtTelefonicasLDI.direccionIPColumn.ColumnName).Caption = "Dirección IP"
                ' DataWidth caps what can be typed: 15 characters for the IP, and 5 for the port,
                ' enough for 65535.
                .Columns(ldtTelefonicasLDI.direccionIPColumn.ColumnName).DataWidth = 15


                .Splits(0).DisplayColumns(ldtTelefonicasLDI.numeroPuertoColumn.ColumnName).Width = 80
                .Splits(0).DisplayColumns(ldtTelefonicasLDI.numeroPuertoColumn.ColumnName).AllowSizing = False
                .Splits(0).DisplayColumns(ldtTelefonicasLDI.numeroPuertoColumn.ColumnName).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.General
                .Columns(ldtTelefonicasLDI.numeroPuertoColumn.ColumnName).Caption = "Puerto"
                .Columns(ldtTelefonicasLDI.numeroPuertoColumn.ColumnName).DataWidth = 5

                ' The Id column and the carrier name are locked, so only the address and port can
                ' be edited.
                .Splits(0).DisplayColumns(0).Locked = True 'Id
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(3).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

                Me.CaracteristicasTrueBDGrid(grdTelefonicasLDI)

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de Telefonicas LDI", ex)
        End Try
    End Sub


#End Region

End Class
