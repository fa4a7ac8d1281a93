' Windows form for maintaining function records under an application and module picked in two
' cascading combo boxes, with the catalog objects all built on the connection given to the
' constructor. Typing an ID (or picking one through Buscar) and leaving the ID box loads the
' record through TraeDatos, and Guardar validates and saves it inside a transaction. The flag
' lComponentesInicializados ties these together: Limpiar sets it to True, meaning the form is
' empty and ready to load, and a successful load sets it to False, so that the next keystroke in
' the ID box clears the shown record.
Imports Torvavan.ConexionSQL
Public Class segFrmCatalgoFunciones
    Inherits Torvavan.TI.CalleRo.segFrmBase

    Private lAplicaciones As Aplicaciones
    Private lModulos As Modulos
    Private lFunciones As Funciones
    ''' <summary>
    ''' True after Limpiar or a failed load, False after a successful load; txtIDFuncion_Leave loads
    ''' only while it is True, and txtIDFuncion_TextChanged clears only while it is False.
    ''' </summary>
    Private lComponentesInicializados As Boolean

    ''' <summary>
    ''' Both settings are only passed through to lFunciones.ConsultaRapida to style the quick-lookup
    ''' grid rows.
    ''' </summary>
    Private lAplicaColorRenglonGrid As Boolean = False
    Private lBackColorRenglonAlternado As Color

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado)
        MyBase.New(cn, SegUsuarioLogueado)
        InitializeComponent()
        Try
            lAplicaciones = New Aplicaciones(cn)
            lModulos = New Modulos(cn)
            lFunciones = New Funciones(cn)
            ' Fills the module combo for the current application and clears the fields, so the
            ' form opens empty with the flag set to True.
            Me.Nuevo()
        Catch ex As Exception
            Throw New Exception("Problemas al instanciar el formulario.", ex)
        End Try
    End Sub


    Public Property prAplicarColorRenglonConsultaRapida() As Boolean
        Get
            Return lAplicaColorRenglonGrid
        End Get
        Set(ByVal value As Boolean)
            lAplicaColorRenglonGrid = value
        End Set
    End Property

    Public Property prBackColorRenglonConsultaRapida() As Color
        Get
            Return lBackColorRenglonAlternado
        End Get
        Set(ByVal value As Color)
            lBackColorRenglonAlternado = value
        End Set
    End Property



    Public Sub Buscar()
        Try
            Dim NomCtrl As String = Me.ActiveControl.Name
            ' Only acts when the ID box has focus; from any other control the call does nothing.
            If NomCtrl = txtIDFuncion.Name Then
                Dim idTemp As Integer = lFunciones.ConsultaRapida(cboAplicacion.SelectedValue, cboModulos.SelectedValue, lAplicaColorRenglonGrid, lBackColorRenglonAlternado)
                ' A result of 0 or less means nothing was picked, so the ID box is left as it was.
                If idTemp > 0 Then
                    txtIDFuncion.Value = idTemp
                    ' Moving focus forward raises txtIDFuncion.Leave, which is what actually loads
                    ' the picked record.
                    Me.ProcessTabKey(True)
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al buscar.", ex)
        End Try
    End Sub

    Public Function Guardar() As Boolean
        Try
            Dim Result As Boolean = False

            If Me.ValidaDatosGuardar = True Then
                ' Only the menu name and the menu flag are copied from the screen into lFunciones
                ' before saving.
                lFunciones.UpdateData(txtNombMenu.Text.Trim, chkElementoMenu.Checked)
                ' The transaction wraps just the save; any exception goes to the Catch, which
                ' rolls it back before rethrowing.
                lConexionSQL.BeginTran()
                Result = lFunciones.Guardar(False)
                lConexionSQL.CommitTran()
            End If

            ' When validation fails, Result stays False: no message is shown, the fields are kept
            ' and False is returned.
            If Result = True Then
                MessageBox.Show("Se guardo satisfactoriamente", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Nuevo()
            End If
            Return Result

        Catch ex As Exception
            lConexionSQL.RollbackTran()
            Throw New Exception("Error al intentar guardar en el catalogó.", ex)
        End Try
    End Function

    Public Sub Nuevo()
        Try
            cboAplicacion.Focus()
            ' Because cboAplicacion_SelectedIndexChanged calls Nuevo, changing the application
            ' refills the modules for the new application.
            lModulos.LlenaCombo(cboModulos, cboAplicacion.SelectedValue, True)
            txtIDFuncion.Value = ""
            Me.Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al en el procediemiento nuevo.", ex)
        End Try
    End Sub


    Public Sub Cancelar()

    End Sub

    Public Sub Eliminar()

    End Sub

    Public Sub Imprimir()

    End Sub

    Private Sub Limpiar()
        Try
            txtNombFuncion.Value = ""
            chkElementoMenu.Checked = False
            txtNombMenu.Value = ""
            txtNombForma.Value = ""
            ' Clears the catalog object's data along with the controls, then marks the form as
            ' ready for a new load.
            lFunciones.LimpiarDatos()
            lComponentesInicializados = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los controles.", ex)
        End Try
    End Sub


    Private Overloads Function TraeDatos(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer) As Boolean
        Try
            Dim vResult As Boolean = False
            ' The parameterless overload runs first; if it returns False, nothing is queried and
            ' lComponentesInicializados keeps its value.
            If TraeDatos() = False Then
                Return False
            End If

            lFunciones.FillData(IDAplicacion, IDModulo, IDFuncion)
            If lFunciones.HayDatos = True Then
                txtNombFuncion.Value = lFunciones.NombFuncion
                chkElementoMenu.Checked = lFunciones.EsElementoMenu
                txtNombMenu.Value = lFunciones.NombMenu
                txtNombForma.Value = lFunciones.NombForma
                vResult = True
            Else
                MessageBox.Show("No se encontro la información", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Found gives vResult True and the flag False, so leaving the box again won't reload,
            ' while typing in it clears the fields. Not found leaves the flag True so another ID
            ' can be tried.
            lComponentesInicializados = Not vResult
            Return vResult
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la informacion del catálogo de funciones", ex)
        End Try
    End Function


    Private Function ValidaDatosGuardar() As Boolean
        Try
            ' A menu name is required only while the box is checked; for example, checked with "
            ' " trims to length 0 and is rejected.
            If chkElementoMenu.Checked = True AndAlso txtNombMenu.Text.Trim.Length = 0 Then
                MessageBox.Show("Debe de capturar el nombre del menú", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información de la pantalla de captura", ex)
        End Try
    End Function


    Private Sub cboAplicacion_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAplicacion.GotFocus
        ' The application list is refilled on every focus, including the Focus call made inside
        ' Nuevo.
        lAplicaciones.LlenaCombo(cboAplicacion, True)
    End Sub


    Private Sub cboAplicacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAplicacion.SelectedIndexChanged
        Me.Nuevo()
    End Sub

    Private Sub cboModulos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModulos.GotFocus
        Try
            lModulos.LlenaCombo(cboModulos, cboAplicacion.SelectedValue, True)
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cboModulos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModulos.SelectedIndexChanged
        Try
            ' A new module invalidates any ID and loaded fields, so both are cleared.
            txtIDFuncion.Value = ""
            Me.Limpiar()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtIDFuncion_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDFuncion.Leave
        Try
            Dim txt As C1.Win.C1Input.C1TextBox = sender
            ' Loads only when an ID is typed and the function name is empty, that is, when no
            ' record is currently shown.
            If txt.Text.Trim.Length > 0 AndAlso txtNombFuncion.Text.Trim.Length = 0 Then
                If Me.lComponentesInicializados = True Then
                    ' txt.Text is converted to the Integer parameter, so non-numeric text throws
                    ' and ends up in the message box below.
                    If TraeDatos(cboAplicacion.SelectedValue, cboModulos.SelectedValue, txt.Text) = False Then
                        ' On a failed load the focus returns to the box and the ID is emptied for
                        ' another try.
                        txt.Focus()
                        txt.Text = ""
                    End If
                    txt.Select(0, txt.Text.Length)
                End If
            End If
            txt = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtIDFuncion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDFuncion.TextChanged
        Try
            ' Clears only on changes made while the box has focus and a record is shown; Limpiar
            ' sets the flag back to True, so only the first such change clears.
            If CType(sender, C1.Win.C1Input.C1TextBox).Focused AndAlso Not Me.lComponentesInicializados Then
                Me.Limpiar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkElementoMenu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkElementoMenu.CheckedChanged
        Try
            Dim chk As CheckBox = sender
            ' Menu name and form name, with their labels, are editable only while the menu box is
            ' checked.
            txtNombMenu.Enabled = chk.Checked
            lblNombMenu.Enabled = chk.Checked
            txtNombForma.Enabled = chk.Checked
            lblNombForma.Enabled = chk.Checked
            chk = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub segFrmCatalgoFunciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Enter moves to the next control and Escape to the previous one.
            If e.KeyCode = Keys.Enter Then
                Me.ProcessTabKey(True)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.ProcessTabKey(False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
