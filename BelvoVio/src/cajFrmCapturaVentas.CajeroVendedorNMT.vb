Imports ProyectoBase
Imports System.Data.SqlClient
Imports System.Windows.Forms.Application
Imports ModuloCatalogos
Imports Torvavan.TI.CalleRo
Imports BelvoVio.cnfFrmMensajes
Imports System.Drawing

Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

#Region "clases"
#End Region

#Region "Variables"

#End Region

#Region "Enumeraciones"

    Private Enum ColUsuarios
        IDUsuario
        LogIn
        NombUsuario
        Rol
        Estatus
        IDUsuarioCifrado
    End Enum

    Private Enum OpcionesVentas
        Ninguna
        Nuevo
        SuprProducto
        CantProducto
        SelecCliente
        AgregarVtaPte
        Totalizar
        CambioCajero
    End Enum

    Private Enum tipoPrecio
        MaximoPublico
        FinalVenta
        EspecialVenta
    End Enum

    Private Enum RespuestaValidaproducto
        ProductoAgregadoOK
        ProductoAgregadoError
        ProductoEliminadoOK
        ProductoEliminadoError
        NoSeCapturoCodigoProducto = 39
        CodigoProductoNoExiste = 40
        CantidadDeProductosMuyGrande = 139
        ProductoNoEsGranel = 187
        ProductoNoAgregadoEsGratisCS = 4
    End Enum

#End Region



#Region "Metodos y funciones"
    Private Function obtenerPrecioVentaConIVA(ByVal codigoProducto As Integer) As Double
        Try
            obtenerPrecioVentaConIVA = 0

            Dim lclsProductos As New Productos(lcnConexion)
            If lclsProductos.fillData(codigoProducto) Then

                If lclsClientes.hayDatos Then
                    Select Case lclsClientes.prUnRegistro(Clientes.campo.precio)

                        Case tipoPrecio.FinalVenta
                            obtenerPrecioVentaConIVA = lclsProductos.prUnRegistro(Productos.campo.precioVentaIVA)
                            lTipoPrecioVenta = tipoPrecio.FinalVenta

                        Case tipoPrecio.EspecialVenta
                            obtenerPrecioVentaConIVA = lclsProductos.prUnRegistro(lCdescuentoXVolumen)
                            lTipoPrecioVenta = tipoPrecio.EspecialVenta

                        Case Else
                            obtenerPrecioVentaConIVA = lclsProductos.prUnRegistro(Productos.campo.precioVentaIVA)
                            lTipoPrecioVenta = tipoPrecio.MaximoPublico

                    End Select
                Else
                    obtenerPrecioVentaConIVA = lclsProductos.prUnRegistro(Productos.campo.precioVentaIVA)
                    lTipoPrecioVenta = tipoPrecio.FinalVenta

                End If

            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el precio del cliente", ex)
        End Try
    End Function

    Private Function HayProductosConBeneficios(ByVal codigoRelacionado As String) As Boolean
        Try
            If lAplicaBeneficios AndAlso ldtProductosProgramaLealtad.Rows.Count > 0 Then
                Dim dr() As DataRow
                dr = ldtProductosProgramaLealtad.Select("codigoRelacionado = '" & Replace(codigoRelacionado, "'", "''") & "'")

                If dr.Length > 0 Then
                    Return True
                End If

            End If

            Return False

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si el producto agregago tiene beneficios", ex)
        End Try
    End Function

#Region "Manejo del cajero"
    Private Sub btnF3Vendedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF3Vendedor.Click
        Try
            CambiarCajero()
            txtEntradaDatos.Focus()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub CambiarCajero()
        Try
            If pnlObservaciones.Visible = True Then Exit Sub
            If pnlFormasPago.Visible = True Then Exit Sub
            If grdClientes.Visible = True Then Exit Sub


            If Not llenaListadoUsuarios() Then
                mostrarMensaje("No hay usuarios registrados para asignar la venta", tipoBotones.SinBotones, tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            txtCajeroPassword.Enabled = True
            txtCajeroPassword.Value = ""
            If lClsConfiguracionGeneral.prContraseñaVendedor = False Then
                txtCajeroPassword.Enabled = False
                lblVendedor.Visible = False

            End If

            btnF3Vendedor.Appearance.ForeColor = Color.IndianRed
            pnlCambiarCajero.Visible = True
            ConfigurarOpcionVenta(OpcionesVentas.CambioCajero)

            grdListadoUsuarios.Focus()
            grdListadoUsuarios.Row = 0

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Public Function llenaListadoUsuarios() As Boolean
        Try
            lclsUsuarios.limpiarDatos()
            If grdListadoUsuarios.DataSource IsNot Nothing Then
                grdListadoUsuarios.DataSource.Clear()
            End If

            If lclsUsuarios.FillDataListado Then
                configuraGridUsuarios()
                Return True
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado", ex)
        End Try
    End Function

    Private Sub configuraGridUsuarios()
        Try
            CaracteristicasTrueBDGrid(Me.grdListadoUsuarios)

            With Me.grdListadoUsuarios
                .DataSource = lclsUsuarios.prListadoDT
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False

                .AllowSort = False

                .Splits(0).DisplayColumns(ColUsuarios.IDUsuario).Visible = False
                .Splits(0).DisplayColumns(ColUsuarios.LogIn).Visible = False
                .Splits(0).DisplayColumns(ColUsuarios.Estatus).Visible = False
                .Splits(0).DisplayColumns(ColUsuarios.IDUsuarioCifrado).Visible = False
                .Splits(0).DisplayColumns(ColUsuarios.Rol).Visible = False

                .Columns(ColUsuarios.NombUsuario).Caption = "Usuario"

                .Splits(0).DisplayColumns(ColUsuarios.Rol).Locked = True
                .Splits(0).DisplayColumns(ColUsuarios.Rol).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

    Private Sub txtCajeroPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCajeroPassword.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnF9Cajero.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtCajeroPassword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCajeroPassword.KeyPress
        Try
            Select Case AscW(e.KeyChar)
                Case 32
                    e.Handled = True
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnESCCajero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnESCCajero.Click
        Try
            btnF3Vendedor.Appearance.ForeColor = SystemColors.ControlText
            ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
            pnlCambiarCajero.Visible = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub grdListadoUsuarios_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoUsuarios.DoubleClick
        Try
            If LoginVendedor() Then
                btnF3Vendedor.Appearance.ForeColor = SystemColors.ControlText
                ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                pnlCambiarCajero.Visible = False
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub grdListadoUsuarios_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoUsuarios.FilterChange
        Try
            filtrarTrueDBGridPorTextCaptura(sender, lclsUsuarios.prListadoDT)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdListadoUsuarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdListadoUsuarios.KeyDown
        Try
            With Me.grdListadoUsuarios
                Select Case e.KeyCode
                    Case Keys.Enter
                        If .Item(.Row, 0).ToString.Trim = "" Then Exit Sub
                        Exit Select
                    Case Keys.Escape, Keys.Left, Keys.Right, Keys.Down, Keys.Up, Keys.Delete, Keys.Back
                        Exit Select
                    Case Else
                        If Not ChrW(e.KeyCode) = ChrW(Keys.Back) Then
                            .FilterActive = True

                        End If
                        Exit Select
                End Select
            End With
        Catch ex As Exception

        End Try
    End Sub

    Private Function LoginVendedor() As Boolean
        Try
            If grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.IDUsuario) = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario Then
                mostrarMensaje("Este usuario es el que esta logueado en el sistema", tipoBotones.SinBotones, tipoIcono.tipoInfomacion)
                txtCajeroPassword.Focus()
                txtCajeroPassword.Value = ""
                Return False
            Else

                If lClsConfiguracionGeneral.prContraseñaVendedor = True Then

                    If txtCajeroPassword.Value.Trim.Length = 0 Then
                        mostrarMensaje("Proporcione la contraseña del usuario actual", tipoBotones.OK, tipoIcono.tipoExclamacion)
                        txtCajeroPassword.Focus()
                        txtCajeroPassword.Value = ""
                        Return False
                    Else
                        If txtCajeroPassword.Value = lClsConfiguracionGeneral.prUsuarioLogueado.Password Then
                            lCodigoVendedor = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.IDUsuario)
                            lIDVendedorAsignado = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.IDUsuarioCifrado)
                            mostrarMensaje("Venta asignada a:" & vbCrLf & grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario), tipoBotones.SinBotones, tipoIcono.tipoInfomacion)
                            lblCajero.Text = "Atiende: " & grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario)
                            lVendedorAsignado = True
                            'Pasar la info para que se tome en encuenta
                            nombreCajeroNMT = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario).ToString

                        Else
                            mostrarMensaje("Contraseña incorrecta", tipoBotones.OK, tipoIcono.tipoExclamacion)
                            txtCajeroPassword.Focus()
                            txtCajeroPassword.Value = ""
                            Return False
                        End If
                    End If
                Else
                    lCodigoVendedor = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.IDUsuario)
                    lIDVendedorAsignado = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.IDUsuarioCifrado)
                    mostrarMensaje("Venta asignada a:" & vbCrLf & grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario), tipoBotones.SinBotones, tipoIcono.tipoInfomacion)
                    lblCajero.Text = "Atiende: " & grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario)
                    lVendedorAsignado = True
                    'Pasar la info para que se tome en encuenta
                    nombreCajeroNMT = grdListadoUsuarios.Item(grdListadoUsuarios.Row, ColUsuarios.NombUsuario).ToString

                End If

                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de loguear el usuario para asignar la venta", ex)
        End Try
    End Function


    Private Sub btnF9Cajero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9Cajero.Click
        Try
            If LoginVendedor() Then
                btnF3Vendedor.Appearance.ForeColor = SystemColors.ControlText
                ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                pnlCambiarCajero.Visible = False

                txtEntradaDatos.Focus()
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de loguear el usuario para asignar la venta", ex)
        End Try
    End Sub
#End Region


    Private Sub btnNMTAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNMTAceptar.Click
        Try
            If txtNMTCodigoPostal.Text.Trim.Length = 0 Then
                txtNMTCodigoPostal.Text = "0"
            End If
            GuardarVenta()

        Catch ex As Exception
            Throw New Exception(ex.ToString)

        End Try
    End Sub


    Private Sub txtNMTCorreoCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNMTCorreoCliente.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtNMTCodigoPostal.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNMTCodigoPostal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNMTCodigoPostal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnNMTAceptar.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)

        End Try
    End Sub

    Private Sub txtNMTCodigoPostal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNMTCodigoPostal.KeyPress
        Try
            lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
#End Region

End Class
