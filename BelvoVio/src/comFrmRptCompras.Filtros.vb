' Handles the filter and grouping controls of a purchases report form, which has three parallel
' sets of controls: a general set, a Compras set and a Dev set. Each filter set has three
' filter-kind combos, each paired with a value combo; each grouping set has three grouper combos.
' Checkboxes unlock a panel and wipe its selections when unchecked. Validating handlers unlock the
' next slot in order, reject a choice already made in the same set by resetting it to -1, and
' otherwise call llenarfiltrodatos to fill the paired value combo. The filter kind is the
' zero-based item position, so every filter combo must list its items in the order of that Select
' Case.
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloVentas
Imports ModuloCompras
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class comFrmRptCompras
    Inherits cnfFrmBase

    ''' <summary>
    ''' Fills cboFiltroDato with the choices for one filter kind. Catalog kinds are bound to a data
    ''' table, using the code column as ValueMember and the name or description column as
    ''' DisplayMember. Yes/No and product-type kinds get fixed string items with no value member.
    ''' opcion is a combo SelectedIndex, so -1 or any index past 7 matches no case and leaves the
    ''' combo as it was. Any failure is rethrown wrapped with a fixed message, and the calling
    ''' Validating handlers show it through mostrarMensaje.
    ''' </summary>
    Public Sub llenarfiltrodatos(ByVal opcion As Integer, ByVal cboFiltroDato As System.Windows.Forms.ComboBox)
        Try
            ' The zero-based index becomes the one-based case number. For example, SelectedIndex 0
            ' runs Case 1 (providers), SelectedIndex 3 runs Case 4 (products), and -1 runs Case 0,
            ' which does nothing.
            Select Case opcion + 1
                Case 1 'Proveedores
                    ' The shared lProveedores listing is refilled on every call before it is
                    ' bound, so the combo shows current rows.
                    lProveedores.FillDataListado()
                    With cboFiltroDato
                        ' Binding through DataSource replaces any items that were added by hand in
                        ' a fixed-list case.
                        .DataSource = lProveedores.prListadoDT
                        .ValueMember = lProveedores.prListadoDT.codigoProveedorColumn.ColumnName
                        .DisplayMember = lProveedores.prListadoDT.nombreProveedorColumn.ColumnName
                    End With
                Case 2
                    ' A new Departamentos object is created on lcnConexion for each call, so each
                    ' selection loads the departments again.
                    Dim departamentos As New ModuloCatalogos.Departamentos(lcnConexion)
                    departamentos.fillData()
                    With cboFiltroDato
                        .DataSource = departamentos.prDepartamentosDT
                        .ValueMember = departamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
                        .DisplayMember = departamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
                    End With
                Case 3 'Tiene impuesto
                    With cboFiltroDato
                        ' The combo is unbound before Items.Clear, because Windows Forms does not
                        ' allow Items to be changed while a DataSource is set. Unbinding is what
                        ' lets this case follow a catalog case.
                        .DataSource = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")
                    End With
                Case 4
                    ' Products are loaded into a fresh local table rather than a shared one, using
                    ' the branch code from the general configuration.
                    Dim dt As New ModuloCatalogos.ProductosDS.ListadoConsultaDTDataTable
                    lProductos.FillDataListadoProductos(0, 1, lClsConfiguracionGeneral.prCodigoSucursal, dt, 1)
                    With cboFiltroDato
                        .DataSource = dt
                        ' The column names are read from lProductos.prProductosDT but applied to
                        ' dt, so binding works only if dt has columns with those same names.
                        .ValueMember = lProductos.prProductosDT.codigoProductoColumn.ColumnName
                        .DisplayMember = lProductos.prProductosDT.descripcionProductoColumn.ColumnName
                    End With
                Case 5
                    'Igual
                    With cboFiltroDato
                        .DataSource = Nothing
                        ' Unlike Case 3, this case also clears Text, so no leftover typed or bound
                        ' text remains over the new Yes/No list.
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")

                    End With
                Case 6
                    'Tipo producto
                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        ' The three product types are plain strings, so a later reader of this
                        ' filter gets the selected text, not a code.
                        .Items.Add("Unidad")
                        .Items.Add("Granel")
                        .Items.Add("Servicio")
                    End With
                Case 7
                    'Usuario producto
                    lUsuarios.FillDataListadoTodos()
                    With cboFiltroDato
                        .DataSource = lUsuarios.prListadoDT
                        ' For users, the value kept for each row is the IDUsuarioCifrado column,
                        ' and the name column is what is displayed.
                        .ValueMember = lUsuarios.prListadoDT.IDUsuarioCifradoColumn.ColumnName
                        .DisplayMember = lUsuarios.prListadoDT.NombUsuarioColumn.ColumnName
                    End With
                Case 8
                    'estado vigente
                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")
                    End With
            End Select
        Catch ex As Exception
            ' Wrapping keeps the original error as InnerException under a generic message about
            ' loading filter data.
            Throw New Exception("Error al tratar de cargar datos filtro.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checking the box opens the grouping panel, but only the first grouper becomes usable.
    ''' Groupers 2 and 3 stay disabled until cboGrupo_SelectedIndexChanged enables each one after
    ''' its predecessor gets a selection.
    ''' </summary>
    Private Sub chkCambiarAgrupacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarAgrupacion.CheckedChanged
        If chkCambiarAgrupacion.Checked = True Then
            pnlAgrupacion.Enabled = True
            cboGrupo2.Enabled = False
            cboGrupo3.Enabled = False
        Else
            pnlAgrupacion.Enabled = False
            ' Unchecking clears all three groupers, so no grouping from a closed panel is left
            ' selected.
            cboGrupo1.Text = Nothing
            cboGrupo2.Text = Nothing
            cboGrupo3.Text = Nothing
        End If
        ' The visibility lines run in both branches, so the second and third groupers and their
        ' labels are always visible after a toggle.
        cboGrupo2.Visible = True
        Label13.Visible = True
        cboGrupo3.Visible = True
        Label14.Visible = True
    End Sub

    ''' <summary>
    ''' Checking the box unlocks the general filter panel. Unchecking clears all three filter kinds
    ''' and unbinds and empties their value combos.
    ''' </summary>
    Private Sub chkCambiarFiltros_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarFiltros.CheckedChanged
        If chkCambiarFiltros.Checked = True Then
            pnlFiltros.Enabled = True
        Else
            pnlFiltros.Enabled = False
            cboFiltro1.Text = Nothing
            cboFiltroDato1.DataSource = Nothing
            cboFiltroDato1.Items.Clear()

            cboFiltro2.Text = Nothing
            cboFiltroDato2.DataSource = Nothing
            cboFiltroDato2.Items.Clear()

            cboFiltro3.Text = Nothing
            cboFiltroDato3.DataSource = Nothing
            cboFiltroDato3.Items.Clear()
        End If
        ' In both branches, filters 2 and 3 are left disabled, so the user must first validate
        ' filter 1 to unlock filter 2, and then filter 2 to unlock filter 3.
        cboFiltro2.Enabled = False
        cboFiltro2.Visible = True
        cboFiltroDato2.Enabled = False
        cboFiltroDato2.Visible = True
        Label11.Visible = True
        cboFiltro3.Enabled = False
        cboFiltro3.Visible = True
        cboFiltroDato3.Enabled = False
        cboFiltroDato3.Visible = True
        Label12.Visible = True
    End Sub

    ''' <summary>
    ''' Runs when focus leaves filter 1. A non-empty choice unlocks filter 2 and its value combo;
    ''' filter 3 is shown but stays disabled until filter 2 is validated. The choice is then checked
    ''' against the other two filters, and the value combo is loaded for the chosen kind. An empty
    ''' choice clears and locks filter 2 instead.
    ''' </summary>
    Private Sub cboFiltro1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro1.Validating

        Try
            ' Text that matches no item leaves SelectedIndex at -1. If filter 2 is also empty, the
            ' two indexes are equal, so the duplicate message below appears.
            If cboFiltro1.Text <> Nothing Then
                cboFiltro2.Visible = True
                cboFiltro2.Enabled = True
                Label11.Visible = True
                cboFiltro3.Visible = True
                Label12.Visible = True
                cboFiltroDato2.Visible = True
                cboFiltroDato2.Enabled = True
                cboFiltroDato3.Visible = True


                'Evitar que elija el mismo filtro
                If cboFiltro1.SelectedIndex = cboFiltro2.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato1.DataSource = Nothing
                    cboFiltroDato1.Items.Clear()
                    ' Resetting to -1 clears the selection, so the stale choice cannot be used as
                    ' a filter kind.
                    cboFiltro1.SelectedIndex = -1
                    Exit Sub
                End If
                ' A clash with filter 3 is resolved the other way round: filter 3 is cleared and
                ' filter 1 keeps its choice and still loads its values.
                If cboFiltro1.SelectedIndex = cboFiltro3.SelectedIndex Then
                    cboFiltroDato3.DataSource = Nothing
                    cboFiltroDato3.Items.Clear()
                    cboFiltro3.SelectedIndex = -1
                End If

                'Llenar Dato Filtro
                llenarfiltrodatos(cboFiltro1.SelectedIndex, cboFiltroDato1)
            ElseIf cboFiltro1.Text = Nothing Then
                ' Clearing filter 1 also clears filter 2 and its values and locks filter 2, so
                ' filter 2 cannot stand while filter 1 is empty.
                cboFiltroDato1.Text = Nothing
                cboFiltro2.Text = Nothing
                cboFiltroDato2.DataSource = Nothing
                cboFiltroDato2.Items.Clear()

                cboFiltro2.Enabled = False
                cboFiltroDato2.Enabled = False

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves filter 2. Filter 3 is unlocked first, then filter 2 is checked
    ''' against both filters 1 and 3. For example, if filters 1 and 2 both have index 2, filter 2 is
    ''' reset, its values are emptied, and deshabilitarFiltro3 locks filter 3 again.
    ''' </summary>
    Private Sub cboFiltro2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro2.Validating
        Try
            If cboFiltro2.Text <> "" Then
                Label12.Visible = True
                cboFiltro3.Visible = True
                cboFiltro3.Enabled = True
                cboFiltroDato3.Visible = True
                cboFiltroDato3.Enabled = True
                If cboFiltro2.SelectedIndex = cboFiltro1.SelectedIndex Or cboFiltro2.SelectedIndex = cboFiltro3.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato2.DataSource = Nothing
                    cboFiltroDato2.Items.Clear()
                    cboFiltro2.SelectedIndex = -1
                    ' This call undoes the filter 3 unlock made a few lines above, because filter
                    ' 2 no longer holds a choice.
                    deshabilitarFiltro3(cboFiltro3, cboFiltroDato3)
                    Exit Sub
                End If
                'Llenar Dato Filtro
                llenarfiltrodatos(cboFiltro2.SelectedIndex, cboFiltroDato2)
            ElseIf cboFiltro2.Text = Nothing Then
                ' Emptying filter 2 clears its value text and clears and locks filter 3, so filter
                ' 3 never stays active after its predecessor is emptied.
                cboFiltroDato2.Text = Nothing
                deshabilitarFiltro3(cboFiltro3, cboFiltroDato3)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deja vacío y deshabilitado el tercer filtro de un juego, cuando su segundo filtro se borra o repite otro.
    ''' </summary>
    Private Sub deshabilitarFiltro3(ByVal cboFiltro3 As ComboBox, ByVal cboFiltroDato3 As ComboBox)
        ' The parameters have the same names as form fields but refer to the controls passed in.
        ' The same method therefore serves both the general set and the Compras set. Only text and
        ' enabled state are reset; the value combo keeps its bound list.
        cboFiltro3.Text = Nothing
        cboFiltroDato3.Text = Nothing
        cboFiltro3.Enabled = False
        cboFiltroDato3.Enabled = False
    End Sub

    ''' <summary>
    ''' The SelectedIndex &gt; -1 guard keeps an empty filter 3 from matching an empty filter 1 or 2
    ''' at -1.
    ''' </summary>
    Private Sub cboFiltro3_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro3.Validating
        Try
            ' For example, if filter 1 is index 4 and filter 3 is also index 4, the duplicate
            ' branch runs.
            If cboFiltro3.SelectedIndex > -1 AndAlso (cboFiltro3.SelectedIndex = cboFiltro1.SelectedIndex Or cboFiltro3.SelectedIndex = cboFiltro2.SelectedIndex) Then
                mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboFiltroDato3.DataSource = Nothing
                cboFiltroDato3.Text = Nothing
                cboFiltroDato3.Items.Clear()
                cboFiltro3.SelectedIndex = -1
                Exit Sub
            End If
            'Llenar Dato Filtro
            llenarfiltrodatos(cboFiltro3.SelectedIndex, cboFiltroDato3)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves the first and second groupers of all three sets. It tells them apart by
    ''' control name through the late-bound sender.name, and a selection unlocks the next grouper in
    ''' the same set. Going back to -1 does not lock the next grouper again, and the third groupers
    ''' are not handled here.
    ''' </summary>
    Private Sub cboGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGrupo1.SelectedIndexChanged, cboGrupo2.SelectedIndexChanged, cboGrupo1Compras.SelectedIndexChanged, cboGrupo2Compras.SelectedIndexChanged, cboGrupo1Dev.SelectedIndexChanged, cboGrupo2Dev.SelectedIndexChanged
        Try
            If sender.name = cboGrupo1.Name Then
                If cboGrupo1.SelectedIndex > -1 Then
                    cboGrupo2.Enabled = True
                End If
            ElseIf sender.name = cboGrupo2.Name Then
                If cboGrupo2.SelectedIndex > -1 Then
                    cboGrupo3.Enabled = True
                End If
            ElseIf sender.name = cboGrupo1Compras.Name Then
                If cboGrupo1Compras.SelectedIndex > -1 Then
                    cboGrupo2Compras.Enabled = True
                End If
            ElseIf sender.name = cboGrupo2Compras.Name Then
                If cboGrupo2Compras.SelectedIndex > -1 Then
                    cboGrupo3Compras.Enabled = True
                End If
            ElseIf sender.name = cboGrupo1Dev.Name Then
                If cboGrupo1Dev.SelectedIndex > -1 Then
                    cboGrupo2Dev.Enabled = True
                End If
            ElseIf sender.name = cboGrupo2Dev.Name Then
                If cboGrupo2Dev.SelectedIndex > -1 Then
                    cboGrupo3Dev.Enabled = True
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler checks every grouper of the three sets. inter starts as False and becomes True
    ''' only when the sender has a selection that equals another grouper's index in its own set.
    ''' </summary>
    Private Sub cboGrupo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboGrupo1.Validating, cboGrupo2.Validating, cboGrupo3.Validating, cboGrupo1Compras.Validating, cboGrupo2Compras.Validating, cboGrupo3Compras.Validating, cboGrupo1Dev.Validating, cboGrupo2Dev.Validating, cboGrupo3Dev.Validating
        Dim inter As Boolean
        Try
            ' Without this guard, an empty grouper would match any other empty grouper at -1 and
            ' raise a false duplicate.
            If DirectCast(sender, ComboBox).SelectedIndex > -1 Then
                Select Case DirectCast(sender, ComboBox).Name
                    Case cboGrupo1.Name
                        ' For example, with cboGrupo1 at index 1 and cboGrupo3 at index 1, leaving
                        ' cboGrupo1 sets inter. With cboGrupo2 at -1 and cboGrupo1 at 0, there is
                        ' no match.
                        If cboGrupo1.SelectedIndex = cboGrupo2.SelectedIndex Or cboGrupo1.SelectedIndex = cboGrupo3.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo2.Name
                        If cboGrupo1.SelectedIndex = cboGrupo2.SelectedIndex Or cboGrupo2.SelectedIndex = cboGrupo3.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo3.Name
                        If cboGrupo1.SelectedIndex = cboGrupo3.SelectedIndex Or cboGrupo2.SelectedIndex = cboGrupo3.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo1Compras.Name
                        If cboGrupo1Compras.SelectedIndex = cboGrupo2Compras.SelectedIndex Or cboGrupo1Compras.SelectedIndex = cboGrupo3Compras.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo2Compras.Name
                        If cboGrupo1Compras.SelectedIndex = cboGrupo2Compras.SelectedIndex Or cboGrupo2Compras.SelectedIndex = cboGrupo3Compras.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo3Compras.Name
                        If cboGrupo1Compras.SelectedIndex = cboGrupo3Compras.SelectedIndex Or cboGrupo2Compras.SelectedIndex = cboGrupo3Compras.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo1Dev.Name
                        If cboGrupo1Dev.SelectedIndex = cboGrupo2Dev.SelectedIndex Or cboGrupo1Dev.SelectedIndex = cboGrupo3Dev.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo2Dev.Name
                        If cboGrupo1Dev.SelectedIndex = cboGrupo2Dev.SelectedIndex Or cboGrupo2Dev.SelectedIndex = cboGrupo3Dev.SelectedIndex Then
                            inter = True
                        End If
                    Case cboGrupo3Dev.Name
                        If cboGrupo1Dev.SelectedIndex = cboGrupo3Dev.SelectedIndex Or cboGrupo2Dev.SelectedIndex = cboGrupo3Dev.SelectedIndex Then
                            inter = True
                        End If
                End Select
            End If
            If inter Then
                mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                ' lAbortaChange is True only while the index is being reset, so any code that
                ' reads it during the change events that follow can tell this reset apart from a
                ' user choice.
                lAbortaChange = True
                DirectCast(sender, ComboBox).SelectedIndex = -1
                lAbortaChange = False
                ' Focus goes back to the rejected grouper so the user picks a different one right
                ' away.
                DirectCast(sender, ComboBox).Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general grouping toggle, applied to the Compras groupers, but without touching
    ''' any labels.
    ''' </summary>
    Private Sub chkCambiarAgrupacionCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarAgrupacionCompras.CheckedChanged
        Try
            If chkCambiarAgrupacionCompras.Checked = True Then
                pnlAgrupacionCompras.Enabled = True
                cboGrupo2Compras.Enabled = False
                cboGrupo3Compras.Enabled = False
            Else
                pnlAgrupacionCompras.Enabled = False
                cboGrupo1Compras.Text = Nothing
                cboGrupo2Compras.Text = Nothing
                cboGrupo3Compras.Text = Nothing
            End If
            cboGrupo2Compras.Visible = True
            cboGrupo3Compras.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general filter toggle, applied to the Compras filters. Filters 2 and 3 end up
    ''' disabled in both branches, so they are unlocked again only through the validation chain.
    ''' </summary>
    Private Sub chkCambiarFiltrosCompras_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarFiltrosCompras.CheckedChanged
        Try
            If chkCambiarFiltrosCompras.Checked = True Then
                pnlFiltrosCompras.Enabled = True
            Else
                pnlFiltrosCompras.Enabled = False

                cboFiltro1Compras.Text = Nothing
                cboFiltroDato1Compras.DataSource = Nothing
                cboFiltroDato1Compras.Items.Clear()

                cboFiltro2Compras.Text = Nothing
                cboFiltroDato2Compras.DataSource = Nothing
                cboFiltroDato2Compras.Items.Clear()

                cboFiltro3Compras.Text = Nothing
                cboFiltroDato3Compras.DataSource = Nothing
                cboFiltroDato3Compras.Items.Clear()
            End If
            cboFiltro2Compras.Enabled = False
            cboFiltro2Compras.Visible = True
            cboFiltroDato2Compras.Enabled = False
            cboFiltroDato2Compras.Visible = True
            cboFiltro3Compras.Enabled = False
            cboFiltro3Compras.Visible = True
            cboFiltroDato3Compras.Enabled = False
            cboFiltroDato3Compras.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general grouping toggle, applied to the Dev groupers and their panel.
    ''' </summary>
    Private Sub chkCambiarAgrupacionDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarAgrupacionDev.CheckedChanged
        Try
            If chkCambiarAgrupacionDev.Checked = True Then
                pnlAgrupacionDevoluciones.Enabled = True
                cboGrupo2Dev.Enabled = False
                cboGrupo3Dev.Enabled = False
            Else
                pnlAgrupacionDevoluciones.Enabled = False
                cboGrupo1Dev.Text = Nothing
                cboGrupo2Dev.Text = Nothing
                cboGrupo3Dev.Text = Nothing
            End If
            cboGrupo2Dev.Visible = True
            cboGrupo3Dev.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general filter toggle, applied to the Dev filters. Unchecking unbinds and
    ''' empties all three Dev value combos.
    ''' </summary>
    Private Sub chkCambiarFiltrosDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarFiltrosDev.CheckedChanged
        Try
            If chkCambiarFiltrosDev.Checked = True Then
                pnlFiltrosDevoluciones.Enabled = True
            Else
                pnlFiltrosDevoluciones.Enabled = False

                cboFiltro1Dev.Text = Nothing
                cboFiltroDato1Dev.DataSource = Nothing
                cboFiltroDato1Dev.Items.Clear()

                cboFiltro2Dev.Text = Nothing
                cboFiltroDato2Dev.DataSource = Nothing
                cboFiltroDato2Dev.Items.Clear()

                cboFiltro3Dev.Text = Nothing
                cboFiltroDato3Dev.DataSource = Nothing
                cboFiltroDato3Dev.Items.Clear()
            End If
            cboFiltro2Dev.Enabled = False
            cboFiltro2Dev.Visible = True
            cboFiltroDato2Dev.Enabled = False
            cboFiltroDato2Dev.Visible = True
            cboFiltro3Dev.Enabled = False
            cboFiltro3Dev.Visible = True
            cboFiltroDato3Dev.Enabled = False
            cboFiltroDato3Dev.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the filter 1 validation for the general set, applied to the Compras set. The labels
    ''' it shows are Label11 and Label12, the same ones the general set shows.
    ''' </summary>
    Private Sub cboFiltro1Compras_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro1Compras.Validating
        Try
            If cboFiltro1Compras.Text <> Nothing Then
                cboFiltro2Compras.Visible = True
                cboFiltro2Compras.Enabled = True
                Label11.Visible = True
                cboFiltro3Compras.Visible = True
                Label12.Visible = True
                cboFiltroDato2Compras.Visible = True
                cboFiltroDato2Compras.Enabled = True
                cboFiltroDato3Compras.Visible = True


                'Evitar que elija el mismo filtro
                If cboFiltro1Compras.SelectedIndex = cboFiltro2Compras.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato1Compras.DataSource = Nothing
                    cboFiltroDato1Compras.Items.Clear()
                    cboFiltro1Compras.SelectedIndex = -1
                    Exit Sub
                End If
                If cboFiltro1Compras.SelectedIndex = cboFiltro3Compras.SelectedIndex Then
                    cboFiltroDato3Compras.DataSource = Nothing
                    cboFiltroDato3Compras.Items.Clear()
                    cboFiltro3Compras.SelectedIndex = -1
                End If

                'Llenar Dato Filtro
                llenarfiltrodatos(cboFiltro1Compras.SelectedIndex, cboFiltroDato1Compras)
            ElseIf cboFiltro1Compras.Text = Nothing Then
                cboFiltroDato1Compras.Text = Nothing
                cboFiltro2Compras.Text = Nothing
                cboFiltroDato2Compras.DataSource = Nothing
                cboFiltroDato2Compras.Items.Clear()

                cboFiltro2Compras.Enabled = False
                cboFiltroDato2Compras.Enabled = False

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general filter 2 validation, applied to the Compras set. deshabilitarFiltro3
    ''' receives the Compras filter 3 pair, so only that set is locked.
    ''' </summary>
    Private Sub cboFiltro2Compras_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro2Compras.Validating
        Try
            If cboFiltro2Compras.Text <> "" Then
                Label12.Visible = True
                cboFiltro3Compras.Visible = True
                cboFiltro3Compras.Enabled = True
                cboFiltroDato3Compras.Visible = True
                cboFiltroDato3Compras.Enabled = True
                If cboFiltro2Compras.SelectedIndex = cboFiltro1Compras.SelectedIndex Or cboFiltro2Compras.SelectedIndex = cboFiltro3Compras.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato2Compras.DataSource = Nothing
                    cboFiltroDato2Compras.Items.Clear()
                    cboFiltro2Compras.SelectedIndex = -1
                    deshabilitarFiltro3(cboFiltro3Compras, cboFiltroDato3Compras)
                    Exit Sub
                End If
                'Llenar Dato Filtro
                llenarfiltrodatos(cboFiltro2Compras.SelectedIndex, cboFiltroDato2Compras)
            ElseIf cboFiltro2Compras.Text = Nothing Then
                cboFiltroDato2Compras.Text = Nothing
                deshabilitarFiltro3(cboFiltro3Compras, cboFiltroDato3Compras)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general filter 3 validation, applied to the Compras set. Its -1 guard keeps
    ''' empty slots from counting as duplicates.
    ''' </summary>
    Private Sub cboFiltro3Compras_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro3Compras.Validating
        Try
            If cboFiltro3Compras.SelectedIndex > -1 AndAlso (cboFiltro3Compras.SelectedIndex = cboFiltro1Compras.SelectedIndex Or cboFiltro3Compras.SelectedIndex = cboFiltro2Compras.SelectedIndex) Then
                mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboFiltroDato3Compras.DataSource = Nothing
                cboFiltroDato3Compras.Text = Nothing
                cboFiltroDato3Compras.Items.Clear()
                cboFiltro3Compras.SelectedIndex = -1
                Exit Sub
            End If
            'Llenar Dato Filtro
            llenarfiltrodatos(cboFiltro3Compras.SelectedIndex, cboFiltroDato3Compras)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the general filter 1 validation, applied to the Dev set: it unlocks Dev filter 2,
    ''' resolves clashes with Dev filters 2 and 3, and loads the Dev value combo.
    ''' </summary>
    Private Sub cboFiltro1Dev_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro1Dev.Validating
        Try
            If cboFiltro1Dev.Text <> Nothing Then
                cboFiltro2Dev.Visible = True
                cboFiltro2Dev.Enabled = True
                Label11.Visible = True
                cboFiltro3Dev.Visible = True
                Label12.Visible = True
                cboFiltroDato2Dev.Visible = True
                cboFiltroDato2Dev.Enabled = True
                cboFiltroDato3Dev.Visible = True


                'Evitar que elija el mismo filtro
                If cboFiltro1Dev.SelectedIndex = cboFiltro2Dev.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato1Dev.DataSource = Nothing
                    cboFiltroDato1Dev.Items.Clear()
                    cboFiltro1Dev.SelectedIndex = -1
                    Exit Sub
                End If
                If cboFiltro1Dev.SelectedIndex = cboFiltro3Dev.SelectedIndex Then
                    cboFiltroDato3Dev.DataSource = Nothing
                    cboFiltroDato3Dev.Items.Clear()
                    cboFiltro3Dev.SelectedIndex = -1
                End If

                'Llenar Dato Filtro
                llenarfiltrodatos(cboFiltro1Dev.SelectedIndex, cboFiltroDato1Dev)
            ElseIf cboFiltro1Dev.Text = Nothing Then
                ' Emptying Dev filter 1 clears Dev filter 2 and its value list and locks them. Dev
                ' filter 3 is left untouched here.
                cboFiltroDato1Dev.Text = Nothing
                cboFiltro2Dev.Text = Nothing
                cboFiltroDato2Dev.DataSource = Nothing
                cboFiltroDato2Dev.Items.Clear()

                cboFiltro2Dev.Enabled = False
                cboFiltroDato2Dev.Enabled = False

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


End Class
