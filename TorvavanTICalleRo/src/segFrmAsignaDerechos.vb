''' <summary>
''' Windows form that loads one user's rights for one application and lets them be edited at four
''' levels: modules, functions, operations and fields, each held in a table of the typed dataset
''' dsDerechos and shown in its own grid. A right is indeterminate (0), permit (1) or deny (2), and
''' clicks or the Space and Enter keys move a value one step around that cycle, 0 to 1 to 2 and back
''' to 0. Edits made at a higher level overwrite the operation rows below, while states flow upward
''' by recomputation: field rows decide their operation, operations decide their function, and
''' functions decide the module-level pictures. Change handlers call DeterminaSeleccion,
''' DeterminaFuncionesSeleccionadas and TodasFunciones in that order, because the last reads the
''' function states that the second one writes. Guardar saves the operation and field tables inside
''' one transaction, and the cambios flag drives the save prompt when the form closes.
''' </summary>
Public Class segFrmAsignaDerechos
    Inherits Torvavan.TI.CalleRo.segFrmBase

#Region "Variables"
    ''' <summary>
    ''' Loads the user, reports its login and name, fetches its rights into dsDerechos and saves
    ''' them. It is created by the three-argument constructor with the passkey.
    ''' </summary>
    Private lUsuario As UsuariosRoles
    Private lAplicaciones As Aplicaciones
    ''' <summary>
    ''' Gate for loading a user. Limpiar sets it to True, TraeDatos sets it to the opposite of its
    ''' result, and the ID box's Leave handler resets it to False. A user is therefore loaded only
    ''' once after each clear, and typing in the ID box after a load clears the form again.
    ''' </summary>
    Private lComponentesInicializados As Boolean
    ''' <summary>
    ''' Only ever assigned in the constructors.
    ''' </summary>
    Private lbAlternatingRows As Boolean
    Private lcColorAlternating As Color
    ''' <summary>
    ''' Both settings are passed to the quick search in Buscar and have no effect on this form's own
    ''' grids.
    ''' </summary>
    Private lAplicaColorRenglonGrid As Boolean = False
    Private lBackColorRenglonAlternado As System.Drawing.Color
    Private cambios As Boolean = False
#End Region

#Region "Declaración de constructores"
    ''' <summary>
    ''' Builds the controls only. lUsuario is not created here, so Nuevo, Limpiar, TraeDatos and
    ''' Guardar need one of the constructors that take a connection.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Runs the three-argument constructor first, so the controls, lUsuario and the cleared form
    ''' already exist. It then fills the application combo and gives the even rows of all four grids
    ''' the passed colour.
    ''' </summary>
    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion _
                   , ByRef SegUsuarioLogueado As UsuarioLogueado _
                   , ByVal passkey As String _
                   , ByVal cColorAlternating As Color)
        Me.New(cn, SegUsuarioLogueado, passkey)
        Try
            ' Replaces the Aplicaciones instance created by the chained constructor with one on
            ' the same connection before it fills the combo.
            lAplicaciones = New Aplicaciones(cn)
            lAplicaciones.LlenaCombo(cboAplicacion, True)

            lbAlternatingRows = True
            lcColorAlternating = cColorAlternating
            grdModulos.AlternatingRows = True
            grdModulos.EvenRowStyle.BackColor = lcColorAlternating
            grdFunciones.AlternatingRows = True
            grdFunciones.EvenRowStyle.BackColor = lcColorAlternating
            grdOperaciociones.AlternatingRows = True
            grdOperaciociones.EvenRowStyle.BackColor = lcColorAlternating
            grdCampos.AlternatingRows = True
            grdCampos.EvenRowStyle.BackColor = lcColorAlternating

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de instanciar el formulario.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the controls and the data helpers and ends with Nuevo, so the form opens empty with
    ''' focus on the user ID box. Any failure is wrapped in a general construction error.
    ''' </summary>
    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion _
                    , ByRef SegUsuarioLogueado As UsuarioLogueado _
                    , ByVal passkey As String)
        MyBase.New(cn, SegUsuarioLogueado)
        Try
            InitializeComponent()
            lbAlternatingRows = False
            lUsuario = New UsuariosRoles(cn, passkey)
            lAplicaciones = New Aplicaciones(cn)
            Nuevo()
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de instanciar el formulario.", ex)
        End Try
    End Sub
#End Region

#Region " Propiedades "

    ''' <summary>
    ''' Whether the quick search opened by Buscar colours its alternate rows.
    ''' </summary>
    Public Property prAplicarColorRenglonConsultaRapida() As Boolean
        Get
            prAplicarColorRenglonConsultaRapida = lAplicaColorRenglonGrid
        End Get
        Set(ByVal Valor As Boolean)
            lAplicaColorRenglonGrid = Valor
        End Set
    End Property
    ''' <summary>
    ''' Background colour that the quick search opened by Buscar uses for its alternate rows.
    ''' </summary>
    Public Property prBackColorRenglonConsultaRapida() As System.Drawing.Color
        Get
            prBackColorRenglonConsultaRapida = lBackColorRenglonAlternado
        End Get
        Set(ByVal Valor As System.Drawing.Color)
            lBackColorRenglonAlternado = Valor
        End Set
    End Property

#End Region

#Region "Métodos generador"

    ''' <summary>
    ''' Acts only when the user ID box has focus; with any other active control it does nothing.
    ''' </summary>
    Public Sub Buscar()
        Dim lresultado As Integer
        Try
            Dim nombControl As String = Me.ActiveControl.Name
            Select Case nombControl
                Case txtIDUsuario.Name
                    ' A positive return is the ID of the row picked in the quick search; zero or
                    ' less means nothing was chosen and the box is left as it is.
                    lresultado = lUsuario.ConsultaRapida(lAplicaColorRenglonGrid, lBackColorRenglonAlternado)
                    If lresultado > 0 Then
                        txtIDUsuario.Value = lresultado
                        ' Moving focus forward raises the ID box's Leave handler, which loads the
                        ' chosen user's rights.
                        Me.ProcessTabKey(True)
                    End If
            End Select
        Catch ex As Exception
            Throw New System.Exception("Error al buscar.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form for a new user. Clearing the ID while it has focus can raise TextChanged,
    ''' which may call Limpiar a second time; that is harmless because Limpiar only empties state.
    ''' </summary>
    Public Sub Nuevo()
        Try
            txtIDUsuario.Focus()
            txtIDUsuario.Value = ""
            Limpiar()
        Catch ex As Exception
            Throw New System.Exception("Error al en el procediemiento nuevo.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The operation and field tables are saved between BeginTran and CommitTran on the inherited
    ''' connection. If saving fails, RollbackTran undoes every write and the error is rethrown
    ''' wrapped, with the form left unchanged. On success the form is cleared through Nuevo, which
    ''' also resets cambios.
    ''' </summary>
    Public Function Guardar() As Boolean
        Try
            lConexionSQL.BeginTran()
            lUsuario.GuardarDerechosUsuario(dsDerechos.Operaciones, dsDerechos.OperacionesCampos, False)
            lConexionSQL.CommitTran()
            MessageBox.Show("Se guardo satisfactoriamente", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Nuevo()
            Return True
        Catch ex As Exception
            lConexionSQL.RollbackTran()
            Throw New System.Exception("Error al intentar guardar.", ex)
        End Try
    End Function
    Public Sub Cancelar()
    End Sub
    Public Sub Eliminar()

    End Sub
    Public Sub Imprimir()

    End Sub
    ''' <summary>
    ''' Empties the user fields and all five rights tables, hides the six state pictures and re-arms
    ''' lComponentesInicializados so the next Leave of the ID box loads again. The tables are
    ''' cleared from fields up to modules, so child rows go before their parents.
    ''' </summary>
    Private Sub Limpiar()
        Try
            cambios = False
            lUsuario.LimpiarDatos()
            txtLogIn.Value = ""
            txtNombUsuario.Value = ""
            With dsDerechos
                .OperacionesCampos.Rows.Clear()
                .Campos.Rows.Clear()
                .Operaciones.Rows.Clear()
                .Funciones.Rows.Clear()
                .Modulos.Rows.Clear()
            End With
            picIndeterminado.Visible = False
            picPermitir.Visible = False
            picDenegar.Visible = False
            picIndeterminadoFuncion.Visible = False
            picPermitirFuncion.Visible = False
            picDenegarFuncion.Visible = False

            lComponentesInicializados = True
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de limpiar los controles.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False without touching the form when the base class's own TraeDatos check fails.
    ''' Otherwise it loads the user by ID, refuses the login "Administrador" by showing a message
    ''' and clearing the form, and fetches the rights for the selected application into dsDerechos.
    ''' It then shows the login and name and refreshes all three pictures.
    ''' </summary>
    Private Function TraeDatos(ByVal IDUsuario As Integer) As Boolean
        Dim Resultado As Boolean
        Dim lIDAplicacion As Integer
        Try
            Resultado = False
            lIDAplicacion = 0
            If Not MyBase.TraeDatos() Then
                Return False
            End If
            lUsuario.FillData(IDUsuario)
            If lUsuario.HayDatos Then
                If lUsuario.LogIn = "Administrador" Then
                    MessageBox.Show("No es posible modificar los derechos al usuario Administrador.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Nuevo()
                    Return False
                End If
                ' With no application selected, ID 0 is passed to TraeDerechos.
                If cboAplicacion.SelectedValue Is Nothing Then
                    lIDAplicacion = 0
                Else
                    lIDAplicacion = CType(cboAplicacion.SelectedValue, Integer)
                End If
                lUsuario.TraeDerechos(lIDAplicacion, dsDerechos)
                txtLogIn.Value = lUsuario.LogIn
                txtNombUsuario.Value = lUsuario.NombUsuario
                ' This order is needed: DeterminaFuncionesSeleccionadas writes each function's
                ' Derecho, and TodasFunciones reads those values.
                DeterminaSeleccion()
                DeterminaFuncionesSeleccionadas()
                TodasFunciones()
                Resultado = True
            Else
                picIndeterminado.Visible = False
                picPermitir.Visible = False
                picDenegar.Visible = False
                MessageBox.Show("No se encontro la información", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' After a successful load the flag becomes False, so leaving the ID box again will not
            ' reload until the text changes and Limpiar runs.
            lComponentesInicializados = Not Resultado
            Return Resultado
        Catch ex As Exception
            Throw New System.Exception("Error al tratar deº consultar la informacion del catálogo de funciones.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Advances the current field row's right and then recomputes the right of the operation that
    ''' owns it. The operation is Permit if any of its fields is permitted, Deny if none is
    ''' permitted but at least one is denied, and Indeterminate if all are 0. For example, fields 1
    ''' and 2 give Permit, fields 0 and 2 give Deny, and fields 0 and 0 give Indeterminate.
    ''' </summary>
    Private Sub CalculaNuevoDerechoCampo(ByVal CamposGrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Try
            With CamposGrd
                ' The field's Derecho value moves on through 0, 1 and 2, and from 2 back to 0, before the
                ' parent operation is recalculated. The Select calls below must therefore see the new value.
                .Item(.Row, dsDerechos.OperacionesCampos.DerechoColumn.ColumnName) = (.Item(.Row, dsDerechos.OperacionesCampos.DerechoColumn.ColumnName) + 1) Mod 3
            End With
            With dsDerechos.OperacionesCampos
                ' The owning operation is found by its full key of application, module, function
                ' and operation, taken from the current field row.
                Dim lOperacion As UsuarioRolDS.OperacionesRow = dsDerechos.Operaciones.FindByIDAplicacionIDModuloIDFuncionIDOperacion( _
                        CType(CamposGrd.Item(CamposGrd.Row, .IDAplicacionColumn.ColumnName), Integer), _
                        CType(CamposGrd.Item(CamposGrd.Row, .IDModuloColumn.ColumnName), Integer), _
                        CType(CamposGrd.Item(CamposGrd.Row, .IDFuncionColumn.ColumnName), Integer), _
                        CType(CamposGrd.Item(CamposGrd.Row, .IDOperacionColumn.ColumnName), Integer))

                ' The three filters below match the sibling fields by module, function and
                ' operation only, each with a fixed right value.
                Dim lFiltroModulo As String = .IDModuloColumn.ColumnName & " = " & CamposGrd.Item(CamposGrd.Row, .IDModuloColumn.ColumnName)
                Dim lFiltroFuncion As String = .IDFuncionColumn.ColumnName & " = " & CamposGrd.Item(CamposGrd.Row, .IDFuncionColumn.ColumnName)
                Dim lFiltroOperacion As String = .IDOperacionColumn.ColumnName & " = " & CamposGrd.Item(CamposGrd.Row, .IDOperacionColumn.ColumnName)
                Dim lFiltroDerechoIndet As String = lFiltroModulo & " AND " & lFiltroFuncion & " AND " & lFiltroOperacion & " AND " & .DerechoColumn.ColumnName & " = " & 0
                Dim lFiltroDerechoPermi As String = lFiltroModulo & " AND " & lFiltroFuncion & " AND " & lFiltroOperacion & " AND " & .DerechoColumn.ColumnName & " = " & 1
                Dim lFiltroDerechoDeneg As String = lFiltroModulo & " AND " & lFiltroFuncion & " AND " & lFiltroOperacion & " AND " & .DerechoColumn.ColumnName & " = " & 2

                If .Select(lFiltroDerechoPermi).Length = 0 AndAlso .Select(lFiltroDerechoDeneg).Length = 0 Then
                    lOperacion.Derecho = segClaseBase.Derecho.DerIndet
                Else
                    If .Select(lFiltroDerechoPermi).Length > 0 Then
                        lOperacion.Derecho = segClaseBase.Derecho.DerPermi
                    Else
                        If .Select(lFiltroDerechoPermi).Length = 0 AndAlso .Select(lFiltroDerechoDeneg).Length > 0 Then
                            lOperacion.Derecho = segClaseBase.Derecho.DerDeneg
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Throw New System.Exception("Error al calcular el derecho seleccionado en los campos.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Advances the current operation's right by one step, from 2 back to 0, but only when the
    ''' operation has no rows in OperacionesCampos. An operation with fields keeps the value derived
    ''' from them in CalculaNuevoDerechoCampo, so a click on it changes nothing.
    ''' </summary>
    Private Sub CalculaNuevoDerechoOperacion(ByVal OperacionesGrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Dim lfiltro As String

        Try
            With dsDerechos.OperacionesCampos
                lfiltro = .IDModuloColumn.ColumnName & " = " & OperacionesGrd.Item(OperacionesGrd.Row, .IDModuloColumn.ColumnName)
                lfiltro += " AND " & .IDFuncionColumn.ColumnName & " = " & OperacionesGrd.Item(OperacionesGrd.Row, .IDFuncionColumn.ColumnName)
                lfiltro += " AND " & .IDOperacionColumn.ColumnName & " = " & OperacionesGrd.Item(OperacionesGrd.Row, .IDOperacionColumn.ColumnName)
            End With
            With CType(OperacionesGrd, C1.Win.C1TrueDBGrid.C1TrueDBGrid)

                If dsDerechos.OperacionesCampos.Select(lfiltro).Length = 0 Then
                    With CType(OperacionesGrd, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                        .Item(.Row, dsDerechos.OperacionesCampos.DerechoColumn.ColumnName) = (.Item(.Row, dsDerechos.OperacionesCampos.DerechoColumn.ColumnName) + 1) Mod 3
                    End With
                End If
            End With
        Catch ex As Exception
            Throw New System.Exception("Error al calcular el derecho seleccionado en las operaciones.", ex)
        End Try
    End Sub
#End Region

#Region " Eventos "
    ''' <summary>
    ''' Loads the user only when an ID was typed, no login is shown yet and the form was cleared
    ''' since the last load. If the load fails, the box is emptied and keeps focus for a new entry.
    ''' Errors are shown rather than rethrown, so focus can still leave. The flag is cleared in
    ''' every case at the end.
    ''' </summary>
    Private Sub txtIDUsuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.Leave
        Try
            Dim txt As C1.Win.C1Input.C1TextBox
            txt = CType(sender, C1.Win.C1Input.C1TextBox)
            If txt.Text.Trim.Length > 0 AndAlso txtLogIn.Text.Trim.Length = 0 AndAlso lComponentesInicializados Then
                ' CType fails on text that is not a whole number; the resulting error is reported
                ' by the Catch below.
                If Not Me.TraeDatos(CType(txt.Text, Integer)) Then
                    txt.Focus()
                    txt.Text = ""
                End If
                txt.Select(0, txt.Text.Length)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        lComponentesInicializados = False
    End Sub

    ''' <summary>
    ''' Typing into the focused ID box after a load (flag False) clears the previous user's data,
    ''' which makes sure stale rights are never shown under a new ID. Changes made by code while the
    ''' box has no focus are ignored.
    ''' </summary>
    Private Sub txtIDUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.TextChanged
        Try
            If CType(sender, C1.Win.C1Input.C1TextBox).Focused AndAlso Not lComponentesInicializados Then
                Limpiar()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Campos"
    ''' <summary>
    ''' Only plain Space or Enter count: KeyData includes modifier keys, so Shift+Space does not
    ''' match. The row and column are saved before the edit and restored afterward so the cursor
    ''' stays on the edited cell.
    ''' </summary>
    Private Sub grdCampos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCampos.KeyDown
        Try

            If grdCampos.DataSource Is Nothing Then
                Exit Sub
            End If

            If e.KeyData = Keys.Space Or e.KeyData = Keys.Enter Then
                Dim lGrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Dim lRow As Short = CShort(lGrd.Row)
                Dim lCol As Short = CShort(lGrd.Col)
                Me.CalculaNuevoDerechoCampo(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                cambios = True
                lGrd.Row = lRow
                lGrd.Col = lCol
                lGrd = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Ignores clicks while the grid has no data bound.
    ''' </summary>
    Private Sub grdCampos_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdCampos.MouseClick
        Try
            If grdCampos.DataSource Is Nothing Then
                Exit Sub
            End If
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                If String.IsNullOrEmpty(String.Empty) Then
                    Exit Sub
                End If
                If .Columns(.Col).DataField = dsDerechos.OperacionesCampos.DerechoColumn.ColumnName Then
                    Dim lRow As Short = CShort(.Row)
                    Dim lCol As Short = CShort(.Col)
                    Me.CalculaNuevoDerechoCampo(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                    .Row = lRow
                    .Col = lCol
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub grdCampos_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCampos.VisibleChanged

    End Sub
#End Region
#Region "Operaciones"
    Private Sub grdOperaciociones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdOperaciociones.Click

    End Sub
    ''' <summary>
    ''' Space or Enter on an operation changes its right when it has no fields, then restores the
    ''' cursor and refreshes the operation, function and module pictures. Unlike the field grid,
    ''' this handler does not check for a bound data source first.
    ''' </summary>
    Private Sub grdOperaciociones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdOperaciociones.KeyDown
        Try
            If e.KeyData = Keys.Space Or e.KeyData = Keys.Enter Then
                Dim lGrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Dim lRow As Short = CShort(lGrd.Row)
                Dim lCol As Short = CShort(lGrd.Col)
                Me.CalculaNuevoDerechoOperacion(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                lGrd.Row = lRow
                lGrd.Col = lCol
                cambios = True
                DeterminaSeleccion()
                DeterminaFuncionesSeleccionadas()
                TodasFunciones()
                lGrd = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts only when the current column is bound to the Derecho field; clicks elsewhere in the
    ''' row are ignored.
    ''' </summary>
    Private Sub grdOperaciociones_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdOperaciociones.MouseClick
        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                If .Columns(.Col).DataField = dsDerechos.Operaciones.DerechoColumn.ColumnName Then
                    Dim lRow As Short = CShort(.Row)
                    Dim lCol As Short = CShort(.Col)
                    Me.CalculaNuevoDerechoOperacion(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                    .Row = lRow
                    .Col = lCol
                    cambios = True
                    DeterminaSeleccion()
                    DeterminaFuncionesSeleccionadas()
                    TodasFunciones()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' With unsaved edits the user may save before closing. If saving throws, the error is shown
    ''' and the close is cancelled so the edits are not lost. Answering No closes without saving.
    ''' </summary>
    Private Sub segFrmAsignaDerechos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cambios Then
            If MessageBox.Show("¿Desea guardar los cambios?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Try
                    Me.Guardar()
                Catch ex As Exception
                    MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    e.Cancel = True
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control and Escape to the previous one.
    ''' </summary>
    Private Sub segFrmAsignaDerechos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.ProcessTabKey(True)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.ProcessTabKey(False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The application list is reloaded on each focus so it reflects the current applications.
    ''' </summary>
    Private Sub cboAplicacion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAplicacion.GotFocus
        Try
            lAplicaciones.LlenaCombo(cboAplicacion, True)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboAplicacion_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAplicacion.SelectedValueChanged
    End Sub

    ''' <summary>
    ''' Runs only when a user ID has been entered. The tables are emptied before TraeDatos because
    ''' TraeDerechos fills dsDerechos for the new application. The result of TraeDatos is not
    ''' checked here.
    ''' </summary>
    Private Sub cboAplicacion_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAplicacion.SelectionChangeCommitted
        Try
            If txtIDUsuario.Text = "" Then
                Exit Sub
            End If
            With dsDerechos
                .OperacionesCampos.Rows.Clear()
                .Campos.Rows.Clear()
                .Operaciones.Rows.Clear()
                .Funciones.Rows.Clear()
                .Modulos.Rows.Clear()
            End With
            Me.TraeDatos(CType(txtIDUsuario.Value, Integer))
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' When the current module changes, all three pictures are recomputed for it. Nothing runs
    ''' while the module table is empty, since the recomputation reads the current module row.
    ''' </summary>
    Private Sub grdModulos_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdModulos.RowColChange
        If dsDerechos.Modulos.Rows.Count = 0 Then
            Exit Sub
        End If
        DeterminaSeleccion()
        DeterminaFuncionesSeleccionadas()
        TodasFunciones()
    End Sub
    ''' <summary>
    ''' Recomputes each function of the current module from its operations: all permitted gives
    ''' Permit, all denied gives Deny, and anything else gives Indeterminate. AcceptChanges leaves
    ''' each function row marked unchanged. The function-level pictures follow the same rule across
    ''' the functions. For example, functions with operations [1,1], [2] and [1,0] become 1, 2 and
    ''' 0, so TotalP=1 and TotalD=1 and the indeterminate picture is shown.
    ''' </summary>
    Private Sub DeterminaFuncionesSeleccionadas()
        Dim IDModulo As Integer = 0
        Dim IDFuncion As Integer = 0
        Dim ContPermitido As Integer = 0
        Dim ContDenagado As Integer = 0
        Dim TotalP As Integer = 0
        Dim TotalD As Integer = 0
        Dim lFunciones As UsuarioRolDS.FuncionesRow()
        Dim lOperaciones As UsuarioRolDS.OperacionesRow()

        ' The module ID is read from column 1 of the current row in the module grid.
        IDModulo = Convert.ToInt32(grdModulos.Item(grdModulos.Row, 1))
        lFunciones = CType(dsDerechos.Funciones.Select("IDModulo = " & IDModulo), UsuarioRolDS.FuncionesRow())
        If lFunciones.Length > 0 Then
            For Each Funcion As UsuarioRolDS.FuncionesRow In lFunciones
                lOperaciones = CType(dsDerechos.Operaciones.Select("IDModulo = " & IDModulo & " And IDFuncion = " & Funcion.IDFuncion), UsuarioRolDS.OperacionesRow())
                ' A function with no operations keeps its stored right and adds to neither total,
                ' so a module that holds one always shows the indeterminate picture here.
                If lOperaciones.Length > 0 Then
                    ContPermitido = 0
                    ContDenagado = 0
                    For Each Regs As UsuarioRolDS.OperacionesRow In lOperaciones
                        If Regs.Derecho = segClaseBase.Derecho.DerIndet Then
                        ElseIf Regs.Derecho = segClaseBase.Derecho.DerPermi Then
                            ContPermitido = ContPermitido + 1
                        ElseIf Regs.Derecho = segClaseBase.Derecho.DerDeneg Then
                            ContDenagado = ContDenagado + 1
                        End If
                    Next
                    If ContPermitido = lOperaciones.Length Then
                        Funcion.Derecho = segClaseBase.Derecho.DerPermi
                        Funcion.AcceptChanges()
                        TotalP = TotalP + 1
                    Else
                        If ContDenagado = lOperaciones.Length Then
                            Funcion.Derecho = segClaseBase.Derecho.DerDeneg
                            Funcion.AcceptChanges()
                            TotalD = TotalD + 1
                        Else
                            Funcion.Derecho = segClaseBase.Derecho.DerIndet
                            Funcion.AcceptChanges()
                        End If
                    End If
                End If
            Next
            If TotalP = lFunciones.Length Then
                picPermitirFuncion.Visible = True
                picIndeterminadoFuncion.Visible = False
                picDenegarFuncion.Visible = False
            Else
                If TotalD = lFunciones.Length Then
                    picDenegarFuncion.Visible = True
                    picIndeterminadoFuncion.Visible = False
                    picPermitirFuncion.Visible = False
                Else
                    picIndeterminadoFuncion.Visible = True
                    picPermitirFuncion.Visible = False
                    picDenegarFuncion.Visible = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the operation-level pictures for the current function. The first indeterminate
    ''' operation shows the indeterminate picture and ends the scan. Otherwise the picture is Permit
    ''' only if every operation is permitted and Deny only if every operation is denied. With no
    ''' operations, the pictures are left as they were.
    ''' </summary>
    Private Sub DeterminaSeleccion()
        Dim IDModulo As Integer = 0
        Dim IDFuncion As Integer = 0
        Dim IDAplicacion As Integer = 0
        Dim ContPermitido As Integer = 0
        Dim ContDenagado As Integer = 0
        Dim lOperaciones As UsuarioRolDS.OperacionesRow()

        IDModulo = Convert.ToInt32(grdModulos.Item(grdModulos.Row, 1))
        ' Val turns an empty or non-numeric cell into 0, so a missing function row finds no
        ' operations instead of raising an error.
        IDFuncion = CInt(Val(grdFunciones.Item(grdFunciones.Row, 2)))
        lOperaciones = CType(dsDerechos.Operaciones.Select("IDModulo = " & IDModulo & " And IDFuncion = " & IDFuncion), UsuarioRolDS.OperacionesRow())
        If lOperaciones.Length > 0 Then
            For Each Operaciones As UsuarioRolDS.OperacionesRow In lOperaciones

                If Operaciones.Derecho = segClaseBase.Derecho.DerIndet Then
                    picIndeterminado.Visible = True
                    picPermitir.Visible = False
                    picDenegar.Visible = False
                    Exit Sub
                ElseIf Operaciones.Derecho = segClaseBase.Derecho.DerPermi Then
                    ContPermitido += 1
                ElseIf Operaciones.Derecho = segClaseBase.Derecho.DerDeneg Then
                    ContDenagado += 1
                End If
            Next
            If ContPermitido = lOperaciones.Length Then
                picPermitir.Visible = True
                picIndeterminado.Visible = False
                picDenegar.Visible = False
            Else
                If ContDenagado = lOperaciones.Length Then
                    picDenegar.Visible = True
                    picIndeterminado.Visible = False
                    picPermitir.Visible = False
                Else
                    picIndeterminado.Visible = True
                    picPermitir.Visible = False
                    picDenegar.Visible = False
                End If
            End If
        End If

    End Sub

    Private Sub grdFunciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdFunciones.KeyDown
        Dim lValor As Integer
        Dim lIDFuncion As Integer
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Space Then
                With grdFunciones
                    If .Col = 0 Then
                        lIDFuncion = Convert.ToInt32(grdFunciones.Item(grdFunciones.Row, 2))
                        lValor = Convert.ToInt32(grdFunciones.Item(grdFunciones.Row, 1))
                        If lValor = segClaseBase.Derecho.DerIndet Then  '  0 -> Sin Derecho, 1 -> Permitir, 2 -> Denegar
                            lValor = segClaseBase.Derecho.DerPermi
                        ElseIf lValor = segClaseBase.Derecho.DerPermi Then
                            lValor = segClaseBase.Derecho.DerDeneg
                        ElseIf lValor = segClaseBase.Derecho.DerDeneg Then
                            lValor = segClaseBase.Derecho.DerIndet
                        End If
                        ' This value is recomputed from the operations by
                        ' DeterminaFuncionesSeleccionadas just below, so for a function with
                        ' operations the cell ends as their aggregate.
                        grdFunciones.Item(grdFunciones.Row, 1) = lValor
                        Me.Todos(lValor)
                        DeterminaSeleccion()
                        DeterminaFuncionesSeleccionadas()
                        cambios = True
                    End If
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same one-step change as the KeyDown handler when column 0 is clicked.
    ''' </summary>
    Private Sub grdFunciones_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFunciones.MouseClick
        Dim lValor As Integer
        Dim lIDFuncion As Integer
        Try

            With grdFunciones
                If .Col = 0 Then
                    lIDFuncion = Convert.ToInt32(grdFunciones.Item(grdFunciones.Row, 2))
                    lValor = Convert.ToInt32(grdFunciones.Item(grdFunciones.Row, 1))
                    If lValor = segClaseBase.Derecho.DerIndet Then  '  0 -> Sin Derecho, 1 -> Permitir, 2 -> Denegar
                        lValor = segClaseBase.Derecho.DerPermi
                    ElseIf lValor = segClaseBase.Derecho.DerPermi Then
                        lValor = segClaseBase.Derecho.DerDeneg
                    ElseIf lValor = segClaseBase.Derecho.DerDeneg Then
                        lValor = segClaseBase.Derecho.DerIndet
                    End If
                    grdFunciones.Item(grdFunciones.Row, 1) = lValor
                    Me.Todos(lValor)
                    DeterminaSeleccion()
                    DeterminaFuncionesSeleccionadas()
                    cambios = True

                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Moving between functions refreshes only the operation-level pictures, because the
    ''' module-level state does not depend on which function is current.
    ''' </summary>
    Private Sub grdFunciones_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdFunciones.RowColChange
        If dsDerechos.Funciones.Rows.Count = 0 Then
            Exit Sub
        End If
        Me.DeterminaSeleccion()
    End Sub

    ''' <summary>
    ''' The visible picture shows the current aggregate, and clicking it moves to the next state in
    ''' the cycle for every operation of the current function. Here Indeterminate becomes Permit;
    ''' the two handlers below continue with Deny and then back to Indeterminate.
    ''' </summary>
    Private Sub picIndeterminado_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIndeterminado.Click
        picPermitir.Visible = True
        picIndeterminado.Visible = False
        picDenegar.Visible = False
        Me.Todos(segClaseBase.Derecho.DerPermi)
        DeterminaFuncionesSeleccionadas()
        TodasFunciones()
    End Sub

    Private Sub picPermitir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPermitir.Click
        picDenegar.Visible = True
        picIndeterminado.Visible = False
        picPermitir.Visible = False
        Me.Todos(segClaseBase.Derecho.DerDeneg)
        DeterminaFuncionesSeleccionadas()
        TodasFunciones()
    End Sub

    Private Sub picDenegar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDenegar.Click
        picIndeterminado.Visible = True
        picPermitir.Visible = False
        picDenegar.Visible = False
        Me.Todos(segClaseBase.Derecho.DerIndet)
        DeterminaFuncionesSeleccionadas()
        TodasFunciones()
    End Sub
    ''' <summary>
    ''' Sets the function-level pictures from the Derecho already stored on the current module's
    ''' functions, without looking at operations. It must run after DeterminaFuncionesSeleccionadas
    ''' so that those values are current. The first indeterminate function stops the scan, and
    ''' functions without operations count here by their stored value.
    ''' </summary>
    Private Sub TodasFunciones()
        Dim IDModulo As Integer = 0
        Dim TotalPermitido As Integer = 0
        Dim TotalDenegado As Integer = 0
        Dim ContPermitido As Integer = 0
        Dim lFunciones As UsuarioRolDS.FuncionesRow()

        IDModulo = Convert.ToInt32(grdModulos.Item(grdModulos.Row, 1))
        lFunciones = CType(dsDerechos.Funciones.Select("IDModulo = " & IDModulo), UsuarioRolDS.FuncionesRow())
        If lFunciones.Length > 0 Then
            For Each Funcions As UsuarioRolDS.FuncionesRow In lFunciones

                If Funcions.Derecho = segClaseBase.Derecho.DerIndet Then
                    picIndeterminadoFuncion.Visible = True
                    picPermitirFuncion.Visible = False
                    picDenegarFuncion.Visible = False
                    Exit Sub
                ElseIf Funcions.Derecho = segClaseBase.Derecho.DerPermi Then
                    ContPermitido += 1
                ElseIf Funcions.Derecho = segClaseBase.Derecho.DerDeneg Then
                    TotalDenegado += 1
                End If
            Next
            If ContPermitido = lFunciones.Length Then
                picPermitirFuncion.Visible = True
                picIndeterminadoFuncion.Visible = False
                picDenegarFuncion.Visible = False
            Else
                If TotalDenegado = lFunciones.Length Then
                    picDenegarFuncion.Visible = True
                    picPermitirFuncion.Visible = False
                    picIndeterminadoFuncion.Visible = False
                Else
                    picIndeterminadoFuncion.Visible = True
                    picPermitirFuncion.Visible = False
                    picDenegarFuncion.Visible = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes Valor to every operation and every function of the current module and marks those
    ''' rows unchanged. It then shows the matching function-level picture. A module with no
    ''' functions is left as it was.
    ''' </summary>
    Private Sub SeleccionarTodasFunciones(ByVal Valor As Integer)
        Dim IDModulo As Integer = 0
        Dim IDFuncion As Integer = 0
        Dim IDAplicacion As Integer = 0
        Dim CantCampos As Integer = 0
        Dim lFunciones As UsuarioRolDS.FuncionesRow()
        Dim lOperaciones As UsuarioRolDS.OperacionesRow()

        IDModulo = Convert.ToInt32(grdModulos.Item(grdModulos.Row, 1))
        lFunciones = CType(dsDerechos.Funciones.Select("IDModulo = " & IDModulo), UsuarioRolDS.FuncionesRow())
        If lFunciones.Length > 0 Then
            For Each Funcions As UsuarioRolDS.FuncionesRow In lFunciones
                lOperaciones = CType(dsDerechos.Operaciones.Select("IDModulo = " & IDModulo & " And IDFuncion = " & Funcions.IDFuncion), UsuarioRolDS.OperacionesRow())
                If lOperaciones.Length > 0 Then
                    For Each Operaciones As UsuarioRolDS.OperacionesRow In lOperaciones
                        Operaciones.Derecho = CType(Valor, Short)
                        Operaciones.AcceptChanges()
                    Next
                End If
                Funcions.Derecho = CType(Valor, Short)
                Funcions.AcceptChanges()
            Next
            If Valor = segClaseBase.Derecho.DerIndet Then
                picIndeterminadoFuncion.Visible = True
                picPermitirFuncion.Visible = False
                picDenegarFuncion.Visible = False
            Else
                If Valor = segClaseBase.Derecho.DerPermi Then
                    picPermitirFuncion.Visible = True
                    picIndeterminadoFuncion.Visible = False
                    picDenegarFuncion.Visible = False
                Else
                    If Valor = segClaseBase.Derecho.DerDeneg Then
                        picDenegarFuncion.Visible = True
                        picIndeterminadoFuncion.Visible = False
                        picPermitirFuncion.Visible = False
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes Valor to every operation of the current function in the function grid, found by the
    ''' module ID in column 1 of the module grid and the function ID in column 2 of the function
    ''' grid. Field rows are not changed.
    ''' </summary>
    Private Sub Todos(ByVal Valor As Integer)
        Dim IDModulo As Integer = 0
        Dim IDFuncion As Integer = 0
        Dim IDAplicacion As Integer = 0

        IDModulo = Convert.ToInt32(grdModulos.Item(grdModulos.Row, 1))
        IDFuncion = Convert.ToInt32(grdFunciones.Item(grdFunciones.Row, 2))
        For Each Regs As UsuarioRolDS.OperacionesRow In CType(dsDerechos.Operaciones.Select("IDModulo = " & IDModulo & " And IDFuncion = " & IDFuncion), UsuarioRolDS.OperacionesRow())
            Regs.Derecho = CType(Valor, Short)
            Regs.AcceptChanges()
        Next
        cambios = True
    End Sub

#Region "Acciones globales"
    ''' <summary>
    ''' The function-level pictures cycle the whole module as the operation pictures cycle one
    ''' function: from Permit to Deny here, from Indeterminate to Permit, and from Deny to
    ''' Indeterminate. After each change the operation pictures are refreshed for the current
    ''' function.
    ''' </summary>
    Private Sub picPermitirFuncion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPermitirFuncion.Click
        picDenegarFuncion.Visible = True
        picIndeterminadoFuncion.Visible = False
        picPermitirFuncion.Visible = False
        SeleccionarTodasFunciones(segClaseBase.Derecho.DerDeneg)
        cambios = True
        DeterminaSeleccion()
    End Sub
    Private Sub picIndeterminadoFuncion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIndeterminadoFuncion.Click
        picPermitirFuncion.Visible = True
        picIndeterminadoFuncion.Visible = False
        picDenegarFuncion.Visible = False
        SeleccionarTodasFunciones(segClaseBase.Derecho.DerPermi)
        cambios = True
        DeterminaSeleccion()
    End Sub
    Private Sub picDenegarFuncion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picDenegarFuncion.Click
        picIndeterminadoFuncion.Visible = True
        picPermitirFuncion.Visible = False
        picDenegarFuncion.Visible = False
        SeleccionarTodasFunciones(segClaseBase.Derecho.DerIndet)
        cambios = True
        DeterminaSeleccion()
    End Sub
#End Region
#End Region

End Class
