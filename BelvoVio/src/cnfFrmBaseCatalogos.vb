' Provides the shared base form for catalog screens: a listing panel with a grid and a detail
' panel for editing one record, switched by the New, Search, Modify and Save buttons or by the F2,
' F3, F4 and F12 keys. Most work is sent through f2, a late-bound reference to Me, so the derived
' form must supply Guardar(res), Buscar(), limpiar(), llenaListado() and habilitarBtnImpresion().
' The Save, New and Search handlers and FormClosing first call Guardar and read its Boolean result
' together with the DialogResult it returns before going on. Unsaved edits are found by comparing
' each editor's current value with the baseline kept in its Tag, which limpiarControles resets.
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL
Imports Torvavan.TI.CalleRo

''' <summary>
''' Keeps the per-screen state shared by the handlers below: the catalog rows in ldtDatos and the
''' administrator flag that gates the clients screen.
''' </summary>
Public Class cnfFrmBaseCatalogos
    'Variable global para controlar las conexiones 
    'a la base de datos.
    Friend claseCatalogos As Object
    'Contiene la informacion del catalogo en cuestio
    'detallada por campos
    Friend ldtDatos As DataTable
    'Para controlar el cancelar en el evento SelectionList
    'de la primer columna
    Friend lComponentesInicializados As Boolean
    'Se agrego para controlar el abortar un evento Change
    'y no se ejecute codigo el SelectedIndexChanged
    Friend lAbortaChange As Boolean
    'Para controlar al administrador
    Friend lEsRolAdministrador As Boolean = False
    '---------------------
    'Se creo el constructor sin parametros, por que
    'la clase ModuloBase de no lo tiene y esta clase
    'lo hereda, aunque el constructor de la clase base
    'cnfFrmBaseCatalogos se manda llamar con cualquier
    'otro constructor de la clase padre, SIEMPRE se manda
    'a llamar el constuctor sin parametros, por que así
    'estan planteados todos los constructores, mandan 
    'llamar al constructor sin parametros de la clase padre
    '----
    'Aquí el diseñador de la clase, NO lo hizo para obligar
    'al que implementara esta clase a que le pasaran como parámetro
    '    el DataTable con la informacion del catalogo. Yo lo obligo
    'aquí por las consultas recurrentes que se hacen en cada catalogo,
    'para saber si se puede eliminar un registro o que su columna de 
    'identificación se auto valide en caso de que sea un nvarchar
    '(como el de claves de producto o de clientes).
    '-------------------------------
    Public Sub New()
        ' InitializeComponent must run before anything touches the panels or buttons;
        ' lComponentesInicializados is set only after it succeeds.
        Try
            InitializeComponent()
            ' Only this overload builds an empty table, so derived code that reads ldtDatos after
            ' the parameterless constructor sees zero rows rather than Nothing.
            ldtDatos = New DataTable
            lComponentesInicializados = True
        Catch ex As Exception
            ' The original exception is kept as InnerException so the real cause is still
            ' available behind the generic message.
            Throw New Exception("Error al tratar de instanciar la clase base de catalogos", ex)
        End Try
    End Sub
    'Aquí se sobrecarga el constructor para el caso de que al instanciar
    'el catalogo, ya se tenga inicializada una lista de conexión a 
    'la BD ya se haya validado.
    Public Sub New(ByVal cn As Conexion)
        ' The connection goes to the base constructor; this overload does not assign ldtDatos.
        MyBase.New(cn)
        Try
            InitializeComponent()
            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase base de catalogos", ex)
        End Try
    End Sub
    'Ahora sobrecargamos el constructor para el caso de que ya se hayan
    'consultado todos los datos del catalogo
    Public Sub New(ByVal cn As Conexion, ByRef dtCatalogo As DataTable)
        ' Same as the connection overload, but it also takes a catalog that has already been
        ' queried.
        MyBase.New(cn)
        Try
            InitializeComponent()
            ' Only the reference is stored, so the form and the caller work on the same DataTable
            ' instance, and row changes made here are visible to the caller.
            ldtDatos = dtCatalogo
            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase base de catalogos", ex)
        End Try
    End Sub

    Private Sub Nuevo()

    End Sub

    Private Sub Guardar()

    End Sub

    Private Sub Buscar()

    End Sub
    '-----------------------------------------------
    Private Sub cnfFrmBaseCatalogos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is allowed unless the save prompt says the close should stop.
        Try
            Dim f2 As Object = Me
            Dim res As DialogResult
            ' Late-bound call to the derived form's Guardar, which returns whether the operation
            ' finished and sets res to the user's answer.
            Dim bCambios As Boolean = f2.Guardar(res)
            ' And binds tighter than Or, so this reads as (not finished and Yes) or (not finished
            ' and Cancel). For example, Guardar returns False with Cancel and the form stays open,
            ' while False with No lets it close and drops the edits.
            If bCambios = False And res = Windows.Forms.DialogResult.Yes Or bCambios = False And res = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '------------------------------------------------------------------------
    Private Sub cnfFrmBaseCatalogos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Administrator status is worked out again on every key press, before the key is
        ' dispatched, because the clients screen needs it for F2, F4, F5 and F12.
        Try
            Dim f2 As Object = Me
            '----------------------------------
            Dim usRol As New ModuloCatalogos.UsuariosRoles(lcnConexion)
            Dim usuario As New UsuarioLogueado(lcnConexion, LLAVECifrar)
            Dim dtUsuariosAsig As New UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            Dim i As Integer
            ' The user with IDUsuario 1 counts as administrator without any lookup.
            If lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario = 1 Then
                lEsRolAdministrador = True
            Else
                ' Otherwise the user's role assignments are loaded into dtUsuariosAsig and scanned
                ' for the administrators role.
                usRol.TraeUsuariosAsignados(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, dtUsuariosAsig)
                For i = 0 To dtUsuariosAsig.Rows.Count - 1
                    ' A row grants the flag only when its chk is True and its encrypted id equals
                    ' the administrators role id; the first match ends the scan.
                    If dtUsuariosAsig(i).chk = True And dtUsuariosAsig(i).IDUsuarioCifrado = lIDRolAdministradoresCifrado Then
                        lEsRolAdministrador = True
                        Exit For
                    End If
                Next

            End If
            '--------------------------------
            Select Case e.KeyCode
                'Aqui es donde haré el llamado de las teclas
                Case Windows.Forms.Keys.F2
                    ' On the clients screen a non-administrator gets an information message
                    ' instead of the action. On every other screen the key simply acts like a
                    ' click on the button, and only while that button is enabled.
                    If f2.Name = "catFrmABCdeClientes" Then
                        If lEsRolAdministrador = True Then
                            If Me.btnNuevo.Enabled = True Then
                                btnNuevo_Click(btnNuevo, New System.EventArgs)
                            End If
                        Else
                            mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    Else
                        If Me.btnNuevo.Enabled = True Then
                            btnNuevo_Click(btnNuevo, New System.EventArgs)
                        End If
                    End If
                Case Windows.Forms.Keys.F3
                    If Me.btnBuscar.Enabled = True Then
                        btnBuscar_Click(btnBuscar, New System.EventArgs)
                    End If
                Case Windows.Forms.Keys.F4
                    If f2.Name = "catFrmABCdeClientes" Then
                        If lEsRolAdministrador = True Then
                            If Me.btnModificar.Enabled = True Then
                                btnModificar_Click(btnModificar, New System.EventArgs)
                            End If
                        Else
                            mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    Else
                        If Me.btnModificar.Enabled = True Then
                            btnModificar_Click(btnModificar, New System.EventArgs)
                        End If
                    End If
                Case Windows.Forms.Keys.F5
                    If f2.Name = "catFrmABCdeClientes" Then
                        If lEsRolAdministrador = True Then
                            If Me.btnImprimir.Enabled = True Then

                            End If
                        Else
                            mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    Else
                        If Me.btnImprimir.Enabled = True Then

                        End If
                    End If
                Case Windows.Forms.Keys.F12
                    If f2.Name = "catFrmABCdeClientes" Then
                        If lEsRolAdministrador = True Then
                            If Me.btnGuardar.Enabled = True Then
                                btnGuardar_Click(btnGuardar, New System.EventArgs)
                            End If
                        Else
                            mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    Else
                        If Me.btnGuardar.Enabled = True Then
                            btnGuardar_Click(btnGuardar, New System.EventArgs)
                        End If
                    End If
                Case Windows.Forms.Keys.Enter
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Private Sub cnfFrmBaseCatalogos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both panels get the same position and size, stacked under the header label, so switching
        ' views only needs a change in Visible.
        Try
            pnlListadoCatalogo.Left = 0
            pnlListadoCatalogo.Top = lblEncabezadoForma.Height + 1
            pnlListadoCatalogo.Width = Me.Width
            ' The height depends on where the Save button sits. For example, btnGuardar.Top = 500
            ' gives panels 460 high, starting one pixel below the header.
            pnlListadoCatalogo.Height = btnGuardar.Top - 40
            pnlListadoCatalogo.Visible = True
            pnlDetalleCatalogo.Left = 0
            pnlDetalleCatalogo.Top = lblEncabezadoForma.Height + 1
            pnlDetalleCatalogo.Width = Me.Width
            pnlDetalleCatalogo.Height = btnGuardar.Top - 40
            pnlDetalleCatalogo.Visible = False
            lblEncabezadoForma.Text = Me.Text & " - Listado"

            ' The last C1TrueDBGrid found in the listing panel becomes the active control, so the
            ' keyboard starts on the grid.
            For Each ctl As Control In pnlListadoCatalogo.Controls
                If TypeOf ctl Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then
                    Me.ActiveControl = ctl
                End If
            Next
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    '-------------------------------------------------------------------------
    Friend Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' Handles both the button and F2. It asks the derived form to settle pending edits before
        ' a blank record is shown.
        Try
            Dim f2 As Object = Me
            Dim res As System.Windows.Forms.DialogResult
            ' Guardar reports in its result and in res whether the current record was saved or
            ' dropped, so the form can move to a new record.
            Dim lTerminoOperacion As Boolean = f2.Guardar(res)

            ' New goes ahead when the save finished with Yes, when the user answered No, or when
            ' no prompt appeared (None). It does not go ahead when Guardar returned False with Yes
            ' or Cancel.
            If (lTerminoOperacion = True And res = Windows.Forms.DialogResult.Yes) Or (lTerminoOperacion = False And res = Windows.Forms.DialogResult.No) Or (lTerminoOperacion = False And res = Windows.Forms.DialogResult.None) Then
                ' The products screen reloads its combo first. If the department table comes back
                ' with zero rows, message 146 is shown and the detail panel stays hidden.
                If f2.Name = "catFrmABCdeProductos" Then
                    f2.llenaCombo()
                    If f2.ldtDepartamentos.Rows.Count = 0 Then
                        mostrarMensaje(146)
                        Exit Sub
                    End If
                End If
                ' Clearing resets every editor and its Tag together, so the blank form starts with
                ' no detected changes.
                limpiarControles(Me.Controls)
                f2.limpiar()
                ' mostrarPanelDetalle writes a " - Modificar" header, so the next line must run
                ' after it to show " - Nuevo".
                mostrarPanelDetalle()
                lblEncabezadoForma.Text = Me.Text & " - Nuevo"

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Friend Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' Search (F3) returns to the listing, but only after the same save check that New uses,
        ' including the case where no prompt appeared.
        Try
            Dim f2 As Object = Me
            Dim res As System.Windows.Forms.DialogResult
            Dim lTerminoOperacion As Boolean = f2.Guardar(res)
            ' The same three accepted outcomes as in btnNuevo_Click. limpiar then runs before the
            ' listing is refilled.
            If (lTerminoOperacion = True And res = Windows.Forms.DialogResult.Yes) Or (lTerminoOperacion = False And res = Windows.Forms.DialogResult.No) Or (lTerminoOperacion = False And res = Windows.Forms.DialogResult.None) Then
                f2.limpiar()
                mostrarPanelListado()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Friend Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' Modify opens the detail panel only when the derived form's Buscar returns True, that is,
        ' when it loaded a record.
        Try
            Dim f2 As Object = Me
            ' If Buscar returns False, nothing changes and the listing stays visible.
            If f2.Buscar() Then
                mostrarPanelDetalle()

                ' These states match what mostrarPanelDetalle just set, and they stay correct even
                ' if the derived form changes that method's effect.
                btnNuevo.Enabled = True
                btnModificar.Enabled = False
                btnGuardar.Enabled = True
                btnBuscar.Enabled = True
                btnImprimir.Enabled = False

                lblEncabezadoForma.Text = Me.Text & " - Modificar"
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Handles both the button and F12. After a successful save the form goes straight to a
        ' blank new record.
        Try
            Dim f2 As Object = Me
            Dim res As System.Windows.Forms.DialogResult
            Dim lTerminoOperacion As Boolean = f2.Guardar(res)
            ' Unlike New and Search, a None result does not count here, so a save that raised no
            ' prompt leaves the form as it is.
            If (lTerminoOperacion = True And res = Windows.Forms.DialogResult.Yes) Or (lTerminoOperacion = False And res = Windows.Forms.DialogResult.No) Then
                f2.limpiar()
                mostrarPanelDetalle()
                lblEncabezadoForma.Text = Me.Text & " - Nuevo"

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Friend Sub mostrarPanelListado()
        ' Errors are wrapped and rethrown, not shown, so callers such as btnBuscar_Click show them
        ' inside their own Catch.
        Try
            Dim f2 As Object = Me
            ' The derived form refills the grid data before the buttons and filters are reset.
            f2.llenaListado()

            btnNuevo.Enabled = True
            btnModificar.Enabled = False
            btnGuardar.Enabled = False
            btnBuscar.Enabled = False
            ' The derived form decides whether printing is available in the listing. The clients
            ' check below can still switch it off.
            btnImprimir.Enabled = f2.habilitarBtnImpresion()
            pnlListadoCatalogo.Visible = True
            pnlDetalleCatalogo.Visible = False
            pnlListadoCatalogo.BringToFront()
            lblEncabezadoForma.Text = Me.Text & " - Listado"

            ' Every filter cell of each grid in the listing is emptied so that all refreshed rows
            ' are visible, and the grid gets the focus.
            For Each ctl As Control In pnlListadoCatalogo.Controls
                If TypeOf ctl Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then
                    Dim iColumnas As Integer
                    For iColumnas = 0 To CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns.Count - 1
                        CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(iColumnas).FilterText = ""
                    Next
                    CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Focus()
                End If
            Next

            ' This is the same administrator lookup as in KeyDown. It runs after the default
            ' button states so the restriction below can override them.
            Dim usRol As New ModuloCatalogos.UsuariosRoles(lcnConexion)
            Dim usuario As New UsuarioLogueado(lcnConexion, LLAVECifrar)
            Dim dtUsuariosAsig As New UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            Dim i As Integer
            If lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario = 1 Then
                lEsRolAdministrador = True
            Else
                usRol.TraeUsuariosAsignados(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, dtUsuariosAsig)
                For i = 0 To dtUsuariosAsig.Rows.Count - 1
                    If dtUsuariosAsig(i).chk = True And dtUsuariosAsig(i).IDUsuarioCifrado = lIDRolAdministradoresCifrado Then
                        lEsRolAdministrador = True
                        Exit For
                    End If
                Next

            End If
            ' On the clients screen a non-administrator keeps only Search and sees the listing
            ' read-only. Other screens are not affected by the flag.
            If f2.Name = "catFrmABCdeClientes" Then
                If lEsRolAdministrador = False Then
                    btnNuevo.Enabled = False
                    btnModificar.Enabled = False
                    btnGuardar.Enabled = False
                    btnImprimir.Enabled = False
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de Listado", ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Friend Sub mostrarPanelDetalle()
        ' Puts the form in editing mode: Save, New and Search enabled, Print and Modify disabled,
        ' detail panel shown.
        Try
            btnNuevo.Enabled = True
            btnGuardar.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = False
            pnlDetalleCatalogo.Visible = True
            pnlListadoCatalogo.Visible = False
            btnModificar.Enabled = False
            ' Callers that open a new record replace this header text right after the call.
            lblEncabezadoForma.Text = Me.Text & " - Modificar"
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de Detalle", ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    Protected Friend Sub limpiarControles(ByVal controles As Control.ControlCollection)
        ' Walks the control tree depth-first and sets each supported editor's value and its Tag to
        ' the same empty baseline. This way cambios reports no changes until the user edits
        ' something.
        Try
            For Each ctl As Control In controles
                With ctl
                    ' Panels and standard GroupBoxes are searched recursively. Any other container
                    ' is left as it is.
                    If TypeOf ctl Is Panel Then
                        limpiarControles(CType(ctl, Panel).Controls)
                    ElseIf TypeOf ctl Is GroupBox Then
                        limpiarControles(CType(ctl, GroupBox).Controls)
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraTextEditor Then
                        ' Text editors get an empty string and numeric editors get 0, while check
                        ' editors and Janus radio buttons get False. In each case the value and
                        ' the Tag match.
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraTextEditor).Value = ""
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraTextEditor).Tag = ""
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Value = 0
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Tag = 0
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraCheckEditor Then
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked = False
                        CType(ctl, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Tag = False
                    ElseIf TypeOf ctl Is Janus.Windows.EditControls.UIRadioButton Then
                        CType(ctl, Janus.Windows.EditControls.UIRadioButton).Checked = False
                        CType(ctl, Janus.Windows.EditControls.UIRadioButton).Tag = False
                    ElseIf TypeOf ctl Is C1.Win.C1List.C1Combo Then
                        CType(ctl, C1.Win.C1List.C1Combo).Text = ""
                        CType(ctl, C1.Win.C1List.C1Combo).Tag = ""
                    End If
                End With
            Next
            ' The flag is set again after clearing, so handlers that test it treat the controls as
            ' ready.
            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los controles", ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------
    ' NO TOQUES ESTE, RECUERDA EL HELPER DE CAMBIOS EN FORMS Y MODIFICA
    ' LOS FORMS YA GENERADOS A LOS QUE SE LES APLICO EL HELPER
    Protected Friend Function cambios(ByVal controles As Control.ControlCollection) As Boolean
        ' Returns True as soon as the depth-first walk finds the first control whose current value
        ' differs from the baseline stored in its Tag by limpiarControles or by the derived form
        ' when it loads a record. If nothing differs, it returns False.
        Try

            ' Containers recurse, and a True from any nested level stops the whole walk at once.
            For Each ctl As Control In controles
                With ctl
                    If TypeOf ctl Is Panel Then
                        If cambios(CType(ctl, Panel).Controls) Then Return True
                    ElseIf TypeOf ctl Is GroupBox Then
                        If cambios(CType(ctl, GroupBox).Controls) Then Return True
                    ElseIf TypeOf ctl Is Janus.Windows.EditControls.UIGroupBox Then
                        If cambios(CType(ctl, Janus.Windows.EditControls.UIGroupBox).Controls) Then Return True
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraTextEditor Then
                        ' For example, Tag "ABC" and Text "ABD" return True, while an editor
                        ' cleared by limpiarControles (Text "", Tag "") counts as unchanged.
                        If CType(ctl, Infragistics.Win.UltraWinEditors.UltraTextEditor).Text <> CType(ctl, Infragistics.Win.UltraWinEditors.UltraTextEditor).Tag Then Return True
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraNumericEditor Then
                        If CType(ctl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Text <> CType(ctl, Infragistics.Win.UltraWinEditors.UltraNumericEditor).Tag Then Return True
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraCheckEditor Then
                        If CType(ctl, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked <> CType(ctl, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Tag Then Return True
                    ElseIf TypeOf ctl Is Infragistics.Win.UltraWinEditors.UltraComboEditor Then
                        ' A combo with no selection is compared as Nothing. Otherwise the
                        ' DataValue of the selected item is compared with the Tag.
                        If If(CType(ctl, Infragistics.Win.UltraWinEditors.UltraComboEditor).SelectedItem Is Nothing, Nothing, CType(ctl, Infragistics.Win.UltraWinEditors.UltraComboEditor).SelectedItem.DataValue) <> CType(ctl, Infragistics.Win.UltraWinEditors.UltraComboEditor).Tag Then Return True
                    ElseIf TypeOf ctl Is C1.Win.C1Input.C1TextBox Then
                        If CType(ctl, C1.Win.C1Input.C1TextBox).Text <> CType(ctl, C1.Win.C1Input.C1TextBox).Tag Then Return True
                    ElseIf TypeOf ctl Is C1.Win.C1List.C1Combo Then
                        If CType(ctl, C1.Win.C1List.C1Combo).Text <> CType(ctl, C1.Win.C1List.C1Combo).Tag Then Return True
                    ElseIf TypeOf ctl Is Janus.Windows.EditControls.UIRadioButton Then
                        If CType(ctl, Janus.Windows.EditControls.UIRadioButton).Checked <> CType(ctl, Janus.Windows.EditControls.UIRadioButton).Tag Then Return True
                    ElseIf TypeOf ctl Is RadioButton Then
                        If CType(ctl, RadioButton).Checked <> CType(ctl, RadioButton).Tag Then Return True
                    ElseIf TypeOf ctl Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then
                        ' A grid bound to a DataSet is not checked. A grid bound to a DataTable
                        ' counts as changed if any row is added, modified or deleted.
                        If TypeOf CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource Is DataSet Then
                        ElseIf TypeOf CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource Is DataTable Then
                            For Each dr As DataRow In CType(CType(ctl, C1.Win.C1TrueDBGrid.C1TrueDBGrid).DataSource, DataTable).Rows
                                ' One row whose RowState is not Unchanged is enough, so
                                ' AcceptChanges must have run on the table after loading or the
                                ' grid will always report changes.
                                If dr.RowState <> DataRowState.Unchanged Then Return True
                            Next
                        End If
                    End If
                End With
            Next

            ' Reached only when every control, including all nested ones, still matches its
            ' baseline; an empty collection also returns False.
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar cambios", ex)
        End Try
    End Function



End Class
