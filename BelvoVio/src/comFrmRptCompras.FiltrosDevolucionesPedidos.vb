' Drives the cascaded filters and order options of the purchases report form. Each of the three
' filter levels pairs a filter-choice combo with a data combo. Validating a level rejects a filter
' already chosen at another level by comparing list positions; otherwise it loads that level's
' data combo through llenarfiltrodatos. Emptying the second level turns off the third through
' deshabilitarFiltro3.
Option Strict On
Imports ModuloVentas
Imports ModuloCatalogos
Imports ModuloCompras
Imports Torvavan.ConexionSQL
Imports ServidorLicenciasdll


Partial Public Class comFrmRptCompras
    Inherits cnfFrmBase

#Region "Eventos Validating del filtro "

    Private Sub cboFiltro2Dev_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro2Dev.Validating
        Try
            If cboFiltro2Dev.Text <> "" Then
                ' The third level is shown and enabled as soon as the second level has any text,
                ' and disabled again if the second level repeats another filter.
                Label12.Visible = True ' label del filtro de 3 niveles 
                cboFiltro3Dev.Visible = True
                cboFiltro3Dev.Enabled = True
                cboFiltroDato3Dev.Visible = True
                cboFiltroDato3Dev.Enabled = True
                ' Equal SelectedIndex values count as the same filter, so all three filter combos
                ' must list their filters in the same order.
                If cboFiltro2Dev.SelectedIndex = cboFiltro1Dev.SelectedIndex Or cboFiltro2Dev.SelectedIndex = cboFiltro3Dev.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    ' DataSource is cleared first because WinForms refuses Items.Clear while a
                    ' data source is bound.
                    cboFiltroDato2Dev.DataSource = Nothing
                    cboFiltroDato2Dev.Items.Clear()
                    cboFiltro2Dev.SelectedIndex = -1
                    deshabilitarFiltro3(cboFiltro3Dev, cboFiltroDato3Dev)
                    Exit Sub
                Else
                    llenarfiltrodatos(cboFiltro2Dev.SelectedIndex, cboFiltroDato2Dev)
                End If
            ElseIf cboFiltro2Dev.Text = Nothing Then
                cboFiltroDato2Dev.Text = Nothing

                deshabilitarFiltro3(cboFiltro3Dev, cboFiltroDato3Dev)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cboFiltro3Dev_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro3Dev.Validating
        Try
            ' The > -1 guard keeps an empty third level from matching. For example, if the first
            ' level is at position 2 and the third is also set to 2, the third is rejected.
            If cboFiltro3Dev.SelectedIndex > -1 AndAlso (cboFiltro3Dev.SelectedIndex = cboFiltro1Dev.SelectedIndex Or cboFiltro3Dev.SelectedIndex = cboFiltro2Dev.SelectedIndex) Then
                mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboFiltroDato3Dev.DataSource = Nothing
                cboFiltroDato3Dev.Text = Nothing
                cboFiltroDato3Dev.Items.Clear()
                cboFiltro3Dev.SelectedIndex = -1
                Exit Sub
            End If
            llenarfiltrodatos(cboFiltro3Dev.SelectedIndex, cboFiltroDato3Dev)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub chkFiltraPedidos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFiltraPedidos.CheckedChanged
        Try
            ' Filtering by supplier order and grouping orders exclude each other. Unchecking
            ' re-enables grouping but leaves it unchecked.
            If chkFiltraPedidos.Checked = True Then
                pnlFiltrarProveedor.Enabled = True ' se activa pedidos proveedores
                chkAgruparPedidos.Enabled = False

            Else
                pnlFiltrarProveedor.Enabled = False
                chkAgruparPedidos.Checked = False
                chkAgruparPedidos.Enabled = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboPedidosProveedores_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboPedidosProveedores.KeyPress
        Try
            ' Every keystroke is discarded, so the combo changes only by picking an item from its
            ' list.
            e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Values start at 1, so no section maps to zero.
    ''' </summary>
    Private Enum SeccionReporte As Integer
        ReporteCompras = 1
        ReporteDevoluciones = 2
        ReporteBonificacionesNC = 3
        ReportePedidos = 4
    End Enum

End Class
