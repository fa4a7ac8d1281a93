''' <summary>
''' Holds late-bound references to the form's save, quick query, delete, print, cancel, new and
''' close commands, in two sets: one on the form and one on the file menu. Plain properties store
''' and return those references. Estatus properties read and set Enabled on whatever object is
''' stored, and Visible properties cast it to Control. Both kinds report False for an unassigned
''' reference and ignore writes to it, so a reference must be assigned before its state can be
''' changed. Public constants name the security module, its operations, functions and forms.
''' ValuesToTag walks a container's control tree and copies each recognized control's current value
''' into its Tag, and Cerrar closes the form with errors wrapped.
''' </summary>
Public Class frmBase

    ''' <summary>
    ''' Form-level command references, typed Object so any control or menu item can be stored.
    ''' Members such as Enabled are resolved late-bound at run time, and Nothing means the command
    ''' is absent.
    ''' </summary>
    Friend lmnGuardar As Object
    Friend lmnConsultaRapida As Object
    Friend lmnEliminar As Object
    Friend lmnImprimir As Object
    Friend lmnCancelar As Object
    Friend lmnNuevo As Object
    Friend lmnCerrar As Object

    ''' <summary>
    ''' The same seven commands as file-menu entries, kept apart from the form-level set so each set
    ''' can be enabled or disabled on its own.
    ''' </summary>
    Friend lmnGuardarFileMenu As Object
    Friend lmnConsultaRapidaFileMenu As Object
    Friend lmnEliminarFileMenu As Object
    Friend lmnImprimirFileMenu As Object
    Friend lmnCancelarFileMenu As Object
    Friend lmnNuevoFileMenu As Object
    Friend lmnCerrarFileMenu As Object

    ''' <summary>
    ''' Module name for security; the operation, function and form constants that follow are plain
    ''' text labels used with it.
    ''' </summary>
    Public Const C_ModuloSeguridad As String = "Seguridad"

    Public Const C_OperacionGuardar As String = "Guardar"
    Public Const C_OperacionBuscar As String = "Buscar"
    Public Const C_OperacionConsultar As String = "Consultar"
    Public Const C_OperacionEliminar As String = "Eliminar"
    Public Const C_OperacionCancelar As String = "Cancelar"
    Public Const C_OperacionImprimir As String = "Imprimir"
    Public Const C_OperacionNuevo As String = "Nuevo"

    ''' <summary>
    ''' These values are literal text, so spacing and underscores must match exactly wherever they
    ''' are compared.
    ''' </summary>
    Public Const C_OperacionEjecutarRastreo As String = "Ejecutar_Rastreo"
    Public Const C_OperacionEjecutarAcceso As String = "Ejecutar_Acceso"
    Public Const C_OperacionEjecutarAutorizacion As String = "Ejecutar Autorizacion"

    ''' <summary>
    ''' Human-readable function names, including accented characters, so any comparison against them
    ''' must keep the same spelling and accents.
    ''' </summary>
    Public Const C_FuncionAccesoSistema As String = "Acceso al sistema"
    Public Const C_FuncionAsignaDerechos As String = "Asignación de derechos"
    Public Const C_FuncionAsignaUsuarioRol As String = "Asignación de usuarios y roles"
    Public Const C_FuncionCambioContraseña As String = "Cambio de contraseña"
    Public Const C_FuncionCatalogoFunciones As String = "Catalógo de funciones"
    Public Const C_FuncionCatalogoUsuarioRoles As String = "Catálogo de usuarios / roles"
    Public Const C_FuncionConfiguracionConexionBD As String = "Configuración de conexión a la base de datos"
    Public Const C_FuncionRastreoInformacion As String = "Rastreo de información de seguridad"

    ''' <summary>
    ''' Form identifiers for the security screens, kept as literal strings; refer to them through
    ''' the constants rather than retyping the text.
    ''' </summary>
    Public Const C_FormaAccesoSistema As String = "segFrmAccesoSistema"
    Public Const C_FormaAsignaDerechos As String = "segFrmAsignaDerechos"
    Public Const C_FormaAsignaUsuarioRol As String = "segFrmAsignaUsuarioRol"
    Public Const C_FormaCambioContraseña As String = "segFrmCambioContraseña"
    Public Const C_FormaCatalogoFunciones As String = "segFrmCatalgoFunciones"
    Public Const C_FormaCatalogoUsuarioRoles As String = "segFrmCatalogoUsuariosRoles"
    Public Const C_FormaConfiguracionConexionBD As String = "segFrmConfiguracionConexionBD"
    Public Const C_FormaRastreoInformacion As String = "segFrmRastreoInformacion"

    ''' <summary>
    ''' Built-in administrator login, password and display name, declared Friend so they are visible
    ''' only inside the assembly.
    ''' </summary>
    Friend Const C_Login As String = "Administrador"
    Friend Const C_Password As String = "<password_admin>"
    Friend Const C_Nombre As String = "Administrador"

#Region "Propiedades públicas que controlan las propiedades de los controles"

#Region "Propiedades para controlar las Opciones del menú de archivo"

    ''' <summary>
    ''' Plain accessors over the file-menu references. Assigning one here is what lets the matching
    ''' Estatus property act on it.
    ''' </summary>
    Public Property mnGuardarFileMenu() As Object
        Get
            Return lmnGuardarFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnGuardarFileMenu = Value
        End Set
    End Property

    Public Property mnConsultaRapidaFileMenu() As Object
        Get
            Return lmnConsultaRapidaFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnConsultaRapidaFileMenu = Value
        End Set
    End Property

    Public Property mnEliminarFileMenu() As Object
        Get
            Return lmnEliminarFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnEliminarFileMenu = Value
        End Set
    End Property

    Public Property mnImprimirFileMenu() As Object
        Get
            Return lmnImprimirFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnImprimirFileMenu = Value
        End Set
    End Property

    Public Property mnCancelarFileMenu() As Object
        Get
            Return lmnCancelarFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnCancelarFileMenu = Value
        End Set
    End Property

    Public Property mnNuevoFileMenu() As Object
        Get
            Return lmnNuevoFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnNuevoFileMenu = Value
        End Set
    End Property

    Public Property mnCerrarFileMenu() As Object
        Get
            Return lmnCerrarFileMenu
        End Get
        Set(ByVal Value As Object)
            lmnCerrarFileMenu = Value
        End Set
    End Property
#End Region

#Region "Propiedades para controlar las Opciones del menú de la forma"

    ''' <summary>
    ''' Plain accessors over the form-level references. Assigning a Nothing reference makes the
    ''' matching Estatus and Visible properties inert.
    ''' </summary>
    Public Property mnGuardar() As Object
        Get
            Return lmnGuardar
        End Get
        Set(ByVal Value As Object)
            lmnGuardar = Value
        End Set
    End Property

    Public Property mnConsultaRapida() As Object
        Get
            Return lmnConsultaRapida
        End Get
        Set(ByVal Value As Object)
            lmnConsultaRapida = Value
        End Set
    End Property

    Public Property mnEliminar() As Object
        Get
            Return lmnEliminar
        End Get
        Set(ByVal Value As Object)
            lmnEliminar = Value
        End Set
    End Property

    Public Property mnImprimir() As Object
        Get
            Return lmnImprimir
        End Get
        Set(ByVal Value As Object)
            lmnImprimir = Value
        End Set
    End Property

    Public Property mnCancelar() As Object
        Get
            Return lmnCancelar
        End Get
        Set(ByVal Value As Object)
            lmnCancelar = Value
        End Set
    End Property

    Public Property mnNuevo() As Object
        Get
            Return lmnNuevo
        End Get
        Set(ByVal Value As Object)
            lmnNuevo = Value
        End Set
    End Property

    Public Property mnCerrar() As Object
        Get
            Return lmnCerrar
        End Get
        Set(ByVal Value As Object)
            lmnCerrar = Value
        End Set
    End Property
#End Region

#End Region

#Region "Propiedades para controlar el estado de las Opciones de menú de los controles"

    ''' <summary>
    ''' The getter reads Enabled through late binding and returns False when no item is assigned, so
    ''' False means either disabled or missing. The setter does nothing when the item is unassigned.
    ''' </summary>
    Public Property EstatusmnGuardarFileMenu() As Boolean
        Get
            If Not (lmnGuardarFileMenu Is Nothing) Then
                Return lmnGuardarFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnGuardarFileMenu Is Nothing) Then
                lmnGuardarFileMenu.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as the save entry: an unassigned item reads as False and ignores writes.
    ''' </summary>
    Public Property EstatusmnConsultaRapidaFileMenu() As Boolean
        Get
            If Not (lmnConsultaRapidaFileMenu Is Nothing) Then
                Return lmnConsultaRapidaFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnConsultaRapidaFileMenu Is Nothing) Then
                lmnConsultaRapidaFileMenu.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnEliminarFileMenu() As Boolean
        Get
            If Not (lmnEliminarFileMenu Is Nothing) Then
                Return lmnEliminarFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnEliminarFileMenu Is Nothing) Then
                lmnEliminarFileMenu.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnImprimirFileMenu() As Boolean
        Get
            If Not (lmnImprimirFileMenu Is Nothing) Then
                Return lmnImprimirFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnImprimirFileMenu Is Nothing) Then
                lmnImprimirFileMenu.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnCancelarFileMenu() As Boolean
        Get
            If Not (lmnCancelarFileMenu Is Nothing) Then
                Return lmnCancelarFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnCancelarFileMenu Is Nothing) Then
                lmnCancelarFileMenu.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Typed Object rather than Boolean, so the getter returns the item's Enabled value boxed, or a
    ''' boxed False. The setter passes Value through late binding, so a value that cannot convert to
    ''' Boolean fails only at run time.
    ''' </summary>
    Public Property EstatusmnNuevoFileMenu() As Object
        Get
            If Not (lmnNuevoFileMenu Is Nothing) Then
                Return lmnNuevoFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Object)
            If Not (lmnNuevoFileMenu Is Nothing) Then
                lmnNuevoFileMenu.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Object-typed like the New status above, with the same run-time conversion on set and boxed
    ''' False when unassigned.
    ''' </summary>
    Public Property EstatusmnCerrarFileMenu() As Object
        Get
            If Not (lmnCerrarFileMenu Is Nothing) Then
                Return lmnCerrarFileMenu.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Object)
            If Not (lmnCerrarFileMenu Is Nothing) Then
                lmnCerrarFileMenu.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Form-level counterparts of the file-menu status properties, with the same handling of
    ''' Nothing.
    ''' </summary>
    Public Property EstatusmnGuardar() As Boolean
        Get
            If Not (lmnGuardar Is Nothing) Then
                Return lmnGuardar.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnGuardar Is Nothing) Then
                lmnGuardar.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnConsultaRapida() As Boolean
        Get
            If Not (lmnConsultaRapida Is Nothing) Then
                Return lmnConsultaRapida.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnConsultaRapida Is Nothing) Then
                lmnConsultaRapida.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnEliminar() As Boolean
        Get
            If Not (lmnEliminar Is Nothing) Then
                Return lmnEliminar.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnEliminar Is Nothing) Then
                lmnEliminar.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnImprimir() As Boolean
        Get
            If Not (lmnImprimir Is Nothing) Then
                Return lmnImprimir.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnImprimir Is Nothing) Then
                lmnImprimir.Enabled = Value
            End If
        End Set
    End Property

    Public Property EstatusmnCancelar() As Boolean
        Get
            If Not (lmnCancelar Is Nothing) Then
                Return lmnCancelar.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnCancelar Is Nothing) Then
                lmnCancelar.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Object-typed like the file-menu New status; Enabled is read and written late-bound, so the
    ''' conversion happens at run time.
    ''' </summary>
    Public Property EstatusmnNuevo() As Object
        Get
            If Not (lmnNuevo Is Nothing) Then
                Return lmnNuevo.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Object)
            If Not (lmnNuevo Is Nothing) Then
                lmnNuevo.Enabled = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same Object-typed pattern as EstatusmnNuevo, applied to the close command.
    ''' </summary>
    Public Property EstatusmnCerrar() As Object
        Get
            If Not (lmnCerrar Is Nothing) Then
                Return lmnCerrar.Enabled
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Object)
            If Not (lmnCerrar Is Nothing) Then
                lmnCerrar.Enabled = Value
            End If
        End Set
    End Property

#End Region

#Region "Propiedades para controlar el estado de visibilidad de las Opciones de menú  de los controles"

    ''' <summary>
    ''' Visibility goes through a DirectCast to Control, so the stored object must be a Control or
    ''' derive from one. Any other non-Nothing object raises InvalidCastException here instead of
    ''' being ignored the way Nothing is.
    ''' </summary>
    Public Property VisiblemnGuardar() As Boolean
        Get
            If Not (lmnGuardar Is Nothing) Then
                Return DirectCast(lmnGuardar, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnGuardar Is Nothing) Then
                DirectCast(lmnGuardar, Control).Visible = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same DirectCast rule: Nothing reads as False and skips writes, and any other stored object
    ''' must be a Control.
    ''' </summary>
    Public Property VisiblemnConsultaRapida() As Boolean
        Get
            If Not (lmnConsultaRapida Is Nothing) Then
                Return DirectCast(lmnConsultaRapida, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnConsultaRapida Is Nothing) Then
                DirectCast(lmnConsultaRapida, Control).Visible = Value
            End If
        End Set
    End Property

    Public Property VisiblemnEliminar() As Boolean
        Get
            If Not (lmnEliminar Is Nothing) Then
                Return DirectCast(lmnEliminar, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnEliminar Is Nothing) Then
                DirectCast(lmnEliminar, Control).Visible = Value
            End If
        End Set
    End Property

    Public Property VisiblemnImprimir() As Boolean
        Get
            If Not (lmnImprimir Is Nothing) Then
                Return DirectCast(lmnImprimir, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnImprimir Is Nothing) Then
                DirectCast(lmnImprimir, Control).Visible = Value
            End If
        End Set
    End Property

    Public Property VisiblemnCancelar() As Boolean
        Get
            If Not (lmnCancelar Is Nothing) Then
                Return DirectCast(lmnCancelar, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Boolean)
            If Not (lmnCancelar Is Nothing) Then
                DirectCast(lmnCancelar, Control).Visible = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Object-typed like EstatusmnNuevo. The setter converts with CBool, so for example the string
    ''' "True" or the number 5 makes the control visible and 0 hides it.
    ''' </summary>
    Public Property VisiblemnNuevo() As Object
        Get
            If Not (lmnNuevo Is Nothing) Then
                Return DirectCast(lmnNuevo, Control).Visible
            Else
                Return False
            End If
        End Get
        Set(ByVal Value As Object)
            If Not (lmnNuevo Is Nothing) Then
                DirectCast(lmnNuevo, Control).Visible = CBool(Value)
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Close raises the form's closing events, so an exception from those handlers is also caught
    ''' here. It is rethrown wrapped in a new exception with a Spanish message, with the original
    ''' kept as InnerException.
    ''' </summary>
    Public Sub Cerrar()
        Try
            Me.Close()
        Catch ex As Exception
            Throw New Exception("Error al tratar de cerrar el formulario.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pasa todos los valores de los objetos dentro del contenedor a la propiedad 
    ''' tag de cada objeto que implementen la propiedad Tag.
    ''' </summary>
    ''' <param name="Contenedor">Contenedor que contiene a los objetos</param>
    <System.Diagnostics.DebuggerStepThrough()> _
    Friend Sub ValuesToTag(ByVal Contenedor As Object)
        ' Overload that leaves labels untouched by passing False for IncluirLabels.
        ValuesToTag(Contenedor, False)
    End Sub

    ''' <summary>
    ''' Pasa todos los valores de los objetos dentro del contenedor a la propiedad 
    ''' tag de cada objeto que implementen la propiedad Tag.
    ''' </summary>
    ''' <param name="Contenedor">Contenedor que contiene a los objetos</param>
    ''' <param name="IncluirLabels">Determina si se agragarán los valores de los Labels o no.</param>
    <System.Diagnostics.DebuggerStepThrough()> _
    Friend Sub ValuesToTag(ByVal Contenedor As Object, ByVal IncluirLabels As Boolean)
        ' Each recursion level has its own Try and creates its own sample controls, whose only use
        ' is to supply type names for the comparisons below.
        Try
            Dim txtBox As New C1.Win.C1Input.C1TextBox
            Dim nudBox As New C1.Win.C1Input.C1NumericEdit
            Dim fecBox As New C1.Win.C1Input.C1DateEdit
            Dim cmbBox As New System.Windows.Forms.ComboBox
            Dim lblBox As New System.Windows.Forms.Label
            Dim optBox As New System.Windows.Forms.RadioButton
            Dim chkBox As New System.Windows.Forms.CheckBox
            Dim dtmBox As New System.Windows.Forms.DateTimePicker
            Dim grbox As New System.Windows.Forms.GroupBox
            Dim btnBox As New System.Windows.Forms.Button
            Dim obj As Object
            ' Contenedor is late-bound and only needs a Controls collection, such as a form, panel
            ' or group box.
            For Each obj In Contenedor.Controls()
                ' Matching uses the exact run-time type name. A control whose type derives from
                ' one of the listed types matches no case and keeps its Tag, though its children
                ' are still visited below.
                Select Case obj.GetType.ToString
                    Case txtBox.GetType.ToString
                        ' Text boxes keep their Text as the stored value.
                        obj.Tag = obj.Text
                    Case nudBox.GetType.ToString
                        ' Numeric and date edits store their Value as is, whatever type Value
                        ' currently holds.
                        obj.Tag = obj.Value
                    Case fecBox.GetType.ToString
                        obj.Tag = obj.Value
                    Case cmbBox.GetType.ToString
                        ' Combo boxes store the selected item object itself, not its index or
                        ' display text; this is Nothing when nothing is selected.
                        obj.Tag = obj.SelectedItem
                    Case lblBox.GetType.ToString
                        ' Labels are only captured when the caller asks for them; otherwise their
                        ' existing Tag is left unchanged.
                        If IncluirLabels Then
                            obj.Tag = obj.Text
                        End If
                    Case chkBox.GetType.ToString
                        ' CheckState keeps all three states, including Indeterminate, rather than
                        ' a plain True or False.
                        obj.Tag = obj.CheckState
                    Case optBox.GetType.ToString
                        ' Radio buttons store a Boolean, so each button in a group records its own
                        ' checked state.
                        obj.Tag = obj.Checked
                    Case dtmBox.GetType.ToString
                        obj.Tag = obj.Value
                    Case btnBox.GetType.ToString
                        ' Buttons have their Tag reset to an empty string, overwriting whatever
                        ' Tag they held before.
                        obj.tag = ""
                End Select
                ' Recursion runs after the control's own case, for every control that has
                ' children. For example, a text box inside a group box inside the form is reached
                ' one call deeper than the group box, and the group box's own Tag is not changed
                ' because it has no case.
                If obj.Controls.count > 0 Then
                    ValuesToTag(obj, IncluirLabels)
                End If
            Next
        Catch ex As Exception
            ' Because every level wraps its errors, an error deep in the tree comes out wrapped
            ' once per level of nesting, with the original exception as the innermost
            ' InnerException.
            Throw New Exception("Error al tratar de pasar los valores al tag de los controles.", ex)
        End Try
    End Sub
End Class
