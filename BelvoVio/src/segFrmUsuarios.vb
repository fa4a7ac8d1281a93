Imports Torvavan.ConexionSQL
Imports C1.Win.C1TrueDBGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports ModuloCatalogos
Public Class segFrmUsuarios
    Inherits cnfFrmBase
    ''' <summary>
    ''' Despite its name, this flag tracks whether the detail panel holds a new record. limpiar sets
    ''' it to True, and traeDatos sets it to False once a user loads. Buscar reads it to decide
    ''' whether to load the selected grid row, and Guardar reads it to choose between the insert and
    ''' the update prompts and confirmations.
    ''' </summary>
    Private lComponentesInicializados As Boolean
    ''' <summary>
    ''' Holds the current user record, the listing table bound to the grid, and the save and lookup
    ''' operations. It is created once in the constructor on the form's connection and shared by
    ''' every method below.
    ''' </summary>
    Private lclsUsuarios As UsuariosRoles
    ''' <summary>
    ''' Column positions in prListadoDT, used as indexes into both Columns and
    ''' Splits(0).DisplayColumns. The order must match the columns the listing table returns, or
    ''' configuraGrid, Buscar and the Enter handler will read or hide the wrong column.
    ''' </summary>
    Private Enum col
        IDUsuario
        LogIn
        NombUsuario
        Rol
        Estatus
        IDUsuarioCifrado
    End Enum
    ''' <summary>
    ''' The order matters here: the base constructor stores the connection, InitializeComponent
    ''' creates the controls, and lclsUsuarios must exist before limpiar and mostrarPanelListado use
    ''' it. Any failure is rethrown wrapped, so a caller gets no half-built form.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            Me.InitializeComponent()
            Me.lClsConfiguracionGeneral = cnf
            lclsUsuarios = New UsuariosRoles(lcnConexion)
            limpiar()
            mostrarPanelListado()
            btnCerrar.BringToFront()
            rdbOperativo.Font = New Font("Arial", 10)
            rdbAdministrador.Font = New Font("Arial", 10)
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de usuarios", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid to the listing table and makes it read-only. Users cannot resize columns, and
    ''' the ID, login, status and encrypted-ID columns stay hidden, leaving only name and role
    ''' visible. The filter bar is shown, but the filtering itself is done by the FilterChange
    ''' handler through filtrarTrueDBGridPorTextCaptura.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With grdListadoUsuarios
                .DataSource = lclsUsuarios.prListadoDT
                .DataMember = lclsUsuarios.prListadoDT.TableName
                ' Locks resizing on every column, not just the visible ones. This runs on each
                ' refill because llenaListado calls configuraGrid again after rebinding.
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .FilterBar = True
                .AllowFilter = False
                .AllowSort = True
                .Splits(0).DisplayColumns(col.IDUsuario).Visible = False
                .Splits(0).DisplayColumns(col.LogIn).Visible = False
                .Splits(0).DisplayColumns(col.Estatus).Visible = False
                .Splits(0).DisplayColumns(col.IDUsuarioCifrado).Visible = False
                .Splits(0).DisplayColumns(col.NombUsuario).Width = 650
                .Columns(col.NombUsuario).Caption = "Usuario"
                .Splits(0).DisplayColumns(col.Rol).Width = 150
                .Columns(col.Rol).Caption = "Rol"
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Printing works only while the listing panel is visible. From the detail panel, or when
    ''' fnReporte finds no rows, the same message is shown instead of a report.
    ''' </summary>
    Public Sub Imprimir()
        Try
            If Me.pnlListadoCatalogo.Visible = True Then
                If fnReporte(ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora), "", 6) = False Then
                    mostrarMensaje(7)
                End If
            Else
                mostrarMensaje(7)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a report viewer around segRptUsuarios and hands it the current listing table under
    ''' the name ListadoUsuariosDT. It returns False without showing anything when the listing is
    ''' empty. Only Texto is used for the application caption, while the header is fixed and the
    ''' filter caption stays empty.
    ''' </summary>
    Private Function fnReporte(ByVal objFormMdi As Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean
        Try
            Dim objVerRep As New cnfFrmVisorReportes(lcnConexion, New segRptUsuarios, objFormMdi, "Listado de Usuarios")
            If lclsUsuarios.prListadoDT.Rows.Count > 0 Then
                With objVerRep
                    .Item("ListadoUsuariosDT") = lclsUsuarios.prListadoDT
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = True
                    .prReportTextCaption("txtAplicacion") = Texto
                    .prReportTextCaption("txtEncabezado") = "Listado de Usuarios"
                    .prReportTextCaption("txtFiltroReporte") = ""
                    .sbGeneReporte_A_Pantalla()
                End With
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Resets the detail panel for a new record. Each editable control gets the same value in both
    ''' Value/Checked and Tag, because cambios compares against Tag, so right after a reset it
    ''' reports no changes. Administrador is the default role, and the active checkbox is locked on
    ''' because only existing users can be deactivated.
    ''' </summary>
    Public Sub limpiar()
        Try
            chkActivo.Checked = True
            Me.chkActivo.Tag = True
            chkActivo.Enabled = False
            txtNombre.Value = ""
            txtNombre.Tag = ""
            txtUsuario.Value = ""
            txtUsuario.Tag = ""
            txtContraseña.Value = ""
            txtContraseña.Tag = ""
            txtContraseñaDos.Value = ""
            txtContraseñaDos.Tag = ""
            rdbAdministrador.Checked = True
            rdbAdministrador.Tag = True
            rdbOperativo.Checked = False
            rdbOperativo.Tag = False
            ' Also clears the loaded record in lclsUsuarios. This is why Guardar's hayDatos check
            ' later treats the form as an insert.
            lclsUsuarios.limpiarDatos()
            ErrorProvider1.Clear()
            ' Marks the form as being in new-record mode.
            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True at the first control whose current state differs from the baseline kept in its
    ''' Tag. If none differ, the function falls through without a Return and yields the Boolean
    ''' default, False. For example, loading a user and then typing one letter in txtNombre makes
    ''' Text differ from Tag, so the result is True.
    ''' </summary>
    Private Function cambios() As Boolean
        Try
            If chkActivo.Checked <> Me.chkActivo.Tag Then
                Return True
            End If
            If txtNombre.Text <> txtNombre.Tag Then
                Return True
            End If
            If txtUsuario.Text <> txtUsuario.Tag Then
                Return True
            End If
            If txtContraseña.Text <> txtContraseña.Tag Then
                Return True
            End If
            If txtContraseñaDos.Text <> txtContraseñaDos.Tag Then
                Return True
            End If
            If rdbAdministrador.Checked <> rdbAdministrador.Tag Then
                Return True
            End If
            If rdbOperativo.Checked <> rdbOperativo.Tag Then
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function
    ''' <summary>
    ''' Runs the validation in stages. First it flags every empty required field at once. The
    ''' reserved login ADMINISTRADOR is rejected immediately after trimming and upper-casing, so
    ''' "administrador " is also rejected. Only when all fields are filled does it check that the
    ''' two passwords match. Only when they match does it query the database for a duplicate login.
    ''' </summary>
    Private Function validaDatos() As Boolean
        Try
            Dim error_ As Boolean = False
            ErrorProvider1.Clear()
            ' The emptiness checks test raw Length, so text made only of spaces counts as filled.
            ' Spaces cannot be typed into the password boxes because of their KeyPress handler.
            If txtNombre.Text.Length = 0 Then
                error_ = True
                ErrorProvider1.SetError(txtNombre, "Proporcione el nombre de usuario")
            End If
            If txtUsuario.Text.Length = 0 Then
                error_ = True
                ErrorProvider1.SetError(txtUsuario, "Proporcione un usuario")
            ElseIf txtUsuario.Text.Trim.ToUpper = "ADMINISTRADOR" Then
                error_ = True
                ErrorProvider1.SetError(txtUsuario, "No es posible agregar un usuario con el login de Administrador.")
                mostrarMensaje(127)
                ' Returns straight away, so the other fields are not checked and no generic
                ' message follows.
                Return False
            End If
            If txtContraseña.Text.Length = 0 Then
                error_ = True
                ErrorProvider1.SetError(txtContraseña, "Proporcione una contraseña")
            End If
            If txtContraseñaDos.Text.Length = 0 Then
                error_ = True
                ErrorProvider1.SetError(txtContraseñaDos, "Confirme la contraseña")
            End If
            If rdbAdministrador.Checked = False And rdbOperativo.Checked = False Then
                error_ = True
                ErrorProvider1.SetError(gpbTipoUsuario, "Seleccione un tipo de usuario")
            End If
            If error_ = True Then
                mostrarMensaje(38)
            Else
                If txtContraseñaDos.Text <> txtContraseña.Text Then
                    error_ = True
                    ErrorProvider1.SetError(txtContraseñaDos, "Confirmación incorrecta de la contraseña")
                    mostrarMensaje(126)
                Else
                    ' Passes the loaded user's ID, or 0 for a new user, so BuscaNombre can exclude
                    ' the record being edited. Without this, re-saving an unchanged login would
                    ' count as a duplicate of itself.
                    Dim idUsuarioActual As Integer
                    If lclsUsuarios.hayDatos Then
                        idUsuarioActual = lclsUsuarios.IDUsuario
                    Else
                        idUsuarioActual = 0
                    End If
                    Dim Filas As Integer
                    Filas = lclsUsuarios.BuscaNombre(idUsuarioActual, txtUsuario.Text)
                    If Filas > 0 Then
                        error_ = True
                        mostrarMensaje("Ya existe un Usuario '" & txtUsuario.Text & "' Registrado.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtUsuario.Focus()
                    End If
                End If
            End If
            If error_ = True Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads one user into the detail panel and copies each loaded value into its Tag as the new
    ''' change-detection baseline. The role radio buttons are not stored on the user row. They come
    ''' from the user's role assignments: Administrador is selected if any checked assignment
    ''' carries the administrators' encrypted role ID, otherwise Operativo is selected.
    ''' </summary>
    Private Function traeDatos(ByVal codigoUsuario As String) As Boolean
        Try
            Dim fr As Boolean
            Dim existeAdmin As Boolean
            Dim dtUsuariosAsignadosAControlar = New Torvavan.TI.CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            With lclsUsuarios
                ' codigoUsuario arrives as text and is converted back to Integer here, so a
                ' non-numeric value raises and is rethrown wrapped below.
                fr = .FillData(CInt(codigoUsuario))
                If fr Then
                    If .EstatusActivo = True Then
                        Me.chkActivo.Checked = True
                    Else
                        Me.chkActivo.Checked = False
                    End If
                    Me.chkActivo.Tag = Me.chkActivo.Checked
                    chkActivo.Enabled = True
                    txtNombre.Value = .NombUsuario
                    txtNombre.Tag = txtNombre.Text
                    txtUsuario.Value = .LogIn
                    txtUsuario.Tag = txtUsuario.Text
                    txtContraseña.Value = .Password
                    txtContraseña.Tag = txtContraseña.Text
                    ' Both password boxes get the stored password, so an untouched record passes
                    ' the confirmation check in validaDatos.
                    txtContraseñaDos.Value = .Password
                    txtContraseñaDos.Tag = txtContraseñaDos.Text
                    .TraeUsuariosAsignados(.IDUsuarioCifrado, dtUsuariosAsignadosAControlar)
                    For i As Integer = 0 To dtUsuariosAsignadosAControlar.Rows.Count - 1
                        If dtUsuariosAsignadosAControlar(i).chk = True And dtUsuariosAsignadosAControlar(i).IDUsuarioCifrado = lIDRolAdministradoresCifrado Then
                            existeAdmin = True
                            Exit For
                        End If
                    Next
                    If existeAdmin = True Then
                        rdbAdministrador.Checked = True
                        rdbAdministrador.Tag = True
                        rdbOperativo.Checked = False
                        rdbOperativo.Tag = False
                    Else
                        rdbAdministrador.Checked = False
                        rdbAdministrador.Tag = False
                        rdbOperativo.Checked = True
                        rdbOperativo.Tag = True
                    End If
                    traeDatos = True
                Else
                    traeDatos = False
                End If
                ' On a successful load the form leaves new-record mode. On a failed load it stays
                ' in new-record mode.
                lComponentesInicializados = Not fr
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads the user whose ID sits in the grid's current row, but only while the form is in
    ''' new-record mode. If a record is already loaded, it returns True without reloading and the
    ''' panel keeps that record. Val turns an empty or non-numeric cell into 0.
    ''' </summary>
    Public Function Buscar() As Boolean
        Try
            If lComponentesInicializados = True Then
                Dim var As String
                Dim cod As Integer
                var = grdListadoUsuarios.Item(grdListadoUsuarios.Row, col.IDUsuario).ToString
                cod = Val(var)
                Return traeDatos(cod)
            Else
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de Buscar", ex)
        End Try
    End Function
    ''' <summary>
    ''' Clears the form and puts focus on the name field. It is used after a successful save and
    ''' when the user discards changes.
    ''' </summary>
    Private Sub Nuevo(guardaPrincipal As Boolean)
        Try
            limpiar()
            txtNombre.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Drops the current record and the rows already bound to the grid, refills the listing from
    ''' the database, and rebinds the grid. The function has no explicit Return, so it yields False,
    ''' and its callers ignore the result.
    ''' </summary>
    Public Function llenaListado() As Boolean
        Try
            With lclsUsuarios
                .limpiarDatos()
                If Not grdListadoUsuarios.DataSource Is Nothing Then
                    grdListadoUsuarios.DataSource.Clear()
                End If
                .FillDataListado()
                Call configuraGrid()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado", ex)
        End Try
    End Function
    ''' <summary>
    ''' Switches to the listing view after reloading the data. Only New is available there, and
    ''' Print only when the listing has rows. Modificar is enabled later by the grid's GotFocus
    ''' handler. Every column's filter text is cleared so the refreshed list shows unfiltered, and
    ''' focus moves to the grid.
    ''' </summary>
    Friend Sub mostrarPanelListado()
        Try
            llenaListado()
            btnNuevo.Enabled = True
            btnModificar.Enabled = False
            btnGuardar.Enabled = False
            btnBuscar.Enabled = False
            btnImprimir.Enabled = lclsUsuarios.prListadoDT.Rows.Count > 0
            pnlListadoCatalogo.Visible = True
            pnlDetalleCatalogo.Visible = False
            lblEncabezadoForma.Text = Me.Text & " - Listado"
            For Each oCtl As Control In pnlListadoCatalogo.Controls
                If TypeOf oCtl Is C1TrueDBGrid Then
                    For i As Integer = 0 To CType(oCtl, C1TrueDBGrid).Columns.Count - 1
                        CType(oCtl, C1TrueDBGrid).Columns(i).FilterText = ""
                    Next
                    oCtl.Focus()
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de Listado", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the detail view. Save, List and Print become available and Modificar is
    ''' disabled. The caption reads Modificar here, and callers that open a new record overwrite it
    ''' with Nuevo afterwards.
    ''' </summary>
    Friend Sub mostrarPanelDetalle()
        Try
            btnNuevo.Enabled = True
            btnModificar.Enabled = False
            btnGuardar.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True
            pnlDetalleCatalogo.Visible = True
            pnlListadoCatalogo.Visible = False
            lblEncabezadoForma.Text = Me.Text & " - Modificar"
            txtNombre.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de Detalle", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves pending edits after asking the user. It returns True only when the user answered Yes,
    ''' validation passed and the user row was saved. respuesta tells callers what the user chose.
    ''' It stays None when there were no changes, because no question is asked then. The database
    ''' writes run inside one transaction on lcnConexion, and any exception rolls it back before
    ''' being rethrown wrapped.
    ''' </summary>
    Public Function Guardar(Optional ByRef respuesta As DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Try
            Dim lExito As Boolean
            Dim dtUsuariosAsignadosAControlar = New Torvavan.TI.CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            If cambios() Then
                Dim valor As Integer
                If lComponentesInicializados = True Then
                    valor = mensajes.msgGuardarInsert
                Else
                    valor = mensajes.msgGuardar
                End If
                ' Yes validates and saves, No discards the edits by resetting the form, and Cancel
                ' leaves everything as it is.
                Select Case mostrarMensaje(valor)
                    Case DialogResult.Yes
                        respuesta = Windows.Forms.DialogResult.Yes
                        If validaDatos() Then
                            With lclsUsuarios
                                'Si no hay datos crear un registro ficticio
                                If Not .hayDatos Then
                                    .AddItem(0, "", "", "", False, False, New DateTime(1900, 1, 1), False, New DateTime(1900, 1, 1), "")
                                End If
                                ' Role choice is saved as two assignment rows, one per role, each
                                ' flagged with whether its radio button is checked.
                                ' GuardarUsuariosAsignados therefore gets the state of both roles,
                                ' not just the one selected.
                                dtUsuariosAsignadosAControlar.AddUsuariosAsignadosDecifradosRow(0, rdbAdministrador.Checked, "", "", lIDRolAdministradoresCifrado, "", "")
                                dtUsuariosAsignadosAControlar.AddUsuariosAsignadosDecifradosRow(1, rdbOperativo.Checked, "", "", lIDRolOperadoresCifrado, "", "")
                                lcnConexion.BeginTran()
                                .UpdateData(txtUsuario.Text, txtContraseña.Text, txtNombre.Text, False, False, New DateTime(1900, 1, 1), False, New DateTime(1900, 1, 1), Me.chkActivo.Checked)

                                ' Role assignments are written only when the user row saved. The
                                ' transaction is committed in either case.
                                lExito = .Guardar(False)
                                If lExito Then
                                    .GuardarUsuariosAsignados(dtUsuariosAsignadosAControlar, False)
                                End If
                                lcnConexion.CommitTran()
                                If lExito Then
                                    If lComponentesInicializados = True Then
                                        mostrarMensaje(mensajes.msgInserccion)
                                    Else
                                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                                    End If
                                    ' After a successful save the form is reset, which also puts
                                    ' it back into new-record mode.
                                    Nuevo(True)
                                End If
                            End With
                        End If
                    Case DialogResult.No
                        respuesta = Windows.Forms.DialogResult.No
                        Nuevo(True)
                    Case DialogResult.Cancel
                        respuesta = Windows.Forms.DialogResult.Cancel
                End Select
            End If
            Return lExito
        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el usuario", ex)
        End Try
    End Function
    Private Sub btnCerrar_Click(sender As Object, e As EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub segFrmUsuarios_Click(sender As Object, e As EventArgs) Handles Me.Click
    End Sub
    ''' <summary>
    ''' F2 New, F3 List, F4 Modify, F5 Print and F12 Save. Each shortcut works only while its button
    ''' is enabled, so the keys follow the same panel state as the buttons.
    ''' </summary>
    Private Sub segFrmUsuarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    If btnNuevo.Enabled Then
                        btnNuevo_Click(btnNuevo, New System.EventArgs())
                    End If
                Case Keys.F3
                    If btnBuscar.Enabled Then
                        btnBuscar_Click(btnBuscar, New System.EventArgs())
                    End If
                Case Keys.F4
                    If btnModificar.Enabled Then
                        btnModificar_Click(btnModificar, New System.EventArgs())
                    End If
                Case Keys.F5
                    If btnImprimir.Enabled Then
                        btnImprimir_Click(btnImprimir, New System.EventArgs())
                    End If
                Case Keys.F12
                    If btnGuardar.Enabled Then
                        btnGuardar_Click(btnGuardar, New System.EventArgs())
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Places both panels at the top-left under the header label. They get the form's width and a
    ''' height that ends 40 pixels above the Save button, so switching panels just toggles
    ''' visibility. The listing starts visible with its grid active. Exceptions here are ignored, so
    ''' a layout failure does not stop the form from loading.
    ''' </summary>
    Private Sub segFrmUsuarios_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Top = 0
            Me.Left = 0
            pnlListadoCatalogo.Left = 0
            pnlListadoCatalogo.Top = Me.lblEncabezadoForma.Height + 1
            pnlListadoCatalogo.Width = Me.Width
            pnlListadoCatalogo.Height = btnGuardar.Top - 40
            pnlListadoCatalogo.Visible = True
            pnlDetalleCatalogo.Left = 0
            pnlDetalleCatalogo.Top = Me.lblEncabezadoForma.Height + 1
            pnlDetalleCatalogo.Width = Me.Width
            pnlDetalleCatalogo.Height = btnGuardar.Top - 40
            pnlDetalleCatalogo.Visible = False
            lblEncabezadoForma.Text = Me.Text & " - Listado"
            For Each oCtl As Control In pnlListadoCatalogo.Controls
                If TypeOf oCtl Is C1TrueDBGrid Then
                    Me.ActiveControl = oCtl
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Opens a fresh detail panel after a successful save (True, Yes) or after the user discarded
    ''' edits (False, No). A failed validation after Yes returns (False, Yes), so the panel stays
    ''' open with the error marks for correction. Cancel also keeps the panel as it is.
    ''' </summary>
    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        Try
            Dim res As System.Windows.Forms.DialogResult
            Dim blnRetorno As Boolean = Guardar(res)
            If (blnRetorno = True And res = Windows.Forms.DialogResult.Yes) Or _
                (blnRetorno = False And res = Windows.Forms.DialogResult.No) Then
                limpiar()
                mostrarPanelDetalle()
                Me.lblEncabezadoForma.Text = Me.Text + " - Nuevo"
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same as saving, but it also continues when there was nothing to save (False, None). For
    ''' example, pressing New on an untouched form skips the prompt entirely and just clears it.
    ''' </summary>
    Private Sub btnNuevo_Click(sender As Object, e As EventArgs) Handles btnNuevo.Click
        Try
            Dim res As System.Windows.Forms.DialogResult
            Dim blnRetorno As Boolean = Guardar(res)
            If (blnRetorno = True And res = Windows.Forms.DialogResult.Yes) Or _
                (blnRetorno = False And res = Windows.Forms.DialogResult.No) Or _
                (blnRetorno = False And res = Windows.Forms.DialogResult.None) Then
                limpiar()
                mostrarPanelDetalle()
                Me.lblEncabezadoForma.Text = Me.Text + " - Nuevo"
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same save-or-discard check as New, but returns to the listing, which reloads the
    ''' data from the database.
    ''' </summary>
    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        Try
            Dim res As System.Windows.Forms.DialogResult
            Dim blnRetorno As Boolean = Guardar(res)
            If (blnRetorno = True And res = Windows.Forms.DialogResult.Yes) Or _
                (blnRetorno = False And res = Windows.Forms.DialogResult.No) Or _
                (blnRetorno = False And res = Windows.Forms.DialogResult.None) Then
                limpiar()
                mostrarPanelListado()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the selected grid row for editing. The button state and caption set here match what
    ''' mostrarPanelDetalle already set.
    ''' </summary>
    Private Sub btnModificar_Click(sender As Object, e As EventArgs) Handles btnModificar.Click
        Try
            If Buscar() Then
                mostrarPanelDetalle()
                btnNuevo.Enabled = True
                btnModificar.Enabled = False
                btnGuardar.Enabled = True
                btnBuscar.Enabled = True
                btnImprimir.Enabled = True
                lblEncabezadoForma.Text = Me.Text & " - Modificar"
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Try
            Imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdListadoUsuarios_DoubleClick(sender As Object, e As EventArgs) Handles grdListadoUsuarios.DoubleClick
        Try
            If Buscar() Then
                mostrarPanelDetalle()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The grid does not filter by itself (AllowFilter is False), so each change in the filter bar
    ''' is applied here against the listing table.
    ''' </summary>
    Private Sub grdListadoUsuarios_FilterChange(sender As Object, e As EventArgs) Handles grdListadoUsuarios.FilterChange
        Try
            filtrarTrueDBGridPorTextCaptura(CType(sender, C1TrueDBGrid), lclsUsuarios.prListadoDT)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Modificar becomes usable only once the grid gets focus and has rows to select from.
    ''' </summary>
    Private Sub grdListadoUsuarios_GotFocus(sender As Object, e As EventArgs) Handles grdListadoUsuarios.GotFocus
        Try
            If lclsUsuarios.prListadoDT.Rows.Count > 0 Then btnModificar.Enabled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both password boxes ignore the space key (code 32), so typed passwords cannot contain
    ''' spaces.
    ''' </summary>
    Private Sub txtContraseñaUnoYDos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtContraseña.KeyPress, txtContraseñaDos.KeyPress
        Try
            Dim key As Integer = AscW(e.KeyChar)
            Select Case key
                Case 32 'Espacio
                    e.Handled = True
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdListadoUsuarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdListadoUsuarios.KeyDown
        Try
            With grdListadoUsuarios
                Select Case e.KeyCode
                    ' Enter opens the current row unless its ID cell is blank, which avoids
                    ' loading a user for an empty row.
                    Case Keys.Enter
                        If .Item(.Row, col.IDUsuario).ToString.Trim = "" Then
                            Exit Sub
                        End If
                        If Buscar() Then
                            mostrarPanelDetalle()
                        End If
                    ' Navigation and editing keys keep the grid's normal behaviour. Any other key
                    ' turns on the filter bar, so typing starts filtering.
                    Case Keys.Back, Keys.Escape, Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Delete
                    Case Else
                        If ChrW(e.KeyCode) <> vbBack Then
                            .FilterActive = True
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both role radio buttons share this handler and pass the button that changed to
    ''' RadioButtonJanusChecked.
    ''' </summary>
    Private Sub rdbAdministrador_CheckedChanged(sender As Object, e As EventArgs) Handles rdbAdministrador.CheckedChanged, rdbOperativo.CheckedChanged
        Try
            RadioButtonJanusChecked(CType(sender, Janus.Windows.EditControls.UIRadioButton))
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
