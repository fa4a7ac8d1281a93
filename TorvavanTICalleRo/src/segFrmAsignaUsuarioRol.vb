' A form that loads one user or role by its ID, shows its login and name, and lists in a grid the
' records assigned to it, then saves that list inside a database transaction. Leaving the ID box
' calls TraeDatos, which fills the UsuariosRoles object and the dataset table; Guardar hands that
' same table back to UsuariosRoles. The flag lComponentesInicializados gates lookups: Limpiar sets
' it True, the Leave handler always resets it to False, and TextChanged clears the form only while
' it is False. So typing a new ID after a load wipes the old data before the next lookup.
Imports Torvavan.ConexionSQL

Public Class segFrmAsignaUsuarioRol
    Inherits segFrmBase
#Region "Declaraciones"
    ''' <summary>
    ''' Holds the loaded record (HayDatos, LogIn, NombUsuario, Rol) and performs the lookup, quick
    ''' search and save calls.
    ''' </summary>
    Private lUsuario As UsuariosRoles
    ''' <summary>
    ''' True means the form is cleared and ready: the Leave handler may run a lookup, and
    ''' TextChanged will not clear again.
    ''' </summary>
    Private lComponentesInicializados As Boolean
    Private lbAlternatingRows As Boolean
    Private lcColorAlternating As System.Drawing.Color
    Private lAplicaColorRenglonGrid As Boolean = False
    Private lBackColorRenglonAlternado As System.Drawing.Color
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Chains to the three-argument constructor, so the form is already cleared, then paints the
    ''' grid's even rows with the given color.
    ''' </summary>
    Public Sub New(ByRef cn As Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado, ByVal passkey As String, ByVal cColorAlternating As System.Drawing.Color)
        Me.New(cn, SegUsuarioLogueado, passkey)
        Try
            lbAlternatingRows = True
            lcColorAlternating = cColorAlternating
            grdDetalle.AlternatingRows = True
            grdDetalle.EvenRowStyle.BackColor = lcColorAlternating
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Asignación de usuario-rol.", ex)
        End Try
    End Sub

    Public Sub New(ByRef cn As Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado, ByVal passkey As String)
        MyBase.New(cn, SegUsuarioLogueado)
        Try
            InitializeComponent()
            lUsuario = New UsuariosRoles(cn, passkey)
            Me.Nuevo()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Asignación de usuario-rol.", ex)
        End Try
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' Passed to ConsultaRapida in Buscar together with prBackColorRenglonConsultaRapida to color
    ''' the quick-search rows.
    ''' </summary>
    Public Property prAplicarColorRenglonConsultaRapida() As Boolean
        Get
            Return lAplicaColorRenglonGrid
        End Get
        Set(ByVal Value As Boolean)
            lAplicaColorRenglonGrid = Value
        End Set
    End Property

    Public Property prBackColorRenglonConsultaRapida() As System.Drawing.Color
        Get
            Return lBackColorRenglonAlternado
        End Get
        Set(ByVal Value As System.Drawing.Color)
            lBackColorRenglonAlternado = Value
        End Set
    End Property
#End Region

#Region "Métodos"
    Public Sub Buscar()
        Try
            Dim Id As Integer
            ' The quick search runs only when the ID box has focus; it is ignored from any other
            ' control.
            If Me.ActiveControl.Name = txtIDUsuario.Name Then
                ' A result above zero is taken as a chosen ID, and zero or less leaves the box
                ' untouched. Tabbing away afterwards fires the Leave handler, which loads the
                ' record.
                Id = lUsuario.ConsultaRapida(lAplicaColorRenglonGrid, lBackColorRenglonAlternado)
                If Id > 0 Then
                    Me.txtIDUsuario.Value = Id
                    Me.ProcessTabKey(True)
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al buscar.", ex)
        End Try
    End Sub

    Public Sub Nuevo()
        Try
            ' Focus comes first so the user can type at once. Limpiar runs last, so the flag ends
            ' True and the next Leave may load.
            Me.txtIDUsuario.Focus()
            Me.txtIDUsuario.Value = ""
            Me.Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al en el procediemiento nuevo.", ex)
        End Try
    End Sub

    Public Function Guardar() As Boolean
        Try
            Dim lResultado As Boolean = False

            ' Rows marked deleted, such as the Administrador row removed in TraeDatos, drop out of
            ' the table here, before validation and the save.
            dsUsuarioRolDS.UsuariosAsignadosDecifrados.AcceptChanges()
            If Me.ValidaDatosGuardar Then
                ' The save runs between BeginTran and CommitTran; any exception reaches the Catch,
                ' which rolls back. The form then resets only after a successful commit.
                lConexionSQL.BeginTran()
                lUsuario.GuardarUsuariosAsignados(dsUsuarioRolDS.UsuariosAsignadosDecifrados, False)
                lConexionSQL.CommitTran()
                lResultado = True
                MessageBox.Show("Se guardo satisfactoriamente", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Nuevo()
            End If

            Return lResultado

        Catch ex As Exception
            lConexionSQL.RollbackTran()
            Throw New Exception("Error al intentar guardar los usuarios/roles asignados.", ex)
        End Try
    End Function

    Public Sub Cancelar()

    End Sub

    Public Sub Eliminar()

    End Sub

    Public Sub Imprimir()

    End Sub
#End Region

#Region "Métodos Privados"
    Private Sub Limpiar()
        Try
            lUsuario.LimpiarDatos()
            Me.txtLogIn.Value = ""
            Me.txtNombUsuario.Value = ""
            dsUsuarioRolDS.UsuariosAsignadosDecifrados.Rows.Clear()

            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los controles.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The parameterless TraeDatos overload must return True first, or nothing is queried. A True
    ''' result means the record was found and shown.
    ''' </summary>
    Private Overloads Function TraeDatos(ByVal IDUsuario As Integer) As Boolean
        Try
            Dim lResultado As Boolean = False

            If TraeDatos() Then
            Else
                Return False
            End If

            lUsuario.FillData(IDUsuario)

            If lUsuario.HayDatos Then
                ' The Administrador login cannot take assignments, so the form is reset and the
                ' lookup reports failure.
                If lUsuario.LogIn = "Administrador" Then
                    MessageBox.Show("No es posible asignar a un rol al usuario Administrador.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Nuevo()
                    Return False
                Else
                    lUsuario.TraeUsuariosAsignados(dsUsuarioRolDS.UsuariosAsignadosDecifrados)
                End If

                'Eliminamos del dataset al usuario Administrador
                For Each ldUsuariosAsignados As UsuarioRolDS.UsuariosAsignadosDecifradosRow In dsUsuarioRolDS.UsuariosAsignadosDecifrados
                    If ldUsuariosAsignados.LogIn = "Administrador" Then
                        ldUsuariosAsignados.Delete()
                        Exit For
                    End If
                Next

                Me.txtLogIn.Value = lUsuario.LogIn
                Me.txtNombUsuario.Value = lUsuario.NombUsuario

                ' The Rol flag of the loaded record decides the grid layout. If set, the login
                ' column is hidden, the name column is captioned "Rol" and column 2 "Login".
                ' Otherwise login is shown, the name column reads "Nombre" and column 1 reads
                ' "Rol".
                If lUsuario.Rol = True Then
                    Me.grdDetalle.Splits(0).DisplayColumns(dsUsuarioRolDS.UsuariosAsignadosDecifrados.LogInColumn.ColumnName).Visible = False
                    grdDetalle.Columns(dsUsuarioRolDS.UsuariosAsignadosDecifrados.NombUsuarioColumn.ColumnName).Caption = "Rol"
                    grdDetalle.Columns(2).Caption = "Login"
                Else
                    Me.grdDetalle.Splits(0).DisplayColumns(dsUsuarioRolDS.UsuariosAsignadosDecifrados.LogInColumn.ColumnName).Visible = True
                    grdDetalle.Columns(dsUsuarioRolDS.UsuariosAsignadosDecifrados.NombUsuarioColumn.ColumnName).Caption = "Nombre"
                    grdDetalle.Columns(1).Caption = "Rol"
                End If

                lResultado = True
            Else
                MessageBox.Show("No se encontro la información", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' From the Leave handler this value is replaced by its Finally block, which always
            ' sets False.
            lComponentesInicializados = Not (lResultado)

            Return lResultado

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la informacion del catálogo de funciones", ex)
        End Try
    End Function

    Private Function ValidaDatosGuardar() As Boolean
        Try

            ' Saving needs a record loaded by TraeDatos; the assignment rows themselves are not
            ' checked.
            If Not lUsuario.HayDatos Then
                MessageBox.Show("Debe de capturar un usuario/rol valido.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información de la pantalla de captura", ex)
        End Try
    End Function

    Private Sub txtIDUsuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.Leave
        Try
            Dim ltexbox As C1.Win.C1Input.C1TextBox = CType(sender, C1.Win.C1Input.C1TextBox)
            ' A lookup happens only when the box has text, the login box is still empty (no record
            ' shown) and the form was cleared since the last lookup.
            If ltexbox.Text.Trim.Length > 0 AndAlso Me.txtLogIn.Text.Trim.Length = 0 AndAlso lComponentesInicializados Then
                ' The text is converted implicitly to Integer, and text that cannot convert throws
                ' into the Catch below. On a failed lookup the box is emptied and keeps focus.
                If Not TraeDatos(ltexbox.Text) Then
                    ltexbox.Focus()
                    ltexbox.Text = ""
                End If
                ltexbox.Select(0, ltexbox.Text.Length)
            End If
            ltexbox = Nothing

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString, System.Windows.Forms.Application.ProductName, _
                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        Finally
            ' Resetting here makes a later edit of the ID (TextChanged while focused) clear the
            ' form before another lookup can run.
            lComponentesInicializados = False
        End Try
    End Sub

    Private Sub txtIDUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.TextChanged
        Try
            ' Only user typing (box focused) after a lookup clears the form. Programmatic changes
            ' while another control has focus leave the data alone.
            If CType(sender, C1.Win.C1Input.C1TextBox).Focused AndAlso Not lComponentesInicializados Then
                Me.Limpiar()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString, System.Windows.Forms.Application.ProductName, _
                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub segFrmAsignaUsuarioRol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Enter moves focus forward like Tab, which also triggers the ID lookup on leaving;
            ' Escape moves focus backward.
            If e.KeyCode = Keys.Enter Then
                Me.ProcessTabKey(True)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.ProcessTabKey(False)
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.ToString, System.Windows.Forms.Application.ProductName, _
                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
   
End Class
