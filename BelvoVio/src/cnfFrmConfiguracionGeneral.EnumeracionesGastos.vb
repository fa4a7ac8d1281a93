' Holds zero-based column-index enums for the configuration form's layouts and grids, plus the
' event handlers of the expense configuration panel. The open button resets the combo, year box
' and expense table, then shows the panel; changing the year or the combo clears the table again,
' and the search button fills the grid. On Enter in the amount column, PreviewKeyDown commits the
' edit, BeforeColUpdate keeps the old amount, AfterColUpdate restores it or moves on and sets
' lGastoFilaMovida, and KeyDown moves only if that flag is still False. Accept saves and hides the
' panel, while Cancel and Escape hide it without calling Guardar.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Deployment.Application
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports Torvavan.TI.TorvavanSDK
Imports Torvavan.TI.CalleRo
Imports TorvavanLimpieza
Imports SyteTia
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports Janus.Windows
Imports C1.Win.C1TrueDBGrid
Imports ModuloCatalogos

Imports System.Data.OleDb
Imports System.Windows.Forms.ToolStripItem
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase
#Region "Declaraciones"

    ''' <summary>
    ''' Set True by AfterColUpdate once it has moved past a committed amount, and reset to False by
    ''' PreviewKeyDown on each Enter, so KeyDown does not move a second row for the same key press.
    ''' </summary>
    Private lGastoFilaMovida As Boolean


    ''' <summary>
    ''' Each named field is followed by a Datos entry, so NumeroFactura is 5 and Datos11 is 26.
    ''' </summary>
    Private Enum Factura
        CodigoProveedor
        RutaArchivo
        DirectorioFTP
        UsuarioFTP
        PasswordFTP
        NumeroFactura
        Datos1
        Cliente
        Datos2
        Fecha
        Datos3
        CodigoEAN
        Datos4
        PrecioFarmacia
        Datos5
        PiezasConCargo
        Datos6
        PiezasSinCargo
        Datos7
        TasaIVA
        Datos8
        DescuentoOferta
        Datos9
        DescuentoFinanciero
        Datos10
        folioPedido
        Datos11
    End Enum

    ''' <summary>
    ''' Adds DiasVigenciaOfertas (5) and Zona (6) after the five shared entries, so
    ''' CodigoRelacionado is 8 and Datos9 is 23.
    ''' </summary>
    Private Enum PreciosOfertas
        CodigoProveedor
        RutaArchivo
        DirectorioFTP
        UsuarioFTP
        PasswordFTP
        DiasVigenciaOfertas
        Zona
        Datos1
        CodigoRelacionado
        Datos2
        DescripcionProducto
        Datos3
        PrecioFarmacia
        Datos4
        DescuentoOferta
        Datos5
        PiezasConcArgo
        Datos6
        PiezasSinCargo
        Datos7
        DescuentoFinanciero
        Datos8
        antibiotico
        Datos9
    End Enum

    ''' <summary>
    ''' Same five leading entries as the other layouts; CodigoRelacionado is 5 and Datos5 is 14.
    ''' </summary>
    Private Enum PreciosPedidos
        CodigoProveedor
        RutaArchivo
        DirectorioFTP
        UsuarioFTP
        PasswordFTP
        CodigoRelacionado
        Datos1
        DescripcionProducto
        Datos2
        PrecioFarmacia
        Datos3
        DescuentoFinanciero
        Datos4
        antibiotico
        Datos5

    End Enum

    ''' <summary>
    ''' AplicaIVA is 9, PrecioPublico is 13 and Datos7 is 18.
    ''' </summary>
    Private Enum Catalogo
        CodigoProveedor
        RutaArchivo
        DirectorioFTP
        UsuarioFTP
        PasswordFTP
        CodigoRelacionado
        Datos1
        DescripcionProducto
        Datos2
        AplicaIVA
        Datos3
        PrecioFarmacia
        Datos4
        PrecioPublico
        Datos5
        Seguimiento
        Datos6
        Caducidad
        Datos7
    End Enum

    ''' <summary>
    ''' Columns 0 to 3 of a layout grid, in this order.
    ''' </summary>
    Private Enum GridLayouts
        CodigoProveedor
        Dato
        Del
        Al
    End Enum

    Private Enum ProveedoresLayOut
        codigoSucursal
        codigoProveedor
        codigoZonaProveedor
        codigoPrincipalProveedor
        codigoAlternoProveedor
    End Enum

    ''' <summary>
    ''' PrecioPublico is 9 and Datos3 is 10.
    ''' </summary>
    Private Enum CambioPrecios
        CodigoProveedor
        RutaArchivo
        DirectorioFTP
        UsuarioFTP
        PasswordFTP
        CodigoRelacionado
        Datos1
        DescripcionProducto
        Datos2
        PrecioPublico
        Datos3
    End Enum

    ''' <summary>
    ''' Starts at 1, so ConfigEmpresa is 1 and ConfigFacturaElectronica is 10.
    ''' </summary>
    Private Enum SeccionConfig
        ConfigEmpresa = 1
        ConfigGeneral
        ConfigVentas
        ConfigInventarios
        ConfigCompras
        ConfigDispositivos
        ConfigRespaldos
        ConfigTickets
        ConfigInterfacesMay
        ConfigFacturaElectronica
    End Enum

    ''' <summary>
    ''' The order must match the grid's column order; the grid handlers find the amount column by
    ''' monto (5).
    ''' </summary>
    Private Enum colConfiguracionGastos
        codigoSucursal
        periodo
        mesPeriodo
        idGasto
        descripcionGasto
        monto
    End Enum

    ''' <summary>
    ''' Modificar is column 2.
    ''' </summary>
    Private Enum colCatalagoGastos
        codigoGasto
        descripcionGasto
        Modificar
    End Enum

    ''' <summary>
    ''' estatus is column 2.
    ''' </summary>
    Private Enum colProv
        codigoProveedor
        nombreProveedor
        estatus
    End Enum

#End Region

#Region "Procedimientos"

    ''' <summary>
    ''' Resets every input of the expense panel before showing it, so a reopened panel never shows
    ''' the previous year's amounts.
    ''' </summary>
    Private Sub btnConfiguracionGastos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracionGastos.Click
        Try
            cboConfiguracionGastos.SelectedIndex = 0
            ConfiguracionGeneralDS.configuracionGastosDT.Clear()
            txtAnoConfiguracionGastos.Value = ""
            pnlConfiguracionGastos.Focus()

            Call Limpiar()
            Me.CerrarPantallaEsc = False
            ' Disables the expense catalog panel while this one is open, so only one of the two
            ' can be edited.
            If pnlCatalagoGastos.Visible = True Then
                pnlCatalagoGastos.Enabled = False
            End If
            pnlConfiguracionGastos.Visible = True
            pnlConfiguracionGastos.BringToFront()
            grdConfiguracionGastos.Visible = True

            ' Puts the grid on its first row before the year box gets focus.
            grdConfiguracionGastos.Row = 0
            txtAnoConfiguracionGastos.Focus()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the panel and resets the year, its Tag and the combo without calling Guardar, so
    ''' unsaved grid edits are dropped.
    ''' </summary>
    Private Sub btnConfiguracionGastosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracionGastosCancelar.Click
        Try
            pnlConfiguracionGastos.Visible = False
            ldtConfiguracionGastos.Clear()
            txtAnoConfiguracionGastos.Value = ""
            txtAnoConfiguracionGastos.Tag = ""
            cboConfiguracionGastos.SelectedIndex = 0

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Passes "" as the extra allowed character, whereas the amount column passes ".", so the year
    ''' accepts no decimal point.
    ''' </summary>
    Private Sub txtAnoConfiguracionGastos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoConfiguracionGastos.KeyPress
        Try
            Call lClsBase.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any edit to the year empties the grid, so amounts loaded for one year cannot be saved under
    ''' another.
    ''' </summary>
    Private Sub txtAnoConfiguracionGastos_ModifiedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAnoConfiguracionGastos.ModifiedChanged
        Try
            With grdConfiguracionGastos
                CaracteristicasTrueBDGrid(grdConfiguracionGastos)
                ConfiguracionGeneralDS.configuracionGastosDT.Clear()
            End With
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empty text is accepted; any other length is rejected, e.g. "24" clears the box and its Tag
    ''' and returns focus, while "2024" passes.
    ''' </summary>
    Private Sub txtAnoConfiguracionGastos_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAnoConfiguracionGastos.Validating
        Try
            If txtAnoConfiguracionGastos.Text.Trim <> "" Then
                If txtAnoConfiguracionGastos.Text.Trim.Length <> 4 Then
                    Me.mostrarMensaje("Proporcione un año correcto a 4 dígitos", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtAnoConfiguracionGastos.Text = ""
                    txtAnoConfiguracionGastos.Tag = ""
                    txtAnoConfiguracionGastos.Focus()
                End If
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try

    End Sub


    ''' <summary>
    ''' The grid is filled only here, after the year and combo are set.
    ''' </summary>
    Private Sub btnConfiguracionGastosBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracionGastosBuscar.Click
        Try
            configuraGridConfiguracionGastos()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter or Tab on the combo jumps straight to the search button.
    ''' </summary>
    Private Sub cboConfiguracionGastos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboConfiguracionGastos.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                btnConfiguracionGastosBuscar.Focus()

            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every key press ends marked handled with its character replaced by Chr(0), so typed
    ''' characters never reach the combo and it changes only through its list.
    ''' </summary>
    Private Sub cboConfiguracionGastos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboConfiguracionGastos.KeyPress
        Try
            If (IsNumeric(e.KeyChar)) Then
                e.Handled = True
            End If

            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If

            If Asc(e.KeyChar) <> 0 Then
                e.Handled = True
            End If
            e.KeyChar = Chr(0)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' As with the year, a new combo choice clears the grid until the search is run again.
    ''' </summary>
    Private Sub cboConfiguracionGastos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboConfiguracionGastos.SelectedIndexChanged
        Try
            With grdConfiguracionGastos
                CaracteristicasTrueBDGrid(grdConfiguracionGastos)
                ConfiguracionGeneralDS.configuracionGastosDT.Clear()
            End With
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Runs after a cell edit is committed, including the commit forced by UpdateData in
    ''' PreviewKeyDown.
    ''' </summary>
    Private Sub grdConfiguracionGastos_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdConfiguracionGastos.AfterColUpdate
        Try

            With grdConfiguracionGastos
                Select Case e.ColIndex
                    Case colConfiguracionGastos.monto

                        Dim Cantidad As String
                        Cantidad = ""
                        Cantidad = .Item(.Row, colConfiguracionGastos.monto).ToString
                        ' A cleared amount on a row that was blank before is set to 0 and deleted;
                        ' a cleared amount on a row that had a value gets that value back.
                        If Cantidad = "" Then
                            If lConfiguraciosGastoAnterior = "" Then
                                .Item(.Row, colConfiguracionGastos.monto) = 0
                                .Delete()
                            Else
                                .Item(.Row, colConfiguracionGastos.monto) = lConfiguraciosGastoAnterior
                            End If

                        Else
                            ' Records that the row has already moved, so the KeyDown for the same
                            ' Enter does not move again.
                            lGastoFilaMovida = True
                            ' On the last visible row (row 11 when VisibleRows is 12) focus goes
                            ' to Accept instead of a next row.
                            If grdConfiguracionGastos.Row <> grdConfiguracionGastos.VisibleRows - 1 Then
                                grdConfiguracionGastos.Focus()
                                grdConfiguracionGastos.Row = grdConfiguracionGastos.Row + 1
                            Else
                                btnConfiguracionGastosAceptar.Focus()
                            End If
                        End If

                End Select
            End With
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdConfiguracionGastos_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdConfiguracionGastos.BeforeColEdit
        Try
            Dim colIndex As Integer
            colIndex = grdConfiguracionGastos.Col

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdConfiguracionGastos_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdConfiguracionGastos.BeforeColUpdate
        Try
            Dim colIndex As Integer
            Dim lsMonto As String
            colIndex = grdConfiguracionGastos.Col
            Select Case colIndex
                Case colConfiguracionGastos.monto

                    lsMonto = ""
                    If grdConfiguracionGastos(grdConfiguracionGastos.Row, colConfiguracionGastos.monto).ToString.Trim.Length > 0 Then
                        lsMonto = grdConfiguracionGastos(grdConfiguracionGastos.Row, colConfiguracionGastos.monto).ToString.ToUpper
                    End If
                    ' Keeps the value before the edit so AfterColUpdate can restore it when the
                    ' amount is cleared.
                    lConfiguraciosGastoAnterior = e.OldValue.ToString
            End Select
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks grid data errors as handled so the grid shows no error message of its own.
    ''' </summary>
    Private Sub grdConfiguracionGastos_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdConfiguracionGastos.Error
        Try
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnConfiguracionGastosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfiguracionGastosAceptar.Click
        Try
            ' If Guardar throws, the next line is skipped and the panel stays open with the user's
            ' edits.
            Call Guardar(False, DialogResult.None)
            pnlConfiguracionGastos.Visible = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves only when AfterColUpdate has not already moved for this Enter, e.g. when Enter is
    ''' pressed on an amount that was not edited.
    ''' </summary>
    Private Sub grdConfiguracionGastos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConfiguracionGastos.KeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso Not lGastoFilaMovida Then

                Select Case grdConfiguracionGastos.Col
                    Case colConfiguracionGastos.monto
                        If grdConfiguracionGastos.Row <> grdConfiguracionGastos.VisibleRows - 1 Then
                            grdConfiguracionGastos.Row = grdConfiguracionGastos.Row + 1
                            grdConfiguracionGastos.Focus()
                        Else
                            ' After the last visible row, the grid goes back to row 0 and focus
                            ' moves to Accept.
                            grdConfiguracionGastos.Row = 0
                            btnConfiguracionGastosAceptar.Focus()
                        End If
                    Case Else

                End Select
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The key is first filtered as numeric with "." allowed; then lClsBase.Cantidad replaces it,
    ''' using the amount column's current text, the key code and the caret position.
    ''' </summary>
    Private Sub grdConfiguracionGastos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdConfiguracionGastos.KeyPress
        Try
            With grdConfiguracionGastos
                Call lClsBase.CampoNumerico(e.KeyChar, ".")
                e.KeyChar = lClsBase.Cantidad(.Columns(colConfiguracionGastos.monto).Text, AscW(e.KeyChar), 9, 2, .SelectionStart)
            End With
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdConfiguracionGastos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConfiguracionGastos.PreviewKeyDown
        Try
            ' utiliza la tecla Enter para actualizar la fila editada
            If e.KeyCode = Keys.Escape Then
                ' Escape hides the panel and empties the table without saving.
                pnlConfiguracionGastos.Visible = False
                ConfiguracionGeneralDS.configuracionGastosDT.Clear()
            End If
            If e.KeyCode = Keys.Enter Then

                ' Clears the flag before the commit so AfterColUpdate can set it again for this
                ' key press.
                lGastoFilaMovida = False
                If grdConfiguracionGastos.EditActive Then
                    ' Committing here raises BeforeColUpdate and AfterColUpdate before KeyDown
                    ' sees the same Enter.
                    grdConfiguracionGastos.UpdateData()
                End If
            End If

            If e.KeyCode = Keys.Tab Then

            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


End Class
