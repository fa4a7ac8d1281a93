' Handles the license-server client events and builds the main window's ribbon menu. When the
' license-server connection ends, the form looks for the product's registry key; if it is missing,
' the form shows a closing notice on the form's own thread and ends the process. Server messages
' can replace the SQL connection string or end the program when connections are refused.
' ConstruirMenu reads the logged-in user's menu rows, removes empty parent entries, and turns the
' remaining rows into ribbon tabs, groups, drop-downs, buttons and separators. It stores each
' created object back on its row, so a parent row must come before its children in row order.
Imports Torvavan.ConexionSQL
Imports Torvavan
Imports Janus.Windows.Ribbon
Imports Infragistics.Win.Misc
Imports Torvavan.TI.CalleRo
Imports System.Collections.Generic
Imports BelvoVio.cnfFrmFiltrarFechas
Imports ModuloCatalogos
Imports Microsoft.Office.Interop
Imports ServidorLicenciasDll
Imports Janus.Windows.UI.CommandBars
Imports Janus.Windows.UI.Dock
Imports ProyectoBase
Imports System.Runtime.InteropServices
Imports System.Windows.Automation

Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

#Region "Eventos Distribucion Software"

    ''' <summary>
    ''' Runs when the license-server connection ends. The process exits only when the product's
    ''' registry key cannot be opened; if the key is found, nothing happens. With
    ''' cerradoActualizacion set, the notice chosen by ActualizarSistema is shown first; otherwise
    ''' the program ends with no notice.
    ''' </summary>
    Private Sub ServidorLicencia_ConexionTerminada() Handles ServidorLicencia.ConexionTerminada
        Try
            Dim lRegistry32 As Microsoft.Win32.RegistryKey
            ' A 64-bit process (8-byte IntPtr) must name the Wow6432Node path explicitly to reach
            ' the same key that a 32-bit process sees at the plain path.
            If IntPtr.Size = 8 Then
                lRegistry32 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Else
                lRegistry32 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            End If
            If lRegistry32 Is Nothing Then
                If cerradoActualizacion = True Then
                    If ActualizarSistema = True Then
                        ' Invoke runs the notice on the thread that owns the form and waits for it
                        ' to return before End terminates the process; CrossAppDomainDelegate
                        ' serves only as a parameterless delegate type.
                        Me.Invoke(New CrossAppDomainDelegate(AddressOf mandarMensajeClientesActualizarSistema))
                        End
                    Else
                        Me.Invoke(New CrossAppDomainDelegate(AddressOf mandarMensajeActualizaCliente))
                        End
                    End If
                Else
                    End
                End If
            End If
        Catch ex As Exception
            ' Rewrapping keeps only the text of the caught exception, not its type or an
            ' InnerException.
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub mandarMensajeActualizaCliente()
        Try
            ' The notice has no buttons; the caller ends the process as soon as this returns.
            cnfFrmBase.mostrarMensaje("El sistema se va a cerrar por actualización del servidor de licencias." & vbNewLine & "Contacte a su administrador para mas información.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub mandarMensajeClientesActualizarSistema()
        Try
            cnfFrmBase.mostrarMensaje("El sistema se cerrará para actualizarse." & vbNewLine & "Contacte a su administrador para mas información.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reacts to messages pushed by the license server: a SQL message replaces the connection
    ''' string, a greeting needs nothing, and a refused connection shows the limit notice and
    ''' terminates the process. Any other message type is ignored.
    ''' </summary>
    Private Sub DatosRecibidos(ByVal mensaje As String, ByVal tipomensaje As ServidorLicenciasDll.MensajesClienteServidor.utiposMensajeServidor) Handles ServidorLicencia.DatosRecibidos
        Try
            Dim ctr As New Control
            Select Case tipomensaje
                Case MensajesClienteServidor.utiposMensajeServidor.EnviarCadenaSql
                    ' The server's text becomes conexionCadena exactly as received, replacing any
                    ' earlier value.
                    conexionCadena = mensaje
                Case MensajesClienteServidor.utiposMensajeServidor.EnviarSaludo

                Case MensajesClienteServidor.utiposMensajeServidor.ConexionDenegada
                    cnfFrmBase.mostrarMensaje("Limite de conexiones alcanzado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    End
            End Select
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the fixed connection-limit notice and then ends the program.
    ''' </summary>
    Private Sub mandarMensajeLicencia(ByVal mensaje As String)
        Try
            cnfFrmBase.mostrarMensaje("Limite de conexiones alcanzado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            End
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a license message in upper case with an OK button; esError only switches between the
    ''' error and information icon. A Nothing message fails at ToUpper and surfaces as the wrapped
    ''' exception.
    ''' </summary>
    Private Sub MensajeLicencia(ByVal mensaje As String, ByVal esError As Boolean)
        Try
            If esError = True Then
                cnfFrmBase.mostrarMensaje(mensaje.ToUpper, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            Else
                cnfFrmBase.mostrarMensaje(mensaje.ToUpper, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub
#End Region

#Region "Eventos Menu"

    ''' <summary>
    ''' Returns True once the ribbon is built from the user's menu rows, or False after telling the
    ''' user that the menu catalog does not exist. A user with no rights gets a notice, but still
    ''' receives the standard control-box and quick-access buttons and an enabled ribbon with no
    ''' menu items.
    ''' </summary>
    Friend Function ConstruirMenu() As Boolean
        Try
            Dim lClsMenu As New Torvavan.TI.CalleRo.Menu(lcnConexion)
            Dim lDTSMenu As New Torvavan.TI.CalleRo.MenuDS.MenuDataTable(), lMenuRawDropDowns As Torvavan.TI.CalleRo.MenuDS.MenuRow
            Dim lRwsSubMenu() As Torvavan.TI.CalleRo.MenuDS.MenuRow
            Dim lCtrBtbAsociated As Control
            Dim lParentButtonCommand As CommandBase
            Dim lboton As Janus.Windows.Ribbon.ButtonCommand
            Dim lDropDown As Janus.Windows.Ribbon.DropDownCommand
            Dim lSeparador As Janus.Windows.Ribbon.SeparatorCommand
            Dim lRwsMenus() As Torvavan.TI.CalleRo.MenuDS.MenuRow
            Dim lTabPage As Janus.Windows.Ribbon.RibbonTab
            Dim lgrp As RibbonGroup
            Dim lsizeFontTem As Double
            ' Key tips start at "A" (&H41); the control box gets "A", the first tab "B", and so
            ' on. After &HFF they start again at "A" instead of overflowing the Byte.
            Dim lLetter As Byte = &H41
            Dim lcont As Integer = 1, lContPerfiles As Integer

            Dim vUltimoNombreModulo As String = ""
            Dim vUltimoIdAplicacion As String = ""
            Dim ltemIdPMenu As Integer = 0
            Dim ltemIdFuncion As Integer = 0

            Dim vPrimeroDrop As Boolean = False
            Dim vPrimeroMenu As Boolean = False
            ' The eight standard buttons are created before the catalog check, so the fields hold
            ' new objects even when False is returned.
            btnNuevo = New ButtonCommand("Nuevo")
            btnGuardar = New ButtonCommand("Guardar")
            btnBuscar = New ButtonCommand("Buscar")
            btnEliminar = New ButtonCommand("Eliminar")
            btnCancelar = New ButtonCommand("Cancelar")
            btnImprimir = New ButtonCommand("Imprimir")
            btnCerrar = New ButtonCommand("Cerrar")
            btnSalir = New ButtonCommand("Salir")

            If lClsMenu.ExisteElMenu Then
                ' ObtenerMenu fills lDTSMenu with the rows for the logged-in user, who is passed
                ' by encrypted ID.
                lClsMenu.ObtenerMenu(lDTSMenu, 1, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                If lDTSMenu.Rows.Count = 0 Then
                    MessageBox.Show("El usuario no tiene asignado ningun derecho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                btnNuevo.Text = "Nuevo"
                btnNuevo.Shortcut = Shortcut.CtrlN
                btnGuardar.Text = "Guardar"
                btnGuardar.Shortcut = Shortcut.CtrlG
                btnBuscar.Text = "Buscar"
                btnBuscar.Shortcut = Shortcut.F3
                btnEliminar.Text = "Eliminar"
                btnEliminar.Shortcut = Shortcut.CtrlE
                btnCancelar.Text = "Cancelar"
                btnCancelar.Shortcut = Shortcut.CtrlC
                btnImprimir.Text = "Imprimir"
                btnImprimir.Shortcut = Shortcut.CtrlI
                btnCerrar.Text = "Cerrar"
                btnCerrar.Shortcut = Shortcut.CtrlX
                btnSalir.Text = "Salir"
                btnSalir.Shortcut = Shortcut.CtrlS


                rbtMenu.ControlBoxMenu.LeftPanelWidth = 200
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnNuevo)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnGuardar)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnBuscar)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnEliminar)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnCancelar)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnImprimir)
                rbtMenu.ControlBoxMenu.LeftCommands.Add(btnCerrar)
                rbtMenu.ControlBoxMenu.BottomCommands.Add(btnSalir)

                ' The same button objects appear both in the control-box menu and in the
                ' quick-access bar, except Cerrar and Salir, which appear only in the control box.
                rbtMenu.QuickAccessCommands.AddRange(New Janus.Windows.Ribbon.CommandBase() {btnNuevo, btnGuardar, btnBuscar, btnEliminar, btnCancelar, btnImprimir})
                ' ItemMenu holds, for each row, the ribbon object created for it: a tab's first
                ' group, a drop-down, a button or a separator. Child rows look up their parent row
                ' and add their command to this object.
                lDTSMenu.Columns.Add("ItemMenu", GetType(Object))

                rbtMenu.ControlBoxMenu.KeyTip = Chr(lLetter)
                lLetter = CByte(If(lLetter = &HFF, &H41, lLetter + 1))

                ' Parent entries below the top level that have no child rows are deleted, so no
                ' empty drop-down is built. Select skips deleted rows and the array is walked in
                ' reverse. When a nested parent follows its ancestor, it is therefore deleted
                ' first, and the ancestor then finds no current children and is deleted in the
                ' same pass.
                lRwsMenus = lDTSMenu.Select("EsMenuPadre = True And MenuPadre > 0")
                Array.Reverse(lRwsMenus)
                For Each vMenuRawDropDowns In lRwsMenus
                    lRwsSubMenu = lDTSMenu.Select("MenuPadre = " & vMenuRawDropDowns.IDMenu)
                    If lRwsSubMenu.Length = 0 Then
                        vMenuRawDropDowns.Delete()
                    End If
                Next
                ' AcceptChanges commits the deletions, so the pruned rows leave Rows and the loop
                ' below never reads a deleted row, whose fields would throw.
                lDTSMenu.AcceptChanges()

                For i As Integer = 0 To lDTSMenu.Rows.Count - 1

                    Dim lRwMenu As MenuDS.MenuRow = lDTSMenu.Rows(i)


                    ' Rows of the Configuraciones module get no ribbon item and use no key tip.
                    If lRwMenu.NombModulo <> "Configuraciones" Then

                        ' Level-1 rows become tabs. Deeper rows attach to the object stored on
                        ' their parent row, so the parent must appear earlier in row order.
                        ' Otherwise its ItemMenu is still empty and the late-bound Commands.add
                        ' call fails; a missing parent row makes lRwsMenus(0) throw.
                        If lRwMenu.NivelMenu = 1 Then
                            'Modulo 
                            'Crear Nueva Pestaña
                            Dim ntab As New RibbonTab()
                            ntab.Text = lRwMenu.NombMenu
                            ntab.ForegroundStyle.FontBold = True
                            rbtMenu.ItemRows = 3
                            rbtMenu.Tabs.Add(ntab)

                            'Creando el primer panel  
                            lgrp = New RibbonGroup()
                            lgrp.Text = Space(500)
                            ' Because lcont starts at 1, Tabs(lcont) is the tab just added only
                            ' when the ribbon already holds exactly one tab before the first
                            ' level-1 row; each new tab then advances lcont by one.
                            rbtMenu.Tabs(lcont).Groups.Add(lgrp)
                            rbtMenu.Tabs(lcont).KeyTip = Chr(lLetter)
                            lLetter = CByte(If(lLetter = &HFF, &H41, lLetter + 1))
                            lcont += 1
                            ' Children of a module row go into the tab's single group, not onto
                            ' the tab itself.
                            lRwMenu.Item("ItemMenu") = ntab.Groups(0)
                        ElseIf lRwMenu.NivelMenu > 1 And lRwMenu.EsMenuPadre = True And lRwMenu.EsSeparador = False Then
                            lDropDown = New Janus.Windows.Ribbon.DropDownCommand(lRwMenu.NombMenu, lRwMenu.NombMenu & Space(5))
                            lDropDown.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Small
                            ' One letter counter is shared by tabs, drop-downs and buttons in row
                            ' order, and separators take none. With rows tab, button, separator,
                            ' tab, the tips run B, C, D.
                            lDropDown.KeyTip = Chr(lLetter)
                            lLetter = CByte(If(lLetter = &HFF, &H41, lLetter + 1))
                            lRwsMenus = lDTSMenu.Select("IDMenu=" & lRwMenu.MenuPadre.ToString)
                            ' Tag carries the row's form, application, module and function as
                            ' key=value pairs, each followed by a pipe, for example
                            ' NombreForma=X|IDAplicacion=1|...|NombreFuncion=Y|.
                            lDropDown.Tag = "NombreForma=" & lRwMenu.NombForma & "|IDAplicacion=" & lRwMenu.IDAplicacion & "|NombreAplicacion=" & lRwMenu.NombreAplicacion & "|IDModulo=" & lRwMenu.IDModulo & "|NombreModulo=" & lRwMenu.NombModulo & "|IDFuncion=" & lRwMenu.IDFuncion & "|NombreFuncion=" & lRwMenu.NombFuncion & "|"
                            ' The drop-down is added to its parent's stored object and then stored
                            ' on its own row, so deeper rows can nest inside it.
                            lRwsMenus(0).Item("ItemMenu").Commands.add(lDropDown)
                            lRwMenu.Item("ItemMenu") = lDropDown

                        ElseIf lRwMenu.NivelMenu > 1 And lRwMenu.EsMenuPadre = False And lRwMenu.EsSeparador = False Then
                            lboton = New Janus.Windows.Ribbon.ButtonCommand(lRwMenu.NombMenu, lRwMenu.NombMenu & Space(5))
                            lboton.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.Small
                            lboton.KeyTip = Chr(lLetter)
                            lLetter = CByte(If(lLetter = &HFF, &H41, lLetter + 1))

                            lRwsMenus = lDTSMenu.Select("IDMenu=" & lRwMenu.MenuPadre.ToString)
                            ' Buttons get the same Tag layout as drop-downs.
                            lboton.Tag = "NombreForma=" & lRwMenu.NombForma & "|IDAplicacion=" & lRwMenu.IDAplicacion & "|NombreAplicacion=" & lRwMenu.NombreAplicacion & "|IDModulo=" & lRwMenu.IDModulo & "|NombreModulo=" & lRwMenu.NombModulo & "|IDFuncion=" & lRwMenu.IDFuncion & "|NombreFuncion=" & lRwMenu.NombFuncion & "|"

                            lRwsMenus(0).Item("ItemMenu").Commands.add(lboton)
                            lRwMenu.Item("ItemMenu") = lboton

                        ElseIf lRwMenu.EsSeparador = True Then

                            ' Reached for separator rows that are not at level 1, because a
                            ' level-1 row always becomes a tab first; rows at level 0 or below
                            ' that are not separators get no item.
                            lSeparador = New Janus.Windows.Ribbon.SeparatorCommand

                            lRwsMenus = lDTSMenu.Select("IDMenu=" & lRwMenu.MenuPadre.ToString)
                            lRwsMenus(0).Item("ItemMenu").Commands.add(lSeparador)

                            lRwMenu.Item("ItemMenu") = lSeparador
                        End If
                    End If


                    lRwMenu = Nothing
                Next

                ' The ribbon is enabled only after every row has been processed; an exception on
                ' any row skips this.
                rbtMenu.Enabled = True
                Return True 'Se contruyo el menu

            Else
                MessageBox.Show("No existe la estructura del menu, " & vbNewLine & "se mostrara la pantalla del rastreo para crear la estructura del menu.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False 'no existe el catalogo del menu
            End If
        Catch ex As Exception
            ' Unlike the license handlers, this wrap keeps the caught exception as InnerException.
            Throw New Exception("Error al tratar de contruir el muno nuevo", ex)
        End Try
    End Function

#End Region

End Class
