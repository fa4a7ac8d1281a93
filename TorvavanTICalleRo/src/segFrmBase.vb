''' <summary>
''' A Windows Forms base window, built on frmBase, that keeps a header bar and a main group box
''' sized to the window and ties the standard menu flags to the logged-in user's rights. The
''' constructor stores the connection and user, and AsignaItemSeguridad fills ItemSeguridad, whose
''' NombreFuncion drives every rights lookup. Each time the window is activated, MenuActivar reloads
''' rights for the stored application id and sets each menu flag from them. Deactivation can clear
''' those flags through MenuInactivar. Derived forms call TraeDatos to check the query right before
''' loading data.
''' </summary>
Public Class segFrmBase
    Inherits frmBase
    ''' <summary>
    ''' Holds the application, module, function and form names; NombreFuncion is the key passed to
    ''' every Derecho_Operacion call below, so it must be filled before rights are checked.
    ''' </summary>
    Public lItemSeguridad As ItemSeguridad
    ''' <summary>
    ''' The connection and the user are set only by the constructor; with the parameterless
    ''' constructor both stay Nothing and the activation handlers skip all menu work.
    ''' </summary>
    Friend lConexionSQL As Torvavan.ConexionSQL.Conexion
    Friend lSegUsuarioLogueado As UsuarioLogueado
    Private lTagAdicional As String
    ''' <summary>
    ''' Application id from the last MenuActivar call; it starts at 0 and Activated reuses it on
    ''' every activation.
    ''' </summary>
    Friend lAplicacion As Integer
    ''' <summary>
    ''' Last flag passed to MenuActivar; its default False means the first activation runs the
    ''' per-operation checks.
    ''' </summary>
    Private lActivarDerechos As Boolean
#Region "Metodo Constructor"
    ''' <summary>
    ''' InitializeComponent must run first so the picture boxes and group box exist before they are
    ''' positioned; only the references passed in are stored.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Sub New(ByRef ConexionSQL As Torvavan.ConexionSQL.Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado)
        MyBase.New()
        Try
            InitializeComponent()

            lItemSeguridad = New ItemSeguridad
            picBaseLogo.Location = New System.Drawing.Point(0, 0)
            ' The bar is sized before the group box because the group's height is computed from
            ' the bar's height.
            CalculaDimenciones_picBaseCabecero()
            CalculaDimenciones_grpBaseGeneral()


            lConexionSQL = ConexionSQL
            lSegUsuarioLogueado = SegUsuarioLogueado

        Catch excep As Exception
            Throw New Exception("Error al tratar de instanciar la forma base de seguridad.", excep)
        End Try
    End Sub
    'Constructor del diseñador y de las formas derivadas, sin conexión ni usuario
    Public Sub New()
        ' Passing Nothing for both leaves the form usable in the designer, since Activated and
        ' Deactivate test the user before touching rights.
        Me.New(Nothing, Nothing)
    End Sub
#End Region
#Region "Operaciones del Cuadro de Dialogo"
    ''' <summary>
    ''' Reapplies rights on every activation with the stored application id and flag; errors are
    ''' shown in a message box because an event handler has no caller to catch them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Overridable Sub segFrmBase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not (lSegUsuarioLogueado Is Nothing) Then
                Me.MenuActivar(lAplicacion, lActivarDerechos)
            End If
        Catch excep As Exception
            System.Windows.Forms.MessageBox.Show(excep.ToString(), Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the menu flags only when the last MenuActivar call used False; otherwise
    ''' MenuInactivar leaves them untouched.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub segFrmBase_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            If Not (lSegUsuarioLogueado Is Nothing) Then
                Me.MenuInactivar(lActivarDerechos)
            End If
        Catch excep As Exception
            System.Windows.Forms.MessageBox.Show(excep.ToString(), Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Both layouts are recomputed in the same order as in the constructor, bar first.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub segFrmBase_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            CalculaDimenciones_picBaseCabecero()
            CalculaDimenciones_grpBaseGeneral()
        Catch excep As Exception
            System.Windows.Forms.MessageBox.Show(excep.ToString(), Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Setting the group's size inside this handler can raise Resize again, but the nested call
    ''' computes the same values from the form's size.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub grpBaseGeneral_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpBaseGeneral.Resize
        Try
            CalculaDimenciones_grpBaseGeneral()
        Catch excep As Exception
            System.Windows.Forms.MessageBox.Show(excep.ToString(), Application.ProductName, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Returns the same instance held in lItemSeguridad, so setting its members through this
    ''' property changes the field's object.
    ''' </summary>
    Public ReadOnly Property ItemSeguridad() As ItemSeguridad
        Get
            Return lItemSeguridad
        End Get
    End Property
    Public Property imgBaseLogo() As Drawing.Image
        Get
            Return picBaseLogo.Image
        End Get
        Set(ByVal Value As Drawing.Image)
            picBaseLogo.Image = Value
        End Set
    End Property
    Public Property imgBaseBarra() As Drawing.Image
        Get
            Return picBaseBarra.Image
        End Get
        Set(ByVal Value As Drawing.Image)
            picBaseBarra.Image = Value
        End Set
    End Property
    Public Property TagAdicional() As String
        Get
            Return lTagAdicional
        End Get
        Set(ByVal Valor As String)
            lTagAdicional = Valor
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Splits Datos into four parts through clsMenu.SepararItemSeguridad, one per DatosItem value.
    ''' It must run before MenuActivar or TraeDatos, which read NombreFuncion. A failure, including
    ''' a null clsMenu, is rethrown wrapped.
    ''' </summary>
    Public Overloads Sub AsignaItemSeguridad(ByVal Datos As String, ByVal clsMenu As Menu)
        Try
            With ItemSeguridad
                .NombreAplicacion = clsMenu.SepararItemSeguridad(Torvavan.TI.CalleRo.Menu.DatosItem.NombreAplicacion, Datos)
                .NombreModulo = clsMenu.SepararItemSeguridad(Torvavan.TI.CalleRo.Menu.DatosItem.NombreModulo, Datos)
                .NombreFuncion = clsMenu.SepararItemSeguridad(Torvavan.TI.CalleRo.Menu.DatosItem.NombreFuncion, Datos)
                .NombreForma = clsMenu.SepararItemSeguridad(Torvavan.TI.CalleRo.Menu.DatosItem.NombreForma, Datos)
            End With
        Catch excep As Exception
            Throw New Exception("Error al tratar de asignar el item de seguridad.", excep)
        End Try
    End Sub
#Region "Metodos"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub CalculaDimenciones_picBaseCabecero()
        Try
            ' Stretches the bar across the full form width while keeping its designed height.
            With picBaseBarra
                .Location = New System.Drawing.Point(0, 0)
                .Size = New System.Drawing.Size(Me.Size.Width, .Size.Height)
            End With
        Catch excep As Exception
            Throw New Exception("Error al tratar de redimencionar el control generico picBaseCabecero.", excep)
        End Try
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> Private Sub CalculaDimenciones_grpBaseGeneral()
        Try
            With grpBaseGeneral
                ' Example: a form of 800 by 600 with a 40-pixel bar gives a group of 785 by 520 at
                ' (3, 42).
                .Location = New System.Drawing.Point(3, 42)
                .Size = New System.Drawing.Size(Me.Size.Width - 15, Me.Size.Height - picBaseBarra.Size.Height - 40)
            End With
        Catch excep As Exception
            Throw New Exception("Error al tratar de redimencionar el control generico grpBaseGeneral.", excep)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the id and refreshes the user's rights with Derechos(True, id) before any query. When
    ''' the flag is False, each of six operations is checked twice, once for the toolbar flag and
    ''' once for the file-menu flag. Each flag becomes True whenever a right exists at all, even if
    ''' it is not DerPermi. When the flag is True, no menu flag is changed here.
    ''' </summary>
    Public Sub MenuActivar(ByVal IDAplicacion As Integer, Optional ByVal activarFuncionesEstandar As Boolean = True)
        Try
            lAplicacion = IDAplicacion
            Me.lSegUsuarioLogueado.Derechos(True, Me.lAplicacion)
            If Not activarFuncionesEstandar Then
                Me.EstatusmnNuevo = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
            , Me.ItemSeguridad.NombreFuncion, C_OperacionNuevo _
            , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnGuardar = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                        , Me.ItemSeguridad.NombreFuncion, C_OperacionGuardar _
                        , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnConsultaRapida = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionBuscar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnEliminar = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionEliminar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnCancelar = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionCancelar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnImprimir = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionImprimir _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                ' Close is always enabled, whatever the rights.
                Me.EstatusmnCerrar = True
                Me.EstatusmnNuevoFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                            , Me.ItemSeguridad.NombreFuncion, C_OperacionNuevo _
                            , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnGuardarFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionGuardar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnConsultaRapidaFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionBuscar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnEliminarFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionEliminar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnCancelarFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionCancelar _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnImprimirFileMenu = (Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad _
                    , Me.ItemSeguridad.NombreFuncion, C_OperacionImprimir _
                    , False, False) <> segClaseBase.Derecho.DerNoExiste)
                Me.EstatusmnCerrarFileMenu = True
            End If
            ' Recorded last, so an exception above leaves the previous flag in place for the next
            ' activation and deactivation.
            lActivarDerechos = activarFuncionesEstandar
        Catch excep As Exception
            Throw New Exception("Error al tratar de activar el menu estandar.", excep)
        End Try
    End Sub
    ''' <summary>
    ''' With False, all fourteen flags are cleared, including Close. With True, nothing changes,
    ''' matching MenuActivar, which leaves the flags alone in that case.
    ''' </summary>
    Public Sub MenuInactivar(Optional ByVal activarFuncionesEstandar As Boolean = True)
        Try
            If Not activarFuncionesEstandar Then
                Me.EstatusmnNuevo = False
                Me.EstatusmnGuardar = False
                Me.EstatusmnConsultaRapida = False
                Me.EstatusmnEliminar = False
                Me.EstatusmnCancelar = False
                Me.EstatusmnImprimir = False
                Me.EstatusmnCerrar = False
                Me.EstatusmnNuevoFileMenu = False
                Me.EstatusmnGuardarFileMenu = False
                Me.EstatusmnConsultaRapidaFileMenu = False
                Me.EstatusmnEliminarFileMenu = False
                Me.EstatusmnCancelarFileMenu = False
                Me.EstatusmnImprimirFileMenu = False
                Me.EstatusmnCerrarFileMenu = False
            End If
        Catch excep As Exception
            Throw New Exception("Error al tratar de inactivar el menu estandar.", excep)
        End Try
    End Sub
#End Region
#Region "Metodos Base SQL"
    ''' <summary>
    ''' Returns True only when the consult right is exactly DerPermi, which is stricter than the
    ''' menu test. Otherwise it shows the user's login in a message and returns False. If there is
    ''' no logged-in user, the call fails and the error is rethrown wrapped.
    ''' </summary>
    Friend Function TraeDatos() As Boolean
        Try
            If Me.lSegUsuarioLogueado.Derecho_Operacion(C_ModuloSeguridad, Me.ItemSeguridad.NombreFuncion _
                    , C_OperacionConsultar, True, False) = segClaseBase.Derecho.DerPermi Then
                Return True
            Else
                System.Windows.Forms.MessageBox.Show("El usuario " + Me.lSegUsuarioLogueado.LogIn + " no tiene derecho a la operación consultar.", Application.ProductName, Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        Catch excep As Exception
            Throw New Exception("Error al tratar de consultar los datos", excep)
        End Try
    End Function
#End Region
End Class
