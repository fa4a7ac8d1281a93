''' <summary>
''' Shows a small dialog that the user closes with F9/OK or Escape/Cancel, and holds a
''' users-and-roles catalog object built from the connection it receives. Key presses are routed to
''' the same click handlers as the buttons. On first display the form places itself below the
''' owner's menu control. A helper sets up the users grid to show one locked, captioned column.
''' </summary>
Public Class segFrmCambioCajero


#Region " Variables "

    ''' <summary>
    ''' Created once in the constructor from the connection passed to the form.
    ''' </summary>
    Private lclsUsuarios As ModuloCatalogos.UsuariosRoles

#End Region

#Region " Constructor/Destructor "

    Public Sub New(ByVal cnx As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        Try
            InitializeComponent()
            ' Any failure is only shown to the user, so the form can still open with this field
            ' left as Nothing.
            lclsUsuarios = New ModuloCatalogos.UsuariosRoles(cnx)
        Catch ex As Exception
            cnfFrmBase.mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region " Eventos de la Forma "

    Private Sub segFrmCambioCajero_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.Escape
                    Me.btnCancelar_Click(btnCancelar, e)

                Case Keys.F9
                    ' F9 follows the button's Enabled state, so a disabled OK cannot be triggered
                    ' from the keyboard.
                    If btnF9OK.Enabled Then
                        Me.btnF9OK_Click(btnF9OK, e)
                    End If

            End Select
        Catch ex As Exception
            cnfFrmBase.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub segFrmCambioCajero_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' If the menu height is 100, Top becomes 100 - 6 + 70 = 164. This fails if there is no
            ' Owner or no control named rbtMenu.
            Me.Top = Me.Owner.Controls.Item("rbtMenu").Height - 6 + 70
            ' Centers the form in a 670-pixel span, so a width of 400 gives Left = 135.
            Me.Left = (670 - Me.Width) / 2
        Catch ex As Exception
            cnfFrmBase.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnF9OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9OK.Click
        Try

            ' Both buttons only close the form.
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Métodos de la Forma "

    ''' <summary>
    ''' Da formato al Grid de Consulta de Productos
    ''' </summary>
    Private Sub FormatoGridClientes()
        Try
            With grdUsuarios
                'determina las propiedades del grid
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                'oculta la columna de identificador
                .Splits(0).DisplayColumns(0).Visible = False
                'cambia los headers de las columnas
                .Columns(1).Caption = "Cliente"
                'Alineación de Encabezados de Columnas
                .Splits(0).DisplayColumns(1).Locked = True

                .Splits(0).DisplayColumns(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            End With
        Catch ex As Exception
            ' Wraps the error and throws it again, so the caller must handle it, unlike the event
            ' handlers, which display errors themselves.
            Throw New Exception("Error al tratar de dar formato al grid de consulta de productos", ex)
        End Try
    End Sub

#End Region

End Class
