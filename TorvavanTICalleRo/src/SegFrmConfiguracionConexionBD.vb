Imports System.Data
Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL

''' <summary>
''' This dialog shows the saved encrypted connection settings and edits new ones. It reads and
''' writes them through ArchivoCifrado, using the location, path and key given to the constructor.
''' </summary>
Public Class segFrmConfiguracionConexionBD
    Inherits segFrmBase
    Private lsPathArchivosConexion As String
    Private luacConfigPathFiles As ArchivoCifrado.UbicacionArchivosConexion
    Private mblnGuardoInf As Boolean = False
    Private mblnConfigNoConecta As Boolean = False
    Private mblnFalloEnConexion As Boolean = False
    Private mlsLlaveCifrarArchisvos As String
    Private lsUser As String
    Private lbPreguntarSalir As Boolean
    Private lbCambiarConexion As Boolean
    'Variable de uso interno
    Private Coneccion As Conexion

    Public Sub NewOld(ByVal sPathArchivosConexion As String, ByVal sLlaveCifrarArchisvos As String)
    End Sub

    ''' <summary>
    ''' El constructor inicializa los valores necesarios para la clase, incluyendo el path físico
    ''' en donde se almacenarán los archivos con la información de conexión. Cabe mencionar que
    ''' los archivos son cifrados por medio de la clase ArchivoCifrado; por tanto, el usuario no 
    ''' tiene acceso a consultar el password del motor de base de datos en archivos planos, solo
    ''' puede acceder a dicha información desde la clase en cuestión.
    ''' </summary>
    ''' <param name="uacConfigPathFiles"></param>
    ''' <param name="sPathArchivosConexion"></param>
    ''' <param name="sLlaveCifrarArchisvos"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal uacConfigPathFiles As ArchivoCifrado.UbicacionArchivosConexion, ByVal sPathArchivosConexion As String, ByVal sLlaveCifrarArchisvos As String, ByVal bCambiarConexionBD As Boolean, ByRef SegUsuarioLogueado As UsuarioLogueado, ByRef cn As Conexion)
        MyBase.New(cn, SegUsuarioLogueado)
        InitializeComponent()
        Try
            lConexionSQL = Nothing
            luacConfigPathFiles = uacConfigPathFiles
            lsPathArchivosConexion = sPathArchivosConexion
            mlsLlaveCifrarArchisvos = sLlaveCifrarArchisvos
            lbCambiarConexion = bCambiarConexionBD
            ' Nuevo runs during construction, so reading the files and enumerating network servers
            ' both happen before the form is shown. Any failure is rethrown wrapped.
            Nuevo()
        Catch exError As Exception
            Throw New System.Exception("Error al tratar de instancir la clase.", exError)
        End Try
    End Sub

    Public Function LevantarConexionOld(ByVal cnConexion As Conexion, ByVal sNombreAplicacion As String) As Boolean
    End Function

    ''' <summary>
    ''' El presente método sobrecargado permite levantar la conexión a la base de datos
    ''' principal y retorna una variable boolean indicando si la conexión se logró
    ''' levantar con éxito.
    ''' </summary>
    ''' <param name="cnConexion">Conexión a la base de datos principal</param>
    ''' <param name="sNombreAplicacion">Nombre de la aplicación al cual se conectará</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function LevantarConexion(ByRef cnConexion As Conexion, ByRef sNombreAplicacion As String) As Boolean
        Dim bPudoLevantar As Boolean = False
        Dim cnAux As Conexion
        'Se declara el objeto de lectura / escritura del archivo
        Dim ac As ArchivoCifrado
        Try
            'Se inicializa el objeto del archivo cifrado, con el fin de verificar si los archivos para levantar la conexión existen
            ac = New ArchivoCifrado(luacConfigPathFiles, lsPathArchivosConexion, mlsLlaveCifrarArchisvos)
            'Se verifica la existencia de los archivos
            With ac
                If .ExistenArchivos Then
                    'si existen los archivos, se cargan
                    .leerArchivo()
                    ' Only building the Conexion is guarded here. Missing files return False
                    ' without an exception, a failure reading the files is rethrown wrapped, and a
                    ' failure to connect just returns False.
                    Try
                        'Se intenta levantar la conexión con los parámetros antes cargados en el archivo cifrado
                        If .AutenticacionActualWindows Then
                            cnAux = New Conexion(.ServidorActual, .BDActual, sNombreAplicacion)
                            bPudoLevantar = True
                        Else
                            cnAux = New Conexion(.ServidorActual, .BDActual, .UsuarioActual, .PasswordActual, sNombreAplicacion)
                            bPudoLevantar = True
                        End If
                    Catch exConexion As Exception
                        'Si ocurre una excepción, el método bPudoLevantar retornará su valor por default; es decir, false
                    End Try
                    ' The connection is built a second time, with the same server, database and
                    ' credentials, only after the test build succeeded.
                    If bPudoLevantar Then
                        If .AutenticacionActualWindows Then
                            cnConexion = New Conexion(.ServidorActual, .BDActual, sNombreAplicacion)
                        Else
                            cnConexion = New Conexion(.ServidorActual, .BDActual, .UsuarioActual, .PasswordActual, sNombreAplicacion)
                        End If
                    End If
                End If
            End With
            'Regresar a la ventana principal
            Return bPudoLevantar
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar los datos para la conexión.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Este método despliega las opciones de conexión con los correspondientes valores por default
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Nuevo()
        Try
            ''Valores de configuración actual inicializados
            Me.txtAutenticacionActual.Value = ""
            Me.txtUsuarioActual.Value = ""
            Me.txtServidorActual.Value = ""
            Me.txtServidorActual.Value = ""
            Me.txtBDActual.Value = ""
            ''Valores de configuración nueva inicializados
            Me.radAutenticacionWin.Checked = True
            Me.txtUsuario.Value = ""
            Me.txtPassword.Value = ""
            ' Nuevo runs from the constructor and again from CrearConexion. ObtenerServidores only
            ' appends, so without this clear the server list would be duplicated.
            Me.cboServidor.Items.Clear()
            Me.cboBD.Items.Clear()
            'Cargar la información de los archvos
            TraeDatos()
            'Se determina el tipo de autenticación que mostrará la ventana
            If Me.radAutenticacionWin.Checked Then
                Me.cboServidor.Focus()
            ElseIf Me.radAutenticacionSQL.Checked Then
                If Me.txtUsuario.Enabled Then
                    Me.txtUsuario.Focus()
                End If
            End If
        Catch ex As Exception
            Throw New System.Exception("Error al inicializar la pantalla.", ex)
        End Try
    End Sub

    Public Function GuardarOld() As Boolean
    End Function
    ''' <summary>
    '''  Este método permite almacenar la configuración de conexión al servidor
    '''  de base de datos. 
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Guardar() As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim bSavePermitido As Boolean = False
        Dim ac As ArchivoCifrado
        Try
            'Inicializa el objeto de archivo cifrado
            ac = New ArchivoCifrado(luacConfigPathFiles, lsPathArchivosConexion, mlsLlaveCifrarArchisvos)
            ' This is cleared before validation because ValidaDatos only ever sets it to True, so
            ' a True left from an earlier attempt would otherwise carry over.
            Me.mblnConfigNoConecta = False
            If Not ValidaDatos() Then
                'Si hay un error en la validación de datos, el formulario no se cierra y la configuracion ingresada no se almacena.
                Exit Function
            End If
            'Como la aplicacion cerrara y abrira en la nueva BD, se preguntara si no hay ventanas abiertas.
            If Me.lbCambiarConexion Then
                'Si hay mas de 2 ventanas abiertas no se le hace el cambio de (BD,usuario). Debido a que provoca conflicto al terminar de actualizar las tablas (No se puede bloquear la tabla, porq hay un proceso o transaccion en uso)
                If Application.OpenForms.Count > 2 Then
                    If MessageBox.Show("Tiene otras ventanas abiertas, los cambios realizados no se guardarán." & vbCrLf & _
                            "¿Desea cambiar de conexión de todas maneras?", Application.ProductName, _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                        Exit Function
                    End If
                End If
            End If

            ' ValidaDatos sets mblnConfigNoConecta to True when the user agrees to save settings
            ' that failed the connection test. It is held here, kept False while saving, and
            ' restored only after a successful save, so an exception in between leaves it False.
            bSavePermitido = Me.mblnConfigNoConecta
            Me.mblnConfigNoConecta = False

            With ac
                .AutenticacionActualWindows = Me.radAutenticacionWin.Checked
                ' Credentials are trimmed here and in the connection test, so the stored values
                ' match the ones that were tested.
                .UsuarioActual = Me.txtUsuario.Text.Trim
                .PasswordActual = Me.txtPassword.Text.Trim
                .ServidorActual = Me.cboServidor.Text.Trim
                .BDActual = Me.cboBD.Text.Trim
                .Guardar()
            End With

            MessageBox.Show("Informacion actualizada con exito.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            'Una vez guardado todo con éxito se levantará la conexión y se reiniciará la aplicación
            If Me.lbCambiarConexion Then
                ' This happens only when the form was built with bCambiarConexionBD. The
                ' application is shut down and started again so it opens with the saved settings.
                System.Windows.Forms.Application.Restart()
            End If
            Me.Close()

            mblnConfigNoConecta = bSavePermitido
            mblnGuardoInf = True
            Return True
        Catch ex As Exception
            Throw New System.Exception("Error al intentar guardar la información.", ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Public Sub Cancelar()

    End Sub

    Public Sub Eliminar()

    End Sub

    Public Sub Buscar()

    End Sub

    Public Sub Imprimir()

    End Sub
    ''' <summary>
    ''' Cuando la configuración de conexión no se puede guardar porque no se puede accear la base en la configuración que en ese
    ''' momento se desea guardar, se debe de mostrar esta forma para que el usuario pueda crear una nueva configuración
    ''' y así poder ingresar correctamente a la aplicación.
    ''' </summary>
    ''' <param name="cn"></param>
    ''' <param name="sNombreAplicacion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CrearConexion(ByRef cn As Conexion, ByRef sNombreAplicacion As String) As Boolean
        Try
            ' This enables Ctrl+G saving in the KeyDown handler, and nothing in this class resets
            ' it.
            lbPreguntarSalir = True
            ' The form is enlarged here so the Ctrl+G legend can be shown.
            Me.Size = New System.Drawing.Size(363, 473)
            lblLeyendaGuardar.Visible = True
            lblLeyendaGuardar.Text = "< Ctrl+G > = Guardar"

            Me.Nuevo()
            ' ShowDialog blocks until the dialog closes. The files are then read again whether or
            ' not the user saved, and that result is returned.
            Me.ShowDialog()

            'Como se obtuvo una nueva configuración de conexión satisfactaria, se trata de conectar de una vez
            Return Me.LevantarConexion(cn, sNombreAplicacion)

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de crear la conexion.", ex)
        Finally
            Me.Close()
        End Try
    End Function

    Private Sub TraeDatosOld()

    End Sub
    ''' <summary>
    ''' Este método consulta los archivos existentes que tengan la información
    ''' de conexión y los despliega en los controles correspondientes en la
    ''' pantalla.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TraeDatos()
        Cursor.Current = Cursors.WaitCursor
        Dim bEsChecked As Boolean = False
        Try
            'Se inicializa el objeto de archivo cifrado
            Dim ac As New ArchivoCifrado(luacConfigPathFiles, lsPathArchivosConexion, mlsLlaveCifrarArchisvos)
            With ac
                ' Without the files, the current-settings boxes stay empty and the options keep
                ' the defaults set in Nuevo. Servers are enumerated either way.
                If .ExistenArchivos Then
                    'Si existen los archivos, son cargados y se despliega la información en pantalla
                    .leerArchivo()
                    'Se cargar los controles correspondiente a la configuración actual 
                    Me.txtAutenticacionActual.Value = IIf(.AutenticacionActualWindows, "MS-Windows", "MS-SQL Server")
                    Me.radAutenticacionWin.Checked = IIf(.AutenticacionActualWindows, True, False)
                    Me.radAutenticacionSQL.Checked = Not Me.radAutenticacionWin.Checked
                    Me.txtUsuarioActual.Value = .UsuarioActual
                    Me.txtPasswordActual.Value = .PasswordActual
                    Me.txtServidorActual.Value = .ServidorActual
                    Me.txtBDActual.Value = .BDActual
                End If
                'Obtener los servidores disponibles en la red
                ObtenerServidores()

            End With
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar los datos.", ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Este método consulta las bases de datos disponibles
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ConsultaBDs()
        Try

        Catch ex As Exception
            Throw New System.Exception("Error al consultar las BD's disponibles del servidor.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Obtiene la lista de servidores disponibles en la maquina y en la red
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ObtenerServidores()
        Dim dataSource As System.Data.Sql.SqlDataSourceEnumerator
        Dim servidores As DataTable
        Try
            dataSource = System.Data.Sql.SqlDataSourceEnumerator.Instance
            servidores = New DataTable
            ' GetDataSources broadcasts on the network and waits for replies, which blocks the
            ' calling thread. Servers that do not answer are left out of the list but can still be
            ' typed in.
            servidores = dataSource.GetDataSources()
            Dim renglon As DataRow
            Dim servidor As String = ""
            Dim instancia As String = ""

            For Each renglon In servidores.Rows
                servidor = ""
                instancia = ""
                ' A default instance comes back with an empty InstanceName, so its entry is the
                ' server name alone. A named instance gives an entry such as "SRV01\SQLEXPRESS".
                If Not (renglon("ServerName").ToString.Trim = "") Then
                    servidor = renglon("ServerName").ToString.Trim
                End If

                If Not (renglon("InstanceName").ToString.Trim = "") Then
                    instancia = "\" & renglon("InstanceName").ToString.Trim
                End If

                Me.cboServidor.Items.Add(servidor & instancia)
            Next
        Catch ex As NotImplementedException
            'Mono no enumera los servidores de la red: la lista queda vacía y el servidor se escribe
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de obteenr los servidores.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Consulta las BD's disponibles en el servidor dado
    ''' </summary>
    ''' <returns>True - Lectura exitosa False en lectura erronea</returns>
    ''' <remarks></remarks>
    Private Function chk_BDs() As Boolean
        Dim conn As SqlConnection = Nothing
        Dim dtBDs As DataTable
        Dim Renglon As Integer
        Try
            ' The database list is always read with the current Windows account, whichever
            ' authentication option is selected.
            Dim csb As New SqlConnectionStringBuilder()
            csb.DataSource = Me.cboServidor.Text
            csb.IntegratedSecurity = True
            conn = New SqlConnection(csb.ConnectionString)
            conn.Open()
            ' The first column of each schema row is added to the combo.
            dtBDs = conn.GetSchema("databases")
            Me.cboBD.Items.Clear()
            If dtBDs.Rows.Count > 0 Then
                With Me.cboBD
                    For Renglon = 0 To dtBDs.Rows.Count - 1
                        .Items.Add(dtBDs.Rows(Renglon)(0))
                    Next
                End With
            End If
        Catch ex As Exception
            Me.cboBD.Items.Clear()
            Throw New System.Exception("Error al tratar de leer las bases de datos del servidor dado.", ex)
        Finally
            If conn IsNot Nothing Then
                conn.Dispose()
            End If
            ' Once names were read, DropDownList forces a choice from the list. With no names,
            ' including after a failed read, DropDown lets the user type one. ValidaDatos checks
            ' SelectedIndex or Text according to which case applies.
            If Me.cboBD.Items.Count > 0 Then
                Me.cboBD.DropDownStyle = ComboBoxStyle.DropDownList
            Else
                Me.cboBD.DropDownStyle = ComboBoxStyle.DropDown
            End If
        End Try
    End Function

    Private Function ValidaDatos() As Boolean
        Dim bRetorno As Boolean
        Dim sRegistroAGrabar As String
        Try

            If radAutenticacionSQL.Checked Then
                ' User and password are required only for SQL Server authentication. With Windows
                ' authentication, Guardar still stores whatever the disabled fields hold.
                If txtUsuario.Text.Length = 0 Then
                    txtUsuario.Focus()
                    MessageBox.Show("Debe de capturar un usuario de SQL Server.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If txtPassword.Text.Length = 0 Then
                    Me.txtPassword.Focus()
                    MessageBox.Show("Debe de capturar el password de usuario de SQL Server.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            If Me.cboServidor.Text.Length = 0 Then
                Me.cboServidor.Focus()
                MessageBox.Show("Debe de proporcionar un servidor.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' When the list is loaded, a selection is required. An empty list means the names
            ' could not be read, so a typed name is accepted instead.
            If Me.cboBD.Items.Count > 0 Then
                If Me.cboBD.SelectedIndex = -1 Then
                    Me.cboBD.Focus()
                    MessageBox.Show("Debe de seleccionar una base de datos.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                sRegistroAGrabar = CStr(Me.cboBD.SelectedItem)
            Else

                If Me.cboBD.Text.Trim.Length = 0 Then
                    Me.cboBD.Focus()
                    MessageBox.Show("Debe de capturra una base de datos", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                sRegistroAGrabar = Me.cboBD.Text.Trim
            End If

            Dim cnAux As Conexion
            Dim cnAux2 As Conexion
            'Se obtiene una nueva conexión al servidor
            Try
                ' The connection test uses a fixed application name rather than the one
                ' LevantarConexion later uses. If the test fails, the user may still save, and
                ' that choice marks mblnConfigNoConecta.
                If Me.radAutenticacionWin.Checked Then
                    cnAux = New Conexion(Me.cboServidor.Text.Trim, sRegistroAGrabar, "App_Torvavan")
                Else
                    cnAux2 = New Conexion(Me.cboServidor.Text.Trim, sRegistroAGrabar, Me.txtUsuario.Text.Trim, Me.txtPassword.Text.Trim, "App_Torvavan")
                End If

            Catch ex As Exception
                If Windows.Forms.DialogResult.No = MessageBox.Show("No se pudo establecer una conexión con el sevidor " + Me.cboServidor.Text.Trim + " y/o la base de datos " + Me.cboBD.Text + vbCrLf + "Desea de igual forma grabar la información?", Application.ProductName(), MessageBoxButtons.YesNo, MessageBoxIcon.Warning) Then
                    Return False
                Else
                    Me.mblnConfigNoConecta = True
                End If
            End Try
            Return True
        Catch ex As Exception
            Throw New System.Exception("Problemas al validar la informacion antes de guardar", ex)
        End Try
    End Function


    ''' <summary>
    ''' This fires on both check and uncheck, so it also disables the credential fields when Windows
    ''' is chosen. The designer starts with SQL checked, and the switch to Windows in Nuevo runs
    ''' this handler with Checked False.
    ''' </summary>
    Private Sub radAutenticacionSQL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAutenticacionSQL.CheckedChanged
        Try
            Dim rad As RadioButton = CType(sender, RadioButton)
            Me.lblUsuario.Enabled = rad.Checked
            Me.txtUsuario.Enabled = rad.Checked
            Me.lblPassword.Enabled = rad.Checked
            Me.txtPassword.Enabled = rad.Checked
            If rad.Checked Then
                Me.txtUsuario.Focus()
            End If
            rad = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub radAutenticacionWin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radAutenticacionWin.CheckedChanged
        Try
            If Me.radAutenticacionWin.Checked Then
                Me.cboServidor.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cboBD_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBD.Enter
        Try
            If Me.cboServidor.Text.Trim.Length > 0 Then
                ' Each time the database combo is entered, its list is cleared and reloaded, so
                ' any previous selection is lost.
                chk_BDs()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub cboBD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBD.KeyDown

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub txtServidor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServidor.TextChanged
        Try
            ' txtServidor is hidden behind cboServidor. The database list is cleared only for
            ' typed edits, not for changes made in code.
            If CType(sender, C1.Win.C1Input.C1TextBox).Focused Then
                'Limpiar cuando se modifique el servidor
                Me.cboBD.Items.Clear()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub segFrmConfiguracionConexionBD_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            With e
                Select Case .KeyCode
                    ' Enter moves to the next control and Escape to the previous one, instead of
                    ' closing the form.
                    Case Keys.Enter
                        SendKeys.Send("{Tab}")
                    Case Keys.Escape
                        SendKeys.Send("+{Tab}")
                    Case Keys.G
                        ' Ctrl+G works only in the mode set up by CrearConexion. The result of
                        ' Guardar is ignored here, and any exception it raises is shown as a
                        ' message.
                        If lbPreguntarSalir AndAlso e.Control Then
                            Guardar()
                        End If
                End Select
            End With
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub segFrmConfiguracionConexionBD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            If Me.radAutenticacionWin.Checked Then
                Me.cboServidor.Focus()
            ElseIf Me.radAutenticacionSQL.Checked Then
                If Me.txtUsuario.Enabled Then
                    Me.txtUsuario.Focus()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
