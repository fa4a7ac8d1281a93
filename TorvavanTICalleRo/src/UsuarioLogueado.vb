' Wraps one user record loaded through UsuariosRoles, together with a rights dataset
' (UsuarioRolDS) that is filled for one application at a time. The constructor first makes sure an
' account with login "Administrador" exists, and creates it inside a transaction if it does not.
' The three login methods load the user, either by login and password or by ID. They then check
' that the record exists, is active, is not a role, has an unexpired password and is still within
' its validity date; on success they refill the rights dataset. Rights queries turn module,
' function and operation names into IDs from that cached dataset and return the stored Derecho, or
' DerNoExiste when no row matches.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

Public Class UsuarioLogueado

    ''' <summary>
    ''' The user record that every read-only data property delegates to, so those properties show
    ''' whatever the most recent FillDataByLogIn or FillDataByIDUsuario call loaded.
    ''' </summary>
    Private lUsuario As UsuariosRoles
    ''' <summary>
    ''' Rights cache shared by Derechos and the Derecho_* methods; an empty AccesosOperaciones table
    ''' is treated as "not loaded yet" and triggers a refill.
    ''' </summary>
    Private ldsDerechos As UsuarioRolDS
    ''' <summary>
    ''' Connection shared with the UsuariosRoles instances; the transactions opened in this class
    ''' all run on it.
    ''' </summary>
    Private lcnConexion As Torvavan.ConexionSQL.Conexion

    ''' <summary>
    ''' Attempt counter, exposed read-only through NoIntentos and set to 0 in the constructor.
    ''' </summary>
    Private lnNoIntentos As Byte
    ''' <summary>
    ''' Starts at 3 in the constructor and can be changed through NoMaxIntento.
    ''' </summary>
    Private lnNoMaxIntentos As Byte
    ''' <summary>
    ''' UsuarioAutorizado and UsuarioLogueado are only changed through their property setters; none
    ''' of the login methods touch them.
    ''' </summary>
    Private lAutorizado As Boolean = False
    Private lLogueado As Boolean = False

    ''' <summary>
    ''' The connection must be stored before UsuariosRoles is created and before
    ''' ChecaUsuarioAdministrador runs, because both use lcnConexion. Any failure, including one
    ''' while creating the administrator, reaches the caller wrapped in a generic construction
    ''' error.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal sPass As String)
        Try
            lnNoIntentos = 0
            lnNoMaxIntentos = 3
            lAutorizado = False
            lcnConexion = cn
            lUsuario = New UsuariosRoles(lcnConexion, sPass)
            ldsDerechos = New UsuarioRolDS
            ChecaUsuarioAdministrador()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto.", ex)
        End Try
    End Sub

#Region "Propiedades para guardar informacion del usuario"

    Public Property NoMaxIntento() As Byte
        Get
            Return lnNoMaxIntentos
        End Get
        Set(ByVal Value As Byte)
            lnNoMaxIntentos = Value
        End Set
    End Property

    Public ReadOnly Property NoIntentos() As Byte
        Get
            Return lnNoIntentos
        End Get
    End Property

#End Region

#Region "Propiedades que proveen datos del usuario logueado"

    ''' <summary>
    ''' These read-only properties pass straight through to lUsuario, so their values change
    ''' whenever a login method reloads the record, including after a rejected login.
    ''' </summary>
    Public ReadOnly Property IDUsuario() As Long
        Get
            Return lUsuario.IDUsuario
        End Get
    End Property

    Public ReadOnly Property IDUsuarioCifrado() As String
        Get
            Return lUsuario.IDUsuarioCifrado
        End Get
    End Property

    Public ReadOnly Property LogIn() As String
        Get
            Return lUsuario.LogIn
        End Get
    End Property

    Public ReadOnly Property LogInCifrado() As String
        Get
            Return lUsuario.LogInCifrado
        End Get
    End Property

    Public ReadOnly Property Password() As String
        Get
            Return lUsuario.Password
        End Get
    End Property

    Public ReadOnly Property NombUsuario() As String
        Get
            Return lUsuario.NombUsuario
        End Get
    End Property

    ''' <summary>
    ''' True marks a role-type record; all three login methods refuse such records.
    ''' </summary>
    Public ReadOnly Property Rol() As Boolean
        Get
            Return lUsuario.Rol
        End Get
    End Property

    Public ReadOnly Property ExpiraPassword() As Boolean
        Get
            Return lUsuario.ExpiraPassword
        End Get
    End Property

    Public ReadOnly Property FechaExpiracionPassword() As Date
        Get
            Return lUsuario.FechaExpiracionPassword
        End Get
    End Property

    Public ReadOnly Property ExpiraVigencia() As Boolean
        Get
            Return lUsuario.ExpiraVigencia
        End Get
    End Property

    Public ReadOnly Property FechaVigencia() As Date
        Get
            Return lUsuario.FechaVigencia
        End Get
    End Property

    Public ReadOnly Property EstatusActivo() As Boolean
        Get
            Return lUsuario.EstatusActivo
        End Get
    End Property

    Public Property UsuarioAutorizado() As Boolean
        Get
            Return lAutorizado
        End Get
        Set(ByVal Value As Boolean)
            lAutorizado = Value
        End Set
    End Property

    Public Property UsuarioLogueado() As Boolean
        Get
            Return lLogueado
        End Get
        Set(ByVal Value As Boolean)
            lLogueado = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Applies the same checks, in the same order, as Loguear, but returns the rejection reason in
    ''' Mensaje instead of showing a message box, so it can run without user interaction. Mensaje is
    ''' left untouched on success. Each failed check returns False, and exceptions from the data
    ''' layer are rethrown wrapped.
    ''' </summary>
    Public Function LoguearHuella(ByVal sLogIn As String, ByVal sPassword As String, ByVal IDAplicacion As Integer, ByRef Mensaje As String) As Boolean
        Dim lInvalido As Boolean = False
        Dim lRet As Boolean = False
        Dim lFecha As Date
        Try
            If Not lInvalido Then
                'Si el Login y el Password son correctos
                lUsuario.FillDataByLogIn(sLogIn, sPassword)

                If lUsuario.HayDatos() Then                 'Si el login exite muestra los datos
                    If lUsuario.EstatusActivo Then 'Si el estatus del usuario es activo, revisa lo demas
                        'Solo los usuarios de cuenta tienen login
                        If Not lUsuario.Rol Then
                            'Si aplica verifica la expiracion de contraseña
                            If lUsuario.ExpiraPassword Then
                                lFecha = lUsuario.FechaExpiracionPassword
                                ' Only the date parts are compared, and the test is strict. An
                                ' expiry date of yesterday is rejected, while an expiry date equal
                                ' to today still passes.
                                If lFecha.Date < Now.Date Then
                                    Mensaje = "El password ha expirado, favor de verificar su fecha de expiración."
                                    Return False
                                End If
                            End If
                            'Si aplica verifica la vigencia
                            If lUsuario.ExpiraVigencia Then
                                lFecha = lUsuario.FechaVigencia
                                If lFecha.Date < Now.Date Then
                                    Mensaje = "La vigencia del usuario ha expirado, favor de verificar su fecha de vigencia."
                                    Return False
                                End If
                            End If
                            'Checa derechos
                            Derechos(True, IDAplicacion)
                            lRet = True
                        Else
                            Mensaje = "Este usuario es de tipo rol, los usuarios de tipo rol no se pueden loguear."
                        End If
                    Else
                        Mensaje = "El usuario se encuentra en estatus INACTIVO."
                    End If
                Else
                    Mensaje = "Usuario incorrecto"
                End If
            End If
            ' lRet only becomes True on the path that reaches Derechos; the inactive, role and
            ' unknown-user branches leave it False.
            Return lRet
        Catch ex As Exception
            Throw New Exception("Error al intentar loguearse por huella dactilar al sistema.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same validation as LoguearHuella, but each rejection reason is shown in a MessageBox titled
    ''' with Application.ProductName. It therefore needs a Windows Forms context to run.
    ''' </summary>
    Public Function Loguear(ByVal sLogIn As String, ByVal sPassword As String, ByVal IDAplicacion As Integer) As Boolean
        Dim lInvalido As Boolean = False
        Dim lRet As Boolean = False
        Dim lFecha As Date
        Try
            If Not lInvalido Then
                'Si el Login y el Password son correctos
                lUsuario.FillDataByLogIn(sLogIn, sPassword)

                If lUsuario.HayDatos() Then                 'Si el login exite muestra los datos
                    If lUsuario.EstatusActivo Then 'Si el estatus del usuario es activo, revisa lo demas
                        'Solo los usuarios de cuenta tienen login
                        If Not lUsuario.Rol Then
                            'Si aplica verifica la expiracion de contraseña
                            If lUsuario.ExpiraPassword Then
                                lFecha = lUsuario.FechaExpiracionPassword
                                If lFecha.Date < Now.Date Then
                                    System.Windows.Forms.MessageBox.Show _
                                     ("El password ha expirado, favor de verificar su fecha de expiración.", _
                                     Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If
                            'Si aplica verifica la vigencia
                            If lUsuario.ExpiraVigencia Then
                                lFecha = lUsuario.FechaVigencia
                                If lFecha.Date < Now.Date Then
                                    System.Windows.Forms.MessageBox.Show("La vigencia del usuario ha expirado, favor de verificar su fecha de vigencia.", _
                                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return False
                                End If
                            End If

                            'Checa derechos
                            Derechos(True, IDAplicacion)
                            lRet = True
                        Else
                            System.Windows.Forms.MessageBox.Show _
                            ("Este usuario es de tipo rol, los usuarios de tipo rol no se pueden loguear.", _
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        System.Windows.Forms.MessageBox.Show _
                        ("El usuario se encuentra en estatus INACTIVO.", _
                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    System.Windows.Forms.MessageBox.Show _
                    ("Usuario incorrecto", _
                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return lRet
        Catch ex As Exception
            Throw New Exception("Error al intentar loguearse al sistema.", ex)
        End Try
    End Function

    'Tipo de acceso por ID que piden los tickets: el usuario sin contraseña (aplicación 1)
    Public Enum constTipoLoguearID
        UsuarioSinPass = 1
    End Enum

    ''' <summary>
    ''' Loads the user by ID without a password, then runs the same active, role, expiry and
    ''' validity checks. The Boolean outcome comes back as its string form through CStr, so callers
    ''' receive "True" or "False".
    ''' </summary>
    Public Function LoguearByID(ByVal sIDUsuario As String, ByVal IDAplicacion As Integer) As String
        Dim lInvalido As Boolean = False
        Dim lRet As Boolean = False
        Dim lFecha As Date
        Try
            If Not lInvalido Then
                ' No password is involved here: whatever FillDataByIDUsuario loads becomes the
                ' current user.
                lUsuario.FillDataByIDUsuario(sIDUsuario)

                If lUsuario.HayDatos() Then                 'Si el login exite muestra los datos
                    If lUsuario.EstatusActivo Then 'Si el estatus del usuario es activo, revisa lo demas
                        'Solo los usuarios de cuenta tienen login
                        If Not lUsuario.Rol Then
                            'Si aplica verifica la expiracion de contraseña
                            If lUsuario.ExpiraPassword Then
                                lFecha = lUsuario.FechaExpiracionPassword
                                If lFecha.Date < Now.Date Then
                                    System.Windows.Forms.MessageBox.Show _
                                     ("El password ha expirado, favor de verificar su fecha de expiración.", _
                                     Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    ' CStr(False) produces the same "False" text that the final
                                    ' return gives for other rejections.
                                    Return CStr(False)
                                End If
                            End If
                            'Si aplica verifica la vigencia
                            If lUsuario.ExpiraVigencia Then
                                lFecha = lUsuario.FechaVigencia
                                If lFecha.Date < Now.Date Then
                                    System.Windows.Forms.MessageBox.Show("La vigencia del usuario ha expirado, favor de verificar su fecha de vigencia.", _
                                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Return CStr(False)
                                End If
                            End If

                            'Checa derechos
                            Derechos(True, IDAplicacion)
                            lRet = True
                        Else
                            System.Windows.Forms.MessageBox.Show _
                            ("Este usuario es de tipo rol, los usuarios de tipo rol no se pueden loguear.", _
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    Else
                        System.Windows.Forms.MessageBox.Show _
                        ("El usuario se encuentra en estatus INACTIVO.", _
                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    System.Windows.Forms.MessageBox.Show _
                    ("Usuario incorrecto", _
                    Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return CStr(lRet)
        Catch ex As Exception
            Throw New Exception("Error al intentar loguearse al sistema.", ex)
        End Try
    End Function

    ''' <summary>
    ''' When bUsaTransaccionInterna is True, the save is wrapped in its own begin, commit and
    ''' rollback on lcnConexion. When it is False, the caller's transaction, if any, decides the
    ''' outcome. The method either returns True or throws; it never returns False.
    ''' </summary>
    Public Function GuardarPassworNuevo(ByVal sNewPassword As String, ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Try
            If bUsaTransaccionInterna Then lcnConexion.BeginTran()
            lUsuario.GuardarPasswordNuevo(sNewPassword, False)

            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
            Return True
        Catch ex As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al intentar establecer el nuevo password al usuario actual.", ex)
        End Try
    End Function

    Public Function AccesoAplicacion() As Boolean
        Try
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el usuario tiene acceso a la aplicación.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the table produced by lUsuario for the currently loaded user, so call it after a
    ''' successful login.
    ''' </summary>
    Public Function RolesAsignados() As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Try
            Return lUsuario.FillDataRolesAsignados()
        Catch ex As Exception
            Throw New Exception("Error al consultar los roles a los que esta asignado el usuario.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reloads only when asked or when the cache is empty. For example, the first call after
    ''' construction has zero AccesosOperaciones rows and so loads even with bRefill False. It
    ''' always returns the shared ldsDerechos instance, so callers keeping the reference see later
    ''' refills.
    ''' </summary>
    Public Function Derechos(ByVal bRefill As Boolean, ByVal IDAplicacion As Integer) As UsuarioRolDS
        Try
            If bRefill OrElse ldsDerechos.AccesosOperaciones.Rows.Count = 0 Then Derechos(ldsDerechos, IDAplicacion)
            Return ldsDerechos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consltar los derechos del usuario a la aplicacion.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills whichever dataset is passed in place and returns that same instance. Passing
    ''' ldsDerechos refreshes the cache; passing another dataset leaves the cache alone.
    ''' </summary>
    Public Function Derechos(ByVal ds As UsuarioRolDS, ByVal IDAplicacion As Integer) As UsuarioRolDS
        Try
            ConsultaDerechos(IDAplicacion, ds)
            Return ds
        Catch ex As Exception
            Throw New Exception("Error al tratar de consltar los derechos del usuario a la aplicacion.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The application ID comes from the rows already cached, so the result relies on a prior login
    ''' having loaded rights. Trace with an empty cache: IDDeNombAplicacion returns 0, the refill
    ''' loads application 0, and the module lookup runs against those rows. An unknown module name
    ''' gives IDModulo 0, FindBy returns Nothing, and the result stays DerNoExiste.
    ''' </summary>
    Public Function Derecho_Modulo(ByVal sNombModulo As String, ByVal bReFill As Boolean) As segClaseBase.Derecho
        Dim lDR As UsuarioRolDS.AccesosModulosRow
        Dim lIDAplicacion As Long
        Dim lIDModulo As Long
        Dim lDerecho As segClaseBase.Derecho
        Try
            lDerecho = segClaseBase.Derecho.DerNoExiste
            ' The ID is read before any refill, so a refill with bReFill True reloads the same
            ' application that was already cached.
            lIDAplicacion = IDDeNombAplicacion(ldsDerechos)
            If bReFill OrElse ldsDerechos.AccesosOperaciones.Rows.Count = 0 Then Derechos(ldsDerechos, CInt(lIDAplicacion))
            lIDModulo = IDDeNombModulo(ldsDerechos, CInt(lIDAplicacion), sNombModulo)
            lDR = ldsDerechos.AccesosModulos.FindByIDAplicacionIDModulo(CInt(lIDAplicacion), lIDModulo)
            ' The stored Derecho column value is converted straight to the segClaseBase.Derecho
            ' enum.
            If Not lDR Is Nothing Then lDerecho = CType(lDR.Derecho, segClaseBase.Derecho)
            Return lDerecho
        Catch ex As Exception
            ' Errors come back with only this message; the original exception is not attached.
            Throw New Exception("Error al tratar de validar el derecho a un modulo")
        End Try
    End Function

    ''' <summary>
    ''' The function is looked up only among rows of the resolved module and application, so two
    ''' modules can share a function name without clashing.
    ''' </summary>
    Public Function Derecho_Funcion(ByVal sNombModulo As String, ByVal sNombFuncion As String, ByVal bReFill As Boolean) As segClaseBase.Derecho
        Dim lDR As UsuarioRolDS.AccesosFuncionesRow
        Dim lIDAplicacion As Long
        Dim lIDModulo As Long
        Dim lIDFuncion As Long
        Dim lDerecho As segClaseBase.Derecho
        Try
            lDerecho = segClaseBase.Derecho.DerNoExiste
            lIDAplicacion = IDDeNombAplicacion(ldsDerechos)
            If bReFill OrElse ldsDerechos.AccesosOperaciones.Rows.Count = 0 Then Derechos(ldsDerechos, CInt(lIDAplicacion))
            lIDModulo = IDDeNombModulo(ldsDerechos, CInt(lIDAplicacion), sNombModulo)
            ' IDDeNombFuncion resolves the module again internally rather than reusing lIDModulo.
            lIDFuncion = IDDeNombFuncion(ldsDerechos, CInt(lIDAplicacion), sNombModulo, sNombFuncion)
            lDR = ldsDerechos.AccesosFunciones.FindByIDAplicacionIDModuloIDFuncion(CInt(lIDAplicacion), lIDModulo, lIDFuncion)
            If Not lDR Is Nothing Then lDerecho = CType(lDR.Derecho, segClaseBase.Derecho)
            Return lDerecho
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el derecho a una función.")
        End Try
    End Function

    ''' <summary>
    ''' With esAutorizacion True, the lookup uses application ID 0 instead of the cached
    ''' application. If a refill happens in that mode, ConsultaDerechos clears the cache and reloads
    ''' it for application 0, replacing the rights of the logged-in application until the next
    ''' refill.
    ''' </summary>
    Public Function Derecho_Operacion(ByVal sNombModulo As String, ByVal sNombFuncion As String, ByVal sNombOperacion As String, ByVal bReFill As Boolean, Optional ByVal esAutorizacion As Boolean = False) As segClaseBase.Derecho
        Dim lDR As UsuarioRolDS.AccesosOperacionesRow
        Dim lIDAplicacion As Long
        Dim lIDModulo As Long
        Dim lIDFuncion As Long
        Dim lIDOperacion As Long
        Dim lDerecho As segClaseBase.Derecho
        Try
            lDerecho = segClaseBase.Derecho.DerNoExiste
            If Not esAutorizacion Then
                lIDAplicacion = IDDeNombAplicacion(ldsDerechos)
            Else
                lIDAplicacion = 0
            End If
            If bReFill OrElse ldsDerechos.AccesosOperaciones.Rows.Count = 0 Then Derechos(ldsDerechos, CInt(lIDAplicacion))
            lIDModulo = IDDeNombModulo(ldsDerechos, CInt(lIDAplicacion), sNombModulo)
            lIDFuncion = IDDeNombFuncion(ldsDerechos, CInt(lIDAplicacion), sNombModulo, sNombFuncion)
            lIDOperacion = IDDeNombOperacion(ldsDerechos, CInt(lIDAplicacion), sNombModulo, sNombFuncion, sNombOperacion)
            ' Only an exact match on all four keys yields a Derecho. A zero ID from any unresolved
            ' name normally finds nothing, giving DerNoExiste.
            lDR = ldsDerechos.AccesosOperaciones.FindByIDAplicacionIDModuloIDFuncionIDOperacion(CInt(lIDAplicacion), lIDModulo, lIDFuncion, lIDOperacion)
            If Not lDR Is Nothing Then lDerecho = CType(lDR.Derecho, segClaseBase.Derecho)
            Return lDerecho
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el derecho a una operacion.")
        End Try
    End Function

#Region "Privados"

    ''' <summary>
    ''' Looks for a user whose login equals "Administrador" exactly, in a case-sensitive, untrimmed
    ''' comparison. If none is found, it creates that user and grants administrator rights.
    ''' </summary>
    Private Sub ChecaUsuarioAdministrador()
        Try
            Dim lAdmin As UsuariosRoles
            Dim drUsuario As UsuarioRolDS.UsuariosConsRapidaDescifradaRow
            Dim dtUsuario As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
            Dim uRFull As Byte() = New Byte() {}
            Dim uRRel As Byte() = New Byte() {}
            Dim uRAcc As Byte() = New Byte() {}
            Dim bEsta As Boolean = False

            'Consulta los usuarios y veriica si se encuentra el administrador
            lAdmin = New UsuariosRoles(lcnConexion, "torvavan")
            dtUsuario = New UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
            lAdmin.FillDataSoloUsuarios(dtUsuario)
            ' The first match ends the scan; duplicate administrator rows would not matter here.
            For Each drUsuario In dtUsuario
                With drUsuario
                    If .LogIn = "Administrador" Then
                        bEsta = True
                        Exit For
                    End If
                End With
            Next

            If Not bEsta Then
                With lAdmin
                    ' AddItem adds an empty row, and UpdateData then writes the login, display
                    ' name and flags into it before anything is saved.
                    .AddItem(0, "", "", "", False, False, Now.Date, False, Now.Date, "")
                    .UpdateData("Administrador", "<password_admin>", "Administrador", False, False, New Date(1900, 1, 1), False, New Date(1900, 1, 1), True)
                    ' The transaction opens only after the row is prepared in memory, so Guardar
                    ' and GuardaDerechosAdministrador commit together. IDUsuarioCifrado is read
                    ' after Guardar, once the new user has been saved.
                    lcnConexion.BeginTran()
                    lAdmin.Guardar(False, uRFull, uRRel, 0, uRAcc)
                    lAdmin.GuardaDerechosAdministrador(lAdmin.IDUsuarioCifrado)
                    lcnConexion.CommitTran()
                End With
            End If
        Catch ex As Exception
            ' The rollback is meant to undo a saved user whose rights failed to save, so the user
            ' and its rights are not committed separately.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de checar si existe el usuario administrador.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the four access tables, from AccesosOperacionesCampos down to AccesosModulos, before
    ''' TraeDerechosFull refills them. Rights from a previous user or application therefore never
    ''' mix with the new ones. On failure, RejectChanges reverts the dataset's uncommitted changes.
    ''' </summary>
    Private Sub ConsultaDerechos(ByVal IDAplicacion As Integer, ByRef ds As UsuarioRolDS)
        Try
            With ds
                ' BeginInit and EndInit bracket the clearing of all four tables.
                .BeginInit()
                .AccesosOperacionesCampos.Rows.Clear()
                .AccesosOperaciones.Rows.Clear()
                .AccesosFunciones.Rows.Clear()
                .AccesosModulos.Rows.Clear()
                .EndInit()
            End With

            lUsuario.TraeDerechosFull(IDAplicacion, ds)
        Catch ex As Exception
            ds.RejectChanges()
            Throw New Exception("Error al tratar de consltar los derechos del usuario a la aplicacion.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first positive IDAplicacion found among the cached AccesosModulos rows, or 0
    ''' when the table is empty or holds only zero IDs.
    ''' </summary>
    Private Function IDDeNombAplicacion(ByVal dsUsuarioRolDS As UsuarioRolDS) As Long
        Dim lRow As UsuarioRolDS.AccesosModulosRow
        Dim lIDAplicacion As Long
        Try
            lIDAplicacion = 0
            For Each lRow In dsUsuarioRolDS.AccesosModulos.Rows
                If lRow.IDAplicacion > 0 Then
                    lIDAplicacion = lRow.IDAplicacion
                    Exit For
                End If
            Next
            Return lIDAplicacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el nombre de la aplicación.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Matches the application exactly and the module name after trimming only the argument. For
    ''' example, " Ventas " finds a row named "Ventas", but a stored name with spaces would not
    ''' match. The first match wins, and 0 means not found. Because And does not short-circuit, both
    ''' conditions are evaluated for every row.
    ''' </summary>
    Private Function IDDeNombModulo(ByVal dsUsuarioRolDS As UsuarioRolDS, ByVal IDAplicacion As Integer, ByVal sNombModulo As String) As Long
        Dim lRow As UsuarioRolDS.AccesosModulosRow
        Dim lIDModulo As Long
        Try
            lIDModulo = 0
            For Each lRow In dsUsuarioRolDS.AccesosModulos.Rows
                If lRow.IDAplicacion = IDAplicacion And lRow.NombModulo = sNombModulo.Trim Then
                    lIDModulo = lRow.IDModulo
                    Exit For
                End If
            Next
            Return lIDModulo
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el nombre del modulo.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resolves the module ID first, then uses DataTable.Select to narrow AccesosFunciones to that
    ''' module and application before comparing trimmed function names. If the module is unknown,
    ''' the filter asks for IDModulo 0, and the result is normally 0.
    ''' </summary>
    Private Function IDDeNombFuncion(ByVal dsUsuarioRolDS As UsuarioRolDS, ByVal IDAplicacion As Integer, ByVal sNombModulo As String, ByVal sNombFuncion As String) As Long
        Dim lRow As UsuarioRolDS.AccesosFuncionesRow
        Dim lIDModulo As Long
        Dim lIDFuncion As Long
        Dim lFiltro As String
        Try
            lIDModulo = 0
            lIDFuncion = 0
            lIDModulo = IDDeNombModulo(dsUsuarioRolDS, IDAplicacion, sNombModulo)
            With dsUsuarioRolDS.AccesosFunciones
                ' Builds a filter from the table's own column names, shaped like "<module column>
                ' = 5 AND <application column> = 2". The IDs are numbers, so no quoting is needed.
                lFiltro = _
                    .IDModuloColumn.ColumnName & " = " & lIDModulo.ToString & " AND " & _
                    .IDAplicacionColumn.ColumnName & " = " & IDAplicacion.ToString
                Dim drFunc As DataRow
                For Each drFunc In .Select(lFiltro)
                    lRow = CType(drFunc, UsuarioRolDS.AccesosFuncionesRow)
                    If lRow.NombFuncion = sNombFuncion.Trim Then
                        lIDFuncion = lRow.IDFuncion
                        Exit For
                    End If
                Next
            End With
            Return lIDFuncion
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el nombre de la función.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Chains the module and function lookups, then filters AccesosOperaciones on all three IDs and
    ''' compares trimmed operation names. The first match wins, and 0 means the operation was not
    ''' found.
    ''' </summary>
    Private Function IDDeNombOperacion(ByVal dsDerechos As UsuarioRolDS, ByVal IDAplicacion As Integer, ByVal sNombModulo As String, ByVal sNombFuncion As String, ByVal sNombOperacion As String) As Long
        Dim lRow As UsuarioRolDS.AccesosOperacionesRow
        Dim lIDModulo As Long
        Dim lIDFuncion As Long
        Dim lIDOperacion As Long
        Dim lFiltro As String
        Try
            lIDModulo = 0
            lIDFuncion = 0
            ' Because IDDeNombFuncion repeats the module lookup, AccesosModulos is scanned twice
            ' per call; both scans return the same ID.
            lIDModulo = IDDeNombModulo(dsDerechos, IDAplicacion, sNombModulo)
            lIDFuncion = IDDeNombFuncion(dsDerechos, IDAplicacion, sNombModulo, sNombFuncion)
            With dsDerechos.AccesosOperaciones
                lFiltro = _
                    .IDModuloColumn.ColumnName & " = " & lIDModulo.ToString & " AND " & _
                    .IDFuncionColumn.ColumnName & " = " & lIDFuncion.ToString & " AND " & _
                    .IDAplicacionColumn.ColumnName & " = " & IDAplicacion.ToString
                Dim drOper As DataRow
                For Each drOper In .Select(lFiltro)
                    lRow = CType(drOper, UsuarioRolDS.AccesosOperacionesRow)
                    If lRow.NombOperacion = sNombOperacion.Trim Then
                        lIDOperacion = lRow.IDOperacion
                        Exit For
                    End If
                Next
            End With
            Return lIDOperacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el nombre de la operación.", ex)
        End Try
    End Function

#End Region


End Class
