''' <summary>
''' Collects security items in memory and then writes them to the database in one pass. Callers
''' bracket repeated addForm calls with BeginAddForm and EndAddForm, which lock and unlock the start
''' button; RastreoSeguridad uses addForm to register this module's own menu entries. Clicking the
''' start button runs Rastreo. Rastreo checks the user's right, then opens one transaction on the
''' inherited connection. Inside it, Rastreo clears the menu and saves each item's application,
''' module, function, operations and fields, chaining the IDs each save returns. It then makes sure
''' an Administrador user exists, grants it every right, purges functions and commits, rolling back
''' on any failure.
''' </summary>
Public Class segFrmRastreoInformacion
    Inherits segFrmBase

    Private laForms() As Object
    Private laFormas() As ItemSeguridad
    Private lUsuarios As UsuariosRoles

    ''' <summary>
    ''' Parameterless constructor; a failure in InitializeComponent is rethrown wrapped with a
    ''' Spanish message.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Try
            InitializeComponent()
        Catch ex As Exception
            Throw New Exception("Problemas al instanciar el formulario.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the connection and logged-in user to the base form. Rastreo relies on that connection
    ''' for its transaction and on that user for the rights check.
    ''' </summary>
    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado)
        MyBase.New(cn, SegUsuarioLogueado)
        InitializeComponent()
        Try

        Catch ex As Exception
            Throw New Exception("Problemas al instanciar el formulario.", ex)
        End Try
    End Sub

#Region "Evento del menu principal"

    Public Sub Nuevo()

    End Sub

    Public Sub Guardar()

    End Sub

    Public Sub Cancelar()

    End Sub

    Public Sub Eliminar()

    End Sub

    Public Sub Buscar()

    End Sub

    Public Sub Imprimir()

    End Sub

#End Region

    ''' <summary>
    ''' Call before a series of addForm calls. Disabling btnInicio stops Rastreo from starting while
    ''' laFormas is still being filled. DoEvents lets the wait cursor and the disabled button
    ''' repaint at once.
    ''' </summary>
    Public Sub BeginAddForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            btnInicio.Enabled = False
            Application.DoEvents()
        Catch ex As Exception
            Throw New Exception("Error al tratar de iniciar el rastreo de las formas.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one ItemSeguridad to laFormas with no duplicate check, so each call adds exactly one
    ''' entry. Operaciones may be empty, as for a menu parent; each string given is passed to
    ''' addOperacion in order.
    ''' </summary>
    Public Sub addForm(ByVal NombreAplicacion As String, ByVal NombreModulo As String, ByVal NombreFuncion As String, ByVal NombreForma As String, ByVal NombreMenu As String, ByVal EsElementoMenu As Boolean, ByVal NivelMenu As Byte, ByVal IDMenu As Integer, ByVal MenuPadre As Integer, ByVal EsMenuPadre As Boolean, ByVal EsSeparador As Boolean, ByVal ParamArray Operaciones() As String)
        Try
            Application.DoEvents()
            If laFormas Is Nothing Then
                ReDim laFormas(0)
            Else
                ' VB array bounds are upper bounds, so the current length as the new bound grows
                ' the array by one. For example, a length of 3 becomes an upper bound of 3, giving
                ' 4 slots, and the new item goes into index 3.
                ReDim Preserve laFormas(laFormas.Length)
            End If
            laFormas(laFormas.Length - 1) = New ItemSeguridad
            With laFormas(laFormas.Length - 1)
                .NombreAplicacion = NombreAplicacion
                .NombreModulo = NombreModulo
                .NombreFuncion = NombreFuncion
                .NombreForma = NombreForma
                .NombreMenu = NombreMenu
                .EsElementoMenu = EsElementoMenu
                .NivelMenu = NivelMenu
                .IDMenu = IDMenu
                .MenuPadre = MenuPadre
                .EsMenuPadre = EsMenuPadre
                .EsSeparador = EsSeparador
                Dim lsOperacion As String
                For Each lsOperacion In Operaciones
                    .addOperacion(lsOperacion)
                Next
            End With
        Catch ex As Exception
            Throw New Exception("No se pudo agregar el objeto.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Counterpart of BeginAddForm; restores the start button and the default cursor once all items
    ''' are added.
    ''' </summary>
    Public Sub EndAddForm()
        Try
            btnInicio.Enabled = True
            Me.Cursor = Cursors.Default
            Application.DoEvents()
        Catch ex As Exception
            Throw New Exception("Error al tratar de terminar el rastreo de las formas.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reports 0 before the first addForm, since laFormas is Nothing until then.
    ''' </summary>
    Public ReadOnly Property NoForms() As Integer
        Get
            If laFormas Is Nothing Then
                Return 0
            End If
            Return laFormas.Length
        End Get
    End Property

    ''' <summary>
    ''' Does the actual write of laFormas, so laFormas must already hold the items. Each entity is
    ''' saved with Guardar(False) on the shared connection, and the ID it returns feeds the next
    ''' save.
    ''' </summary>
    Private Sub Rastreo()
        Try
            ' Allows the run when the user has DerPermi on the execute-rastreo operation, or when
            ' the login is Administrador. With Or rather than OrElse, Derecho_Operacion is
            ' evaluated even for Administrador.
            If lSegUsuarioLogueado.Derecho_Operacion(segFrmRastreoInformacion.C_ModuloSeguridad, _
                                                     Me.ItemSeguridad.NombreFuncion, _
                                                     segFrmRastreoInformacion.C_OperacionEjecutarRastreo, _
                                                     True, _
                                                     False) = segClaseBase.Derecho.DerPermi Or _
                                                     lSegUsuarioLogueado.LogIn = "Administrador" Then
                btnInicio.Enabled = False
                ' Maximum equals the item count, and i is incremented before it is assigned, so
                ' the bar runs 1..N. With 8 items the bar shows 1 through 8 and ends full.
                With prbForms
                    .Value = 0
                    .Minimum = 0
                    .Maximum = laFormas.Length
                    .Visible = True
                End With
                lblFormName.Text = ""
                lblFormName.Visible = True
                lblFormCaption.Text = ""
                lblFormCaption.Visible = True
                Dim lForm As Object
                Dim liFuncion As Integer
                Dim lModulo As Modulos
                Dim liModulo As Integer
                Dim lFunciones As Funciones
                Dim liOperacion As Integer
                Dim lOperacion As Operaciones
                Dim lOpeCamp As OperacionCampo
                Dim lCampos As Campos
                Dim lCam As ItemsSeguridadDS.CamposRow
                Dim liCampo As Integer
                Dim lFuncOpe As FuncionesOperaciones
                Dim lOpe As ItemsSeguridadDS.OperacionesRow
                Dim lAplicacion As Aplicaciones
                Dim liAplicacion As Integer
                Dim lbGuarda As Boolean
                Dim i As Int16

                ' Every save from here to CommitTran runs in this transaction. The menu deletion
                ' and all inserts are therefore committed together or undone together by the
                ' RollbackTran in the Catch.
                lConexionSQL.BeginTran()

                'Borra la información del menú
                lFunciones = New Funciones(lConexionSQL)
                ' Clearing the menu first leaves the menu holding only the items rewritten in the
                ' loop below.
                lFunciones.EliminaMenu()

                For Each lForm In laFormas
                    i += 1
                    prbForms.Value = i
                    lblFormName.Text = lForm.NombreForma
                    lblFormCaption.Text = lForm.NombreMenu

                    ' The loop runs on the UI thread, so Refresh is what makes the label and
                    ' progress changes visible while it works.
                    Me.Refresh()
                    'Grabar
                    lbGuarda = True
                    If lbGuarda Then
                        With CType(lForm, ItemSeguridad)

                            ' An item with a blank application name is saved with application ID 0
                            ' for its module, function and links.
                            If .NombreAplicacion.Trim.Length > 0 Then
                                'Aplicación
                                lAplicacion = New Aplicaciones(lConexionSQL)
                                lAplicacion.AddItem(0, .NombreAplicacion)
                                lAplicacion.Guardar(False)
                                liAplicacion = lAplicacion.IDAplicacion
                            Else
                                liAplicacion = 0
                            End If

                            'Módulo
                            lModulo = New Modulos(lConexionSQL)
                            lModulo.AddItem(liAplicacion, 0, .NombreModulo)
                            lModulo.Guardar(False)
                            liModulo = lModulo.IDModulo
                            'Función
                            lFunciones = New Funciones(lConexionSQL)
                            lFunciones.AddItem(liAplicacion, liModulo, 0, .NombreFuncion, .NombreForma, .NombreMenu, 0, .EsElementoMenu, .NivelMenu, .IDMenu, .MenuPadre, .EsMenuPadre, .EsSeparador)
                            lFunciones.Guardar(False)
                            liFuncion = lFunciones.IDFuncion

                            For Each lOpe In .Operaciones
                                'Operacion
                                lOperacion = New Operaciones(lConexionSQL)
                                lOperacion.AddItem(0, lOpe.NombreOperacion)
                                lOperacion.Guardar(False)
                                liOperacion = lOperacion.IDOperacion
                                'Grabar operacinesfunciones
                                If .OperacionConCampos(lOpe.IDOperacion) Then
                                    ' Writes one Campos, one OperacionCampo and one
                                    ' FuncionesOperaciones row per field. An operation with two
                                    ' fields therefore yields two of each, and each link carries
                                    ' its own field ID.
                                    For Each lCam In .CamposByOperacion(lOpe.IDOperacion)
                                        'Campos
                                        lCampos = New Campos(lConexionSQL)
                                        lCampos.AddItem(0, lCam.NombreCampo)
                                        lCampos.Guardar(False)
                                        liCampo = lCampos.IDCampo
                                        'Operacion Campo
                                        lOpeCamp = New OperacionCampo(lConexionSQL)
                                        lOpeCamp.AddItem(liOperacion, liCampo)
                                        lOpeCamp.Guardar(False)
                                        lFuncOpe = New FuncionesOperaciones(lConexionSQL)
                                        lFuncOpe.AddItem(0, liAplicacion, liModulo, liFuncion, liOperacion, liCampo)
                                        lFuncOpe.Guardar(False)
                                    Next
                                Else
                                    ' An operation without fields gets a single function-operation
                                    ' link with field ID 0.
                                    lFuncOpe = New FuncionesOperaciones(lConexionSQL)
                                    lFuncOpe.AddItem(0, liAplicacion, liModulo, liFuncion, liOperacion, 0)
                                    lFuncOpe.Guardar(False)
                                End If

                            Next
                        End With
                    End If

                Next
                'Después de insertar, crear el usaurio administrador y darle todos los derechos
                lUsuarios = New UsuariosRoles(lConexionSQL, "torvavan")
                ' Runs after all items are saved and looks up the Administrador user. The
                ' Administrador user is created only when the lookup returns no data.
                lUsuarios.FillDataByLogIn("Administrador", C_Password)
                If lUsuarios.HayDatos = False Then
                    Dim Clave() As Byte = {}
                    Dim IV() As Byte = {}
                    Dim Certificado() As Byte = {}

                    ' Builds a blank user row first, then UpdateData fills in the login, password
                    ' constant and name, with both dates set to 1900-01-01, before the row is
                    ' saved.
                    lUsuarios.AddItem(0, "", "", "", False, False, Now.Date, False, Now.Date, "")
                    lUsuarios.UpdateData("Administrador", _
                                         C_Password, _
                                         "Administrador", _
                                         False, _
                                         False, _
                                         New Date(1900, 1, 1), _
                                         False, _
                                         New Date(1900, 1, 1), _
                                         True)
                    lUsuarios.Guardar(False, Clave, IV, 0, Certificado)
                End If
                'Le Asigna todos los derechos al administrador
                lUsuarios.GuardaDerechosAdministrador(lUsuarios.IDUsuarioCifrado)
                ' Uses the last Funciones instance created in the loop, still inside the
                ' transaction, so the purge is committed or rolled back with the rest.
                lFunciones.DepurarFunciones()
                lConexionSQL.CommitTran()
            Else
                ' Without the right, only a message is shown: no transaction is opened and nothing
                ' is written.
                MessageBox.Show("El usuario " & lSegUsuarioLogueado.LogIn & " no tiene derecho a Ejecutar el rastreo.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' Undoes every insert and the menu deletion, then rethrows wrapped so btnInicio_Click
            ' can display it.
            lConexionSQL.RollbackTran()
            Throw New Exception("Error al ejecutar el rastreo.", ex)
        Finally
            ' Runs on success, failure and denial alike, re-enabling the button and hiding the
            ' progress controls.
            btnInicio.Enabled = True
            prbForms.Value = 0
            prbForms.Visible = False
            lblFormName.Visible = False
            lblFormCaption.Visible = False
        End Try


    End Sub

    ''' <summary>
    ''' Shows ex.ToString, which includes the inner exceptions wrapped by Rastreo, so the original
    ''' cause appears.
    ''' </summary>
    Private Sub btnInicio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInicio.Click
        Try
            Rastreo()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString, System.Windows.Forms.Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Esta función se encarga de rastrear la información del módulo de seguridad
    ''' </summary>
    ''' <param name="IDInicial"></param>
    ''' <remarks>
    ''' La información se debe rastrear en el siguiente orden
    ''' 1.- Aplicación, 
    ''' 2 . Módulo, 
    ''' 3.- Funciones
    ''' 4.- Operaciones
    ''' 5.- Campos.
    ''' Al terminar el rastreo se debe validar si la información es consistente.
    ''' </remarks>
    Public Sub RastreoSeguridad(ByVal NombreAplicacion As String, ByVal IDInicial As Integer)
        ' Only appends to laFormas; nothing reaches the database until Rastreo runs. The parent
        ' entry takes IDInicial and the seven children take consecutive IDs with MenuPadre =
        ' IDInicial. For example, IDInicial 100 gives parent 100 and children 101 through 107.
        Try
            Dim liIDForma As Integer

            liIDForma = IDInicial
            ' The menu parent entry is at level 1 with blank function and form names, EsMenuPadre
            ' True and no operations.
            addForm(NombreAplicacion, C_ModuloSeguridad, "", "", C_ModuloSeguridad, True, 1, IDInicial, 0, True, False)
            'Funcion Rastreo
            liIDForma += 1
            ' This entry carries C_OperacionEjecutarRastreo, the same operation Rastreo checks
            ' before running, so after one run the right can be granted through the saved data.
            addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionRastreoInformacion, C_FormaRastreoInformacion, "Rastreo de Información", True, 2, liIDForma, IDInicial, False, False, C_OperacionEjecutarRastreo)
            'Función Catalogo de Funciones
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionCatalogoFunciones, C_FormaCatalogoFunciones, "Catalogo de Funciones", True, 2, liIDForma, IDInicial, False, False, C_OperacionNuevo, C_OperacionBuscar, C_OperacionConsultar, C_OperacionGuardar)
                'Funcion Catalogo usuario/Roles
            End With
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionCatalogoUsuarioRoles, C_FormaCatalogoUsuarioRoles, "Catalogo de Usuarios/Roles", True, 2, liIDForma, IDInicial, False, False, C_OperacionNuevo, C_OperacionBuscar, C_OperacionConsultar, C_OperacionGuardar)
                'Funcion Asignación de usuarios/roles
            End With
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionAsignaUsuarioRol, C_FormaAsignaUsuarioRol, "Asignación de Usuario/Rol", True, 2, liIDForma, IDInicial, False, False, C_OperacionNuevo, C_OperacionBuscar, C_OperacionConsultar, C_OperacionGuardar)
                'Funcion Asignación de Derechos
            End With
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionAsignaDerechos, C_FormaAsignaDerechos, "Asignación de Derechos", True, 2, liIDForma, IDInicial, False, False, C_OperacionNuevo, C_OperacionBuscar, C_OperacionConsultar, C_OperacionGuardar)
                'Funcion Cambio de Contraseña:
            End With
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionCambioContraseña, C_FormaCambioContraseña, "Cambio de Contraseña", True, 2, liIDForma, IDInicial, False, False, C_OperacionGuardar)
            End With
            liIDForma += 1
            With Me
                .addForm(NombreAplicacion, C_ModuloSeguridad, C_FuncionConfiguracionConexionBD, C_FormaConfiguracionConexionBD, "Cambio de Conexión", True, 2, liIDForma, IDInicial, False, False, C_OperacionGuardar)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar la información del modulo de seguridad al rastreo.", ex)
        End Try
    End Sub

End Class
