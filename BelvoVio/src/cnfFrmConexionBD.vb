' Runs a configuration wizard that sets up the application's SQL Server connection. On the first
' page the user either picks an existing database or restores a .bak backup onto the local
' SQLEXPRESS instance. On the second page, servers come from a network enumeration and databases
' are read from the chosen server. Each path ends by building a Conexion in a shared field and
' writing server, database and credentials to the registry. The form then closes with DialogResult
' OK or No; Cancel means the user left the wizard. Panel visibility decides which page the
' Continue button acts on, and closing is blocked unless a handler sets lCerrarVentana first.
Imports System.Data.SqlClient
Imports System.Data.Sql.SqlDataSourceEnumerator
Imports Torvavan.ConexionSQL
Imports System.IO
Imports Microsoft.Win32
Public Class cnfFrmConexionBD
    ''' <summary>
    ''' Used as the caption of error message boxes and passed as the last argument to every Conexion
    ''' constructor.
    ''' </summary>
    Dim lNombreAplicacion As String = "BelvoVio"
    ''' <summary>
    ''' Guard read by FormClosing: any close is cancelled while this is False, so every path that
    ''' ends the wizard sets it to True just before Me.Close().
    ''' </summary>
    Dim lCerrarVentana As Boolean = False
    ''' <summary>
    ''' Holds the last Conexion built by establecerConexionBD; the caller reads it through
    ''' prConexion after the dialog returns.
    ''' </summary>
    Dim lcnConexion As Conexion
    ''' <summary>
    ''' Starts True, but validaDatosConexion and the second branch of btnAtras set it to False, so
    ''' Continue always proceeds with SQL authentication.
    ''' </summary>
    Dim lAutenticacionWindows As Boolean = True
    Dim lNombreUsuarioSQL As String = ""
    Dim lPasswordSQL As String = ""
    Dim lServidorSQL As String
    Dim lBaseDatos As String
    ''' <summary>
    ''' Fixed target of the restore path: existeBD, RestauraBD, establecerConexionBD(True) and the
    ''' saved registry values all use this server name instead of the combo box.
    ''' </summary>
    Dim lNombreServidorSQLLocal As String = "(LOCAL)\SQLEXPRESS"
    Dim lMensajeBienvenida As String = "Bienvenido a la configuración de conexión de Base de Datos de BelvoVio"
    Dim lMensajeTipoAutenticacion As String = "Seleccione la configuración de Conexión, si no sabe cual elegir, seleccione 'MS-Windows'"
    Dim lMensajeServidorBaseDatos As String = "Seleccione el Servidor de SQL y Base de Datos"
    ''' <summary>
    ''' Hides both wizard panels and disables Back so the form opens on the welcome page. Any
    ''' failure, including one from the registry check, is rethrown wrapped so the caller that
    ''' creates the form sees it.
    ''' </summary>
    Public Sub New()
        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()
            pnlDatosConexion.Visible = False
            btnAtras.Enabled = False
            lblRestaurandoBD.Visible = False
            lblEncabezado.Text = lMensajeBienvenida
            pnlDatosConexion.Visible = False
            pnlServidorBaseDatos.Visible = False
            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            If existeServidorSQLExpress() = False Then
                ' Restoring only targets the local SQLEXPRESS instance, so the option is disabled
                ' when the registry lists no instance with that exact name.
                rdbRestaurarRespaldo.Enabled = False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Conexion a BD", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows a message through a new cnfFrmMensajes and returns whatever DialogResult its mensaje
    ''' method gives back; callers compare that result with Yes to decide whether to go on.
    ''' </summary>
    Friend Function mostrarMensaje(ByVal mensaje As String, ByVal botones As cnfFrmMensajes.tipoBotones, ByVal icono As cnfFrmMensajes.tipoIcono) As Windows.Forms.DialogResult
        Try
            Dim lfrmMensaje As New cnfFrmMensajes
            Return lfrmMensaje.mensaje(mensaje, botones, icono)
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar mensajes del sistema", ex)
        End Try
    End Function
    ''' <summary>
    ''' Shows the full ToString of the exception, including the wrapped inner exceptions and stack
    ''' trace, in a standard error box captioned with the application name.
    ''' </summary>
    Friend Function mostrarMensaje(ByVal exepcion As Exception) As Windows.Forms.DialogResult
        Try
            MessageBox.Show(exepcion.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar mensajes del sistema", ex)
        End Try
    End Function
    ''' <summary>
    ''' Highlights the checked radio button at 15 pt dark red and resets the others to 10 pt black.
    ''' When the event comes from a button being unchecked, only that button is reset.
    ''' </summary>
    Public Sub RadioButtonJanusChecked(ByVal lRadioButton As Janus.Windows.EditControls.UIRadioButton)
        Try
            If lRadioButton.Checked = True Then
                Dim lControl As Control
                ' Only the form's direct child controls are visited, so radio buttons placed
                ' inside a panel or another container are not reset by this loop.
                For Each lControl In Controls
                    If TypeOf lControl Is Janus.Windows.EditControls.UIRadioButton Then
                        If lControl.Name <> lRadioButton.Name Then
                            lControl.Font = New System.Drawing.Font("Segoe UI", 10.0!)
                            lControl.ForeColor = Color.Black
                        End If
                    End If
                Next
                lRadioButton.Font = New System.Drawing.Font("Segoe UI", 15.0!)
                lRadioButton.ForeColor = Color.DarkRed
            Else
                lRadioButton.Font = New System.Drawing.Font("Segoe UI", 10.0!)
                lRadioButton.ForeColor = Color.Black
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs a whole script as one command on a new connection. The Integer count is returned
    ''' through a Boolean, so any nonzero count becomes True. If opening or executing fails, the
    ''' inner Catch closes the connection, restores the cursor and falls through to the default
    ''' False.
    ''' </summary>
    Private Function ejecutaScript(ByVal script As String, ByVal cadenaConexion As String) As Boolean
        Try
            Dim lConexion As SqlConnection
            Dim lComando As SqlCommand

            Dim lRegistrosAfectados As Integer
            Dim lCadenSql As String = String.Empty

            lConexion = New SqlConnection(cadenaConexion)

            Try
                lConexion.Open()
                lComando = New SqlCommand(script, lConexion)
                ' Allows two minutes instead of the default command timeout, since scripts can run
                ' longer than a normal query.
                lComando.CommandTimeout = 120

                Me.Cursor = Cursors.WaitCursor
                lRegistrosAfectados = lComando.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                lConexion.Close()

                ' Zero becomes False and any other count, including the -1 that non-row statements
                ' report, becomes True.
                Return lRegistrosAfectados

            Catch ex As Exception
                If lConexion.State = ConnectionState.Open Then
                    lConexion.Close()
                End If
                Me.Cursor = Cursors.Default
            End Try
        Catch ex As Exception
            Throw New Exception("Error al conectarse al Servidor", ex)
        End Try
    End Function
    ''' <summary>
    ''' Restores a backup file as BDBelvoVio on the given server using Windows or SQL credentials.
    ''' It returns the truthiness of the affected-row count and rethrows SqlException unchanged so
    ''' btnContinuar can show its message. The Finally always hides the progress label and resets
    ''' the cursor, even when the restore throws.
    ''' </summary>
    Private Function RestauraBD(ByVal servidorSQL As String, ByVal rutaRespaldo As String, ByVal autenticacionWindows As Boolean, Optional ByVal usuario As String = "", Optional ByVal password As String = "") As Boolean
        Try
            ' This local shadows the class field of the same name, so restoring never replaces the
            ' Conexion that prConexion exposes.
            Dim lcnConexion As Torvavan.ConexionSQL.Conexion
            Dim lRegistrosAfectados As Integer
            Dim lConsultaSQL As String
            Try
                ' Connects to master because the batch drops and recreates BDBelvoVio; a
                ' connection to that database itself could not drop it.
                If autenticacionWindows = True Then
                    lcnConexion = New Torvavan.ConexionSQL.Conexion(servidorSQL, "master", lNombreAplicacion)
                Else
                    lcnConexion = New Torvavan.ConexionSQL.Conexion(servidorSQL, "master", usuario, password, lNombreAplicacion)
                End If
                ' The label is shown and the form repainted before the blocking ExecuteNonQuery,
                ' because the UI thread cannot repaint while the restore runs.
                lblRestaurandoBD.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Me.Refresh()
                ' The batch drops any existing BDBelvoVio, creates an empty one, then
                ' restores over it WITH REPLACE. Single quotes in the path are doubled so it stays
                ' one T-SQL string literal. For example, C:\It's.bak becomes 'C:\It''s.bak'. The
                ' file is read by the SQL Server service, so the path must be reachable from that
                ' service on the local machine.
                lConsultaSQL = "USE master;" & _
                    "IF EXISTS (SELECT * FROM sysdatabases WHERE NAME = 'BDBelvoVio')" & _
                    "DROP DATABASE BDBelvoVio;" & _
                    "CREATE DATABASE BDBelvoVio;" & _
                    "RESTORE DATABASE BDBelvoVio FROM DISK = '" & Replace(rutaRespaldo, "'", "''") & "' WITH REPLACE;"
                Try
                    With lcnConexion
                        ' Ties the Command to the Conexion's own connection before opening, so the
                        ' Finally below can close it through Command.Connection.
                        .Command.Connection = .Conection
                        .Command.CommandType = CommandType.Text
                        .Command.CommandText = lConsultaSQL

                        .Command.Connection.Open()
                        ' The timeout is raised to two minutes, because restoring a backup can
                        ' take longer than the default command timeout.
                        .Command.CommandTimeout = 120
                        ' ExecuteNonQuery's count is turned into text and back into an Integer by
                        ' implicit conversion, so lRegistrosAfectados holds the same number.
                        lRegistrosAfectados = .Command.ExecuteNonQuery.ToString

                        .Command.Connection.Close()
                    End With
                    Me.Cursor = Cursors.Default
                    ' The Integer is tested as a Boolean: 0 gives False, and any other value,
                    ' including -1, gives True.
                    If lRegistrosAfectados Then
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As SqlException
                    Throw ex
                Finally
                    ' Runs on success and on failure, so the connection is never left open
                    ' whichever path leaves the Try.
                    If lcnConexion.Command.Connection.State <> ConnectionState.Closed Then
                        lcnConexion.Command.Connection.Close()
                    End If
                End Try
            Catch ex As SqlException
                Throw ex
            Catch ex As Exception
                Throw New Exception("Error al restaurar la Base de Datos", ex)
            End Try
        Finally
            ' Runs after the outer Catch blocks as well, so the wait cursor and the progress label
            ' are cleared even when the exception goes on to btnContinuar.
            Me.Cursor = Cursors.Default
            lblRestaurandoBD.Visible = False
            Me.Refresh()
        End Try

    End Function
    ''' <summary>
    ''' Checks only for a database named BDBelvoVio on the given server. The connection goes
    ''' to master so the check works whether or not that database exists.
    ''' </summary>
    Private Function existeBD(ByVal servidorSQL As String, ByVal autenticacionWindows As Boolean, Optional ByVal usuario As String = "", Optional ByVal password As String = "") As Boolean
        Try
            ' As in RestauraBD, this local hides the class field, so the check never changes
            ' prConexion.
            Dim lcnConexion As Torvavan.ConexionSQL.Conexion
            Dim lConsultaSQL As String
            Dim lDato As Object
            Dim lNombreBD As String = ""
            If autenticacionWindows = True Then
                lcnConexion = New Torvavan.ConexionSQL.Conexion(servidorSQL, "master", lNombreAplicacion)
            Else
                lcnConexion = New Torvavan.ConexionSQL.Conexion(servidorSQL, "master", usuario, password, lNombreAplicacion)
            End If

            lConsultaSQL = "USE master; " & _
                "SELECT name FROM sysdatabases WHERE NAME = 'BDBelvoVio'"
            Try
                With lcnConexion
                    .Command.Connection = .Conection
                    .Command.CommandType = CommandType.Text
                    .Command.CommandText = lConsultaSQL

                    .Command.Connection.Open()
                    ' ExecuteScalar returns Nothing when the query finds no row, which leaves
                    ' lNombreBD empty and makes the function return False.
                    lDato = .Command.ExecuteScalar
                    If lDato IsNot Nothing Then
                        lNombreBD = lDato.ToString
                    End If

                    .Command.Connection.Close()
                End With

                ' A returned name means the database exists. For example, a row holding BDBelvoVio
                ' gives True, and no row gives False.
                If lNombreBD <> "" Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As SqlException
                Throw ex
            Finally
                If lcnConexion.Command.Connection.State <> ConnectionState.Closed Then
                    lcnConexion.Command.Connection.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw New Exception("Error al restaurar de verificar si la Base de Datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Does not read the form. It always switches to SQL authentication with the user sa and a
    ''' fixed password string, checks the SQL radio button, and returns True. As a result every
    ''' caller's False branch, which exits the handler, is never taken.
    ''' </summary>
    Private Function validaDatosConexion() As Boolean
        Try
            prAutenticacionWindows = False
            rdbSQL.Checked = True
            prNombreUsarioSQL = "sa"
            prPasswordSQL = "YOUR_SA_PASSWORD"
            Return True
        Catch ex As Exception
            Throw New Exception("Error al restaurar de verificar si la Base de Datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Checks the second page's combo boxes in order, server first. On the first empty one it shows
    ''' a message, moves focus there and returns False, so the user fixes one field at a time.
    ''' </summary>
    Private Function validaDatosServidorBD() As Boolean
        Try
            If cboServidor.Text = "" Then
                mostrarMensaje("Seleccione o escriba el nombre del Servidor de SQL", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboServidor.Focus()
                Return False
            End If
            If cboBaseDatos.Text = "" Then
                mostrarMensaje("Seleccione la Base de Datos a la que se conectará", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboBaseDatos.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos del Servidor y Base de datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Fills cboServidor with one entry per SQL Server instance found on the network, sorted by
    ''' server name. Enumeration can take several seconds, which is why btnContinuar shows a wait
    ''' label around this call. Items are only added here, so the caller clears the list first.
    ''' </summary>
    Private Sub obtenerServidores()
        Dim lDTServidores As DataTable
        Dim lDTClonServidores As DataTable
        Dim lDVServidores As DataView
        Dim lrdvServidor As DataRowView
        Try
            Dim lSourceEnumerator As Sql.SqlDataSourceEnumerator = Sql.SqlDataSourceEnumerator.Instance
            lDTServidores = New DataTable
            lDVServidores = New DataView
            ' Se debe mandar a llamar GetDataSources en una variable DataTable 
            lDTServidores = lSourceEnumerator.GetDataSources()

            ' Se clona el objeto DataTable lDTServidores para despues ordenarlo por la columna "ServerName".
            lDTClonServidores = lDTServidores.Copy()

            ' Se realiza un llenado del DataView con los cambios necesarios para ordernar el DataTable.
            lDVServidores = lDTClonServidores.DefaultView
            ' The view sorts by ServerName only, so instances of the same server keep the order
            ' the enumeration returned them in.
            lDVServidores.Sort = "ServerName"

            ' Se recorre el DataView ordenado para leer los Nombres de los Servidores y sus instancias.
            For Each lrdvServidor In lDVServidores

                Dim lNombreServidor As String = ""
                Dim lInstancia As String = ""

                ' A blank ServerName leaves the name empty instead of adding whitespace to the
                ' entry.
                If lrdvServidor.Item("ServerName").ToString.Trim <> "" Then
                    lNombreServidor = lrdvServidor.Item("ServerName").ToString.Trim
                End If

                ' A named instance is appended as server\instance. For example, PC01 with
                ' SQLEXPRESS gives PC01\SQLEXPRESS, and a blank InstanceName gives just PC01,
                ' meaning the default instance.
                If lrdvServidor.Item("InstanceName").ToString.Trim <> "" Then
                    lInstancia = "\" & lrdvServidor.Item("InstanceName").ToString.Trim
                End If

                ' Empty names are still added, so a row with a blank server and no instance
                ' produces an empty combo entry.
                cboServidor.Items.Add(lNombreServidor & lInstancia)
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de obteenr los servidores.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the databases of the server typed or picked in cboServidor, using the current
    ''' authentication settings. A SqlException, such as a wrong server name or bad login, is shown
    ''' to the user and leaves the list empty; other errors are rethrown wrapped. The function never
    ''' assigns its Boolean result.
    ''' </summary>
    Private Function obtenerBasesDatos() As Boolean
        Dim lSqlConexion As SqlConnection = Nothing
        Dim lDTSDatosBD As DataTable
        Dim lDVDatosBD As DataView
        Dim lrdvDatosBD As DataRowView
        Try
            Try
                ' Builds the connection string straight from the combo text without picking a
                ' database, so the login's default database is used just to read the schema.
                If prAutenticacionWindows = True Then
                    lSqlConexion = New SqlConnection _
                        ("data source=" & cboServidor.Text & "; integrated security=SSPI")
                Else
                    lSqlConexion = New SqlConnection _
                        ("data source=" & cboServidor.Text & "; User Id =  " & _
                         prNombreUsarioSQL & "; Password =  " & prPasswordSQL)
                End If
                lSqlConexion.Open()
                ' The databases schema collection returns one row per database, with database_name
                ' as its first column. Item(0) below relies on that column order.
                lDTSDatosBD = lSqlConexion.GetSchema("databases")
                cboBaseDatos.Items.Clear()
                lDVDatosBD = New DataView
                lDVDatosBD = lDTSDatosBD.DefaultView
                lDVDatosBD.Sort = "database_name"
                If lDTSDatosBD.Rows.Count > 0 Then
                    With cboBaseDatos
                        For Each lrdvDatosBD In lDVDatosBD
                            ' Rows are read through the view, so they come out in database_name
                            ' order rather than the table's original order.
                            .Items.Add(lrdvDatosBD.Item(0))
                        Next
                    End With
                End If

            Catch ex As SqlException
                ' Clearing here makes the Finally switch the combo back to an editable DropDown,
                ' so a name can still be typed by hand when listing fails.
                cboBaseDatos.Items.Clear()
                mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Catch ex As Exception
                cboBaseDatos.Items.Clear()
                Throw New Exception("Error al tratar de leer las bases de datos del servidor dado.", ex)
            End Try
        Finally
            ' Validacion para cambio de tipos de datos a dropdown en los controles de Servidor y Base de Datos.
            If cboBaseDatos.Items.Count > 0 Then
                ' With a filled list the user must pick an existing name; with an empty one,
                ' DropDown lets them type a database name instead.
                cboBaseDatos.DropDownStyle = ComboBoxStyle.DropDownList
            Else
                cboBaseDatos.DropDownStyle = ComboBoxStyle.DropDown
            End If
            ' Disposing closes the connection whether the schema read succeeded or failed; it is
            ' still Nothing if the constructor itself threw.
            If lSqlConexion IsNot Nothing Then lSqlConexion.Dispose()

        End Try
    End Function
    ''' <summary>
    ''' With deRestauracion True, the local instance and BDBelvoVio are used and the combo
    ''' boxes are ignored. True only means the Conexion constructor did not throw.
    ''' </summary>
    Private Function establecerConexionBD(Optional ByVal deRestauracion As Boolean = False) As Boolean
        Try
            ' Replaces the shared field, so a failed attempt keeps the previous Conexion. The
            ' message boxes here mean callers only need to check the Boolean.
            If prAutenticacionWindows = True Then
                If deRestauracion = True Then
                    lcnConexion = New Conexion(lNombreServidorSQLLocal, "BDBelvoVio", lNombreAplicacion)
                Else
                    lcnConexion = New Conexion(cboServidor.Text, cboBaseDatos.Text, lNombreAplicacion)
                End If
            Else
                If deRestauracion = True Then
                    lcnConexion = New Conexion(lNombreServidorSQLLocal, "BDBelvoVio", prNombreUsarioSQL, prPasswordSQL, lNombreAplicacion)
                Else
                    lcnConexion = New Conexion(cboServidor.Text, cboBaseDatos.Text, prNombreUsarioSQL, prPasswordSQL, lNombreAplicacion)
                End If
            End If
            ' True only shows that the constructor returned without an exception; whether it opens
            ' a connection depends on Conexion and cannot be told from this code.
            Return True
        Catch ex As SqlException
            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Return False
        Catch ex As Exception
            mostrarMensaje("No se pudo establecer conexion al servidor y Base de Datos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes the five connection settings as string values under
    ''' HKLM\Software\Torvavan\BelvoVio\ConexionSQL, creating each key level as needed. Writing to
    ''' HKLM normally needs administrator rights; any exception, such as denied access, makes the
    ''' function return False rather than throw.
    ''' </summary>
    Private Function guardarConexionSQL(ByVal servidorSQL As String, ByVal baseDatos As String, ByVal autenticacionWindows As Boolean, _
                                        ByVal usuarioSQL As String, ByVal contraseñaSQL As String) As Boolean
        Try
            Dim lServidorSQL As String = ""
            Dim lBaseDatos As String = ""
            Dim lAutenticacionWindows As String = ""
            Dim lUsuarioSQL As String = ""
            Dim lContraseñaSQL As String = ""
            Dim lLlaveRegistro As String = ""

            ' Se crea una llave de registro.
            Dim lKeyRegistro As RegistryKey

            ' Se ponen las rutas en las variables para crear o borrar el Path del Sistema de BelvoVio.
            lServidorSQL = servidorSQL
            lBaseDatos = baseDatos
            ' The Boolean is stored as text, so the registry holds True or False as a string
            ' value, not a DWORD.
            lAutenticacionWindows = autenticacionWindows.ToString
            lUsuarioSQL = usuarioSQL
            lContraseñaSQL = contraseñaSQL

            ' Se valida si el entorno donde se corre el SE es x32 o x64 para determinar donde escribir
            ' la llave de registro.
            If IntPtr.Size = 8 Then
                ' An 8-byte IntPtr means a 64-bit process. Writing under Wow6432Node puts the
                ' values in the 32-bit registry view, where a 32-bit process opening
                ' Software\Torvavan finds them.
                lLlaveRegistro = "Software\Wow6432Node"
            Else
                lLlaveRegistro = "Software"
            End If

            Dim regKey As RegistryKey
            ' Each intermediate key is opened and closed at once. Only the final ConexionSQL key
            ' stays open, for the writes below.
            regKey = Registry.LocalMachine.OpenSubKey(lLlaveRegistro, True)
            cerrarLlave(regKey)

            ' Se crea el Path de acceso a la llave de registro.
            cerrarLlave(Registry.LocalMachine.CreateSubKey _
            (lLlaveRegistro & "\Torvavan", RegistryKeyPermissionCheck.ReadWriteSubTree))
            regKey = Registry.LocalMachine.OpenSubKey(lLlaveRegistro & "\Torvavan", True)
            cerrarLlave(regKey)

            cerrarLlave(Registry.LocalMachine.CreateSubKey _
                        (lLlaveRegistro & "\Torvavan\BelvoVio\", RegistryKeyPermissionCheck.Default))
            regKey = Registry.LocalMachine.OpenSubKey _
            (lLlaveRegistro & "\Torvavan\BelvoVio\", True)
            cerrarLlave(regKey)

            cerrarLlave(Registry.LocalMachine.CreateSubKey _
                        (lLlaveRegistro & "\Torvavan\BelvoVio\ConexionSQL", RegistryKeyPermissionCheck.Default))
            ' OpenSubKey returns Nothing if the key is missing, which makes the first SetValue
            ' throw and the function return False.
            lKeyRegistro = Registry.LocalMachine.OpenSubKey _
            (lLlaveRegistro & "\Torvavan\BelvoVio\ConexionSQL", True)


            Try
                ' Value names are fixed strings, so whatever reads these settings must use exactly
                ' these names. The password is written exactly as given.
                lKeyRegistro.SetValue("servidorSQL", lServidorSQL)
                lKeyRegistro.SetValue("baseDatos", lBaseDatos)
                lKeyRegistro.SetValue("autenticacionWindows", lAutenticacionWindows)
                lKeyRegistro.SetValue("usuarioSQL", lUsuarioSQL)
                lKeyRegistro.SetValue("contraseñaSQL", lContraseñaSQL)
            Finally
                cerrarLlave(lKeyRegistro)
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the key if it is not Nothing, so a CreateSubKey or OpenSubKey result can be passed
    ''' directly even when it failed.
    ''' </summary>
    Private Sub cerrarLlave(ByVal llave As RegistryKey)
        If llave IsNot Nothing Then
            llave.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the InstalledInstances multi-string under the Microsoft SQL Server key, in the 32-bit
    ''' view on a 64-bit process. Returns True only when one entry is exactly SQLEXPRESS, matching
    ''' the instance part of lNombreServidorSQLLocal. A missing key gives False.
    ''' </summary>
    Private Function existeServidorSQLExpress() As Boolean
        Try
            Dim registroLocal As RegistryKey
            registroLocal = Registry.LocalMachine
            ' Wow6432Node is chosen only by pointer size, matching the branch guardarConexionSQL
            ' uses.
            If (IntPtr.Size = 8) Then
                registroLocal = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\Microsoft SQL Server", False)
            ElseIf (IntPtr.Size = 4) Then
                registroLocal = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Microsoft SQL Server", False)
            End If

            If (registroLocal Is Nothing) Then
                Return False
            Else
                Dim listaInstancias As String()
                ' DirectCast requires the value to be a string array, which is what a REG_MULTI_SZ
                ' value returns.
                listaInstancias = DirectCast(registroLocal.GetValue("InstalledInstances"), String())

                For Each instancia As String In listaInstancias
                    ' The comparison is an ordinary string equality, so a name in different
                    ' casing, such as sqlexpress, does not match.
                    If (instancia = "SQLEXPRESS") Then
                        Return True
                    End If
                Next
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si existe el Servidor SQL", ex)
        End Try
    End Function
    ''' <summary>
    ''' Exposes the Conexion built by establecerConexionBD. It is Nothing if the wizard was
    ''' cancelled before a connection was built.
    ''' </summary>
    Public Property prConexion() As Conexion
        Get
            Return lcnConexion
        End Get
        Set(ByVal value As Conexion)
            lcnConexion = value
        End Set
    End Property
    ''' <summary>
    ''' The credential properties are shared state: btnAtras and validaDatosConexion write them, and
    ''' every connection and registry call reads them.
    ''' </summary>
    Public Property prAutenticacionWindows() As Boolean
        Get
            Return lAutenticacionWindows
        End Get
        Set(ByVal value As Boolean)
            lAutenticacionWindows = value
        End Set
    End Property
    Public Property prNombreUsarioSQL() As String
        Get
            Return lNombreUsuarioSQL
        End Get
        Set(ByVal value As String)
            lNombreUsuarioSQL = value
        End Set
    End Property
    Public Property prPasswordSQL() As String
        Get
            Return lPasswordSQL
        End Get
        Set(ByVal value As String)
            lPasswordSQL = value
        End Set
    End Property
    Public Property prServidorSQL() As String
        Get
            Return lServidorSQL
        End Get
        Set(ByVal value As String)
            lServidorSQL = value
        End Set
    End Property
    Public Property prBaseDatos() As String
        Get
            Return lBaseDatos
        End Get
        Set(ByVal value As String)
            lBaseDatos = value
        End Set
    End Property

    ''' <summary>
    ''' Handles both first-page radio buttons: the backup path box and browse button are enabled
    ''' only while the restore option is checked.
    ''' </summary>
    Private Sub rdbRestaurarRespaldo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRestaurarRespaldo.CheckedChanged, rdbSeleccionarBDExistente.CheckedChanged
        Try
            txtRutaBaseDatos.Enabled = rdbRestaurarRespaldo.Checked
            btnBuscarRespaldo.Enabled = rdbRestaurarRespaldo.Checked
            ' The sender is passed as Object and converted implicitly to the radio button type, so
            ' only the radio buttons listed in Handles may be wired here.
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both authentication radio buttons. The user and password fields are updated only
    ''' when the event comes from rdbWindows, which fires whenever either button changes.
    ''' </summary>
    Private Sub rdbWindows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbWindows.CheckedChanged, rdbSQL.CheckedChanged
        Try
            Dim lNombreControl As String
            lNombreControl = DirectCast(sender, Janus.Windows.EditControls.UIRadioButton).Name
            If lNombreControl = rdbWindows.Name Then
                ' The first = is an assignment and the second is a comparison, so the fields are
                ' enabled exactly when Windows authentication is not checked.
                txtUsuario.Enabled = rdbWindows.Checked = False
                txtPassword.Enabled = rdbWindows.Checked = False
            End If
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the wizard forward according to which panel is visible. The welcome page either moves
    ''' to server selection or restores the backup at once; the server page builds the connection
    ''' and saves it. OK is returned only when a connection was built and saved; saving after a
    ''' failed connection returns No.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Try
            ' Neither panel showing means the welcome page, where the choice between an existing
            ' database and a restore is made.
            If pnlDatosConexion.Visible = False And pnlServidorBaseDatos.Visible = False Then
                If rdbSeleccionarBDExistente.Checked = True Then
                    If validaDatosConexion() = True Then
                        btnAtras.Enabled = True
                        pnlDatosConexion.Visible = False
                        pnlServidorBaseDatos.Visible = True
                        btnContinuar.Image = My.Resources._1258767232_clean
                        lblEncabezado.Text = lMensajeServidorBaseDatos
                        lblMensajeBD.Visible = True
                        imagenRelog.Visible = True
                        Me.Refresh()

                        cboServidor.Items.Clear()
                        ' The list is cleared first because obtenerServidores only adds, so
                        ' pressing Continue again would otherwise duplicate entries.
                        obtenerServidores()
                        lblMensajeBD.Visible = False
                        imagenRelog.Visible = False
                        Me.Refresh()
                        cboServidor.Focus()

                    Else ' No debe pasar al siguiente el formulario porque validaDatosConexion es una funcion que si es True, la aplicación continua, si es False, la aplicación se detiene.
                        Exit Sub
                    End If
                    lblEncabezado.Text = lMensajeServidorBaseDatos
                    Exit Sub
                Else
                    ' Validation order on the restore path: the path must be non-empty, then the
                    ' file must exist on this machine. Each failure shows a message and moves
                    ' focus to the browse button.
                    If txtRutaBaseDatos.Text <> "" Then
                        If My.Computer.FileSystem.FileExists(txtRutaBaseDatos.Text) = True Then
                            If validaDatosConexion() = True Then
                                ' Restoring drops BDBelvoVio, so the user is asked before
                                ' overwriting an existing copy. Only Yes goes on; No and Cancel
                                ' both leave the wizard on the current page.
                                If existeBD(lNombreServidorSQLLocal, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                    If mostrarMensaje("Hay una Base de Datos del Sistema en el Servidor seleccionado, ¿Desea continuar y sobreescribir la Base de Datos existente? ", _
                                                     cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta) <> Windows.Forms.DialogResult.Yes Then
                                        Exit Sub
                                    End If
                                End If
                                ' Restores with the credentials validaDatosConexion just set. A
                                ' SqlException from here goes to the handler's first Catch and is
                                ' shown as an error message.
                                If RestauraBD(lNombreServidorSQLLocal, txtRutaBaseDatos.Text, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                    mostrarMensaje("Base de Datos restaurada correctamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                    ' True builds the Conexion against the local instance and
                                    ' BDBelvoVio rather than the combo boxes, which were never
                                    ' filled on this path.
                                    If establecerConexionBD(True) = True Then
                                        If guardarConexionSQL(lNombreServidorSQLLocal, "BDBelvoVio", prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                            ' The only successful end of the restore path:
                                            ' restored, connection built and registry saved.
                                            Me.DialogResult = Windows.Forms.DialogResult.OK
                                            lCerrarVentana = True
                                            Me.Close()
                                            Exit Sub
                                        Else
                                            mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                        End If
                                    Else
                                        'AQUI GUARDAR LOS DATOS DE CONEXION SI EL USUARIO LO DESEA
                                        If mostrarMensaje("No se pudo establecer conexión al Servidor y Base de Datos. " & vbNewLine & " ¿Desea guardar la información de todas formas?", _
                                                          cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                                            If guardarConexionSQL(lNombreServidorSQLLocal, "BDBelvoVio", prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                                ' The user chose to save settings that could not be
                                                ' confirmed, so the caller gets No instead of OK.
                                                Me.DialogResult = Windows.Forms.DialogResult.No
                                                lCerrarVentana = True
                                                Me.Close()
                                            Else
                                                mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                            End If
                                        End If

                                    End If
                                    ' Reached whenever the OK path above did not exit, including a
                                    ' failed registry save, so after a restore the form always
                                    ' closes with No.
                                    Me.DialogResult = Windows.Forms.DialogResult.No
                                    lCerrarVentana = True
                                    Me.Close()
                                Else
                                    mostrarMensaje("No se pudo restaurar la BD", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End If
                                Exit Sub
                            Else
                                Exit Sub
                            End If
                        Else
                            mostrarMensaje("Seleccione una ubicación válida para el archivo", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            btnBuscarRespaldo.Focus()
                        End If
                        Exit Sub
                    Else
                        mostrarMensaje("Seleccione un archivo de respaldo de Base de Datos", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        btnBuscarRespaldo.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' Same steps as the welcome-page branches above, taken when the connection-data
                ' panel is the one showing.
                If pnlDatosConexion.Visible = True And rdbSeleccionarBDExistente.Checked = True Then
                    If validaDatosConexion() = True Then
                        btnAtras.Enabled = True
                        pnlDatosConexion.Visible = False
                        pnlServidorBaseDatos.Visible = True
                        btnContinuar.Image = My.Resources._1258767232_clean
                        lblEncabezado.Text = lMensajeServidorBaseDatos
                        lblMensajeBD.Visible = True
                        imagenRelog.Visible = True
                        Me.Refresh()

                        cboServidor.Items.Clear()
                        obtenerServidores()
                        lblMensajeBD.Visible = False
                        imagenRelog.Visible = False
                        Me.Refresh()
                        cboServidor.Focus()

                    Else ' No debe pasar al siguiente el formulario porque validaDatosConexion es una funcion que si es True, la aplicación continua, si es False, la aplicación se detiene.
                        Exit Sub
                    End If

                ElseIf pnlDatosConexion.Visible = True And rdbRestaurarRespaldo.Checked = True Then
                    If validaDatosConexion() = True Then
                        If existeBD(lNombreServidorSQLLocal, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                            If mostrarMensaje("Hay una Base de Datos del Sistema en el Servidor seleccionado, ¿Desea continuar y sobreescribir la Base de Datos existente? ", _
                                              cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta) <> Windows.Forms.DialogResult.Yes Then
                                Exit Sub
                            End If
                        End If
                        If RestauraBD(lNombreServidorSQLLocal, txtRutaBaseDatos.Text, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                            mostrarMensaje("Base de Datos restaurada correctamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            If establecerConexionBD(True) = True Then
                                If guardarConexionSQL(lNombreServidorSQLLocal, "BDBelvoVio", prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                    Me.DialogResult = Windows.Forms.DialogResult.OK
                                    lCerrarVentana = True
                                    Me.Close()
                                    Exit Sub
                                Else
                                    mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End If
                            Else
                                'AQUI GUARDAR LOS DATOS DE CONEXION SI EL USUARIO LO DESEA
                                If mostrarMensaje("No se pudo establecer conexión al Servidor y Base de Datos. " & vbNewLine & " ¿Desea guardar la información de todas formas?", _
                                                  cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                                    If guardarConexionSQL(lNombreServidorSQLLocal, "BDBelvoVio", prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) = True Then
                                        Me.DialogResult = Windows.Forms.DialogResult.No
                                        lCerrarVentana = True
                                        Me.Close()
                                    Else
                                        mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    End If
                                End If

                            End If
                            Me.DialogResult = Windows.Forms.DialogResult.No
                            lCerrarVentana = True
                            Me.Close()
                        Else
                            mostrarMensaje("No se pudo restaurar la BD", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If
                        Exit Sub
                    Else ' No debe pasar al siguiente el formulario porque validaDatosConexion es una funcion que si es True, la aplicación continua, si es False, la aplicación se detiene.
                        Exit Sub
                    End If
                ElseIf pnlServidorBaseDatos.Visible Then
                    ' On the server page the combo values are used as they are;
                    ' validaDatosServidorBD is not called here, so empty names go on to Conexion.
                    If establecerConexionBD() <> True Then ' "No conectado"
                        If mostrarMensaje("No se pudo establecer conexión al Servidor y Base de Datos. " & vbNewLine & " ¿Desea guardar la información de todas formas?", _
                                          cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                            ' Saves the typed or picked names even though no connection was built,
                            ' and closes with No so the caller knows the settings are unconfirmed.
                            If guardarConexionSQL(cboServidor.Text, cboBaseDatos.Text, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) <> True Then
                                mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Else
                                Me.DialogResult = Windows.Forms.DialogResult.No
                                lCerrarVentana = True
                                Me.Close()
                            End If
                        End If
                    Else ' Conectado
                        If guardarConexionSQL(cboServidor.Text, cboBaseDatos.Text, prAutenticacionWindows, prNombreUsarioSQL, prPasswordSQL) <> True Then
                            mostrarMensaje("No se pudo guardar la información de Conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Else
                            ' Connection built and settings saved: the only OK result on this
                            ' page.
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            lCerrarVentana = True
                            Me.Close()
                        End If
                    End If
                End If
            End If
        Catch ex As SqlException
            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the path box from a file dialog limited to .bak files.
    ''' </summary>
    Private Sub btnBuscarRespaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRespaldo.Click
        Try
            ' Clearing FileName first means a cancelled dialog returns an empty name, which clears
            ' the path box instead of keeping a stale one.
            ofdAbrirRespaldo.FileName = ""
            ofdAbrirRespaldo.Filter = "Archivos de Respaldos de Bases de Datos *.bak |*.bak"
            ofdAbrirRespaldo.ShowDialog()
            txtRutaBaseDatos.Value = ofdAbrirRespaldo.FileName
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks before leaving. Only Yes closes the form with Cancel; No and Cancel keep the wizard
    ''' open.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            If mostrarMensaje("¿Desea salir sin terminar el asistente?", cnfFrmMensajes.tipoBotones.YesNoCancel, _
                          cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                lCerrarVentana = True
                Me.Close()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks every close, including the title-bar close button, unless a handler in this form set
    ''' lCerrarVentana first.
    ''' </summary>
    Private Sub cnfFrmConexionBD_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

            ' Setting e.Cancel keeps the form open; the other paths run only after a button
            ' handler has chosen the DialogResult.
            If lCerrarVentana = False Then
                e.Cancel = True
                Exit Sub
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns to the welcome page from whichever panel is showing and resets the credentials and
    ''' the Continue button image.
    ''' </summary>
    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        Try
            If pnlDatosConexion.Visible = True Then ' Se selecciono la primera opcion del panel 
                pnlDatosConexion.Visible = False
                pnlServidorBaseDatos.Visible = False
                btnAtras.Enabled = False
                btnContinuar.Image = My.Resources.next2
                ' Going back from the connection-data panel restores Windows authentication and
                ' clears both the stored credentials and their text boxes.
                prAutenticacionWindows = True
                prNombreUsarioSQL = ""
                prPasswordSQL = ""
                txtUsuario.Value = ""
                txtPassword.Value = ""
                lblEncabezado.Text = lMensajeBienvenida
            ElseIf pnlServidorBaseDatos.Visible = True Then ' Se selecciono la segunda opcion del panel
                pnlDatosConexion.Visible = False
                pnlServidorBaseDatos.Visible = False
                btnAtras.Enabled = False
                btnContinuar.Image = My.Resources.next2
                ' Going back from the server page keeps SQL authentication with sa and the fixed
                ' password, the same values validaDatosConexion sets.
                prAutenticacionWindows = False
                prNombreUsarioSQL = "sa"
                prPasswordSQL = "YOUR_SA_PASSWORD"
                lblEncabezado.Text = lMensajeBienvenida
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the server clears the database list, so names read from the previous server cannot
    ''' be chosen for the new one.
    ''' </summary>
    Private Sub cboServidor_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboServidor.SelectedValueChanged
        Try
            cboBaseDatos.Items.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The database list is read again each time the combo gets focus, so it always reflects the
    ''' server and credentials current at that moment.
    ''' </summary>
    Private Sub cboBaseDatos_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBaseDatos.Enter
        Try
            obtenerBasesDatos()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
