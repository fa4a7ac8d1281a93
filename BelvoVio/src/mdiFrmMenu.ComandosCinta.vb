' Routes each ribbon command to the active MDI child or opens a security form named in the
' command's Tag. Nuevo and Cerrar go straight to the active child. Guardar, Buscar, Cancelar,
' Eliminar and Imprimir first ask the logged-in user's rights for the child's module and function.
' Any other command reads a form name from its Tag, looks for an open child with that Name and
' records it in lformaGeneral. A form is then created through lCreaInstancia and styled case by
' case, and every failure ends in one error message box.
Imports Torvavan.TI.CalleRo.segClaseBase

Imports ModuloCatalogos
Imports Torvavan.ConexionSQL
Imports ModuloVentas
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Windows.Forms
Imports ProyectoBase


Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every ribbon button, so the Key of the clicked command decides the action
    ''' and the Tag carries data only for form-opening commands.
    ''' </summary>
    Private Sub rbtMenu_CommandClick(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles rbtMenu.CommandClick
        Try
            ' Built on the shared connection, this helper is used only in Case Else, to split the
            ' Tag and to hand the security item to the new form.
            Dim lsegClaseMenu As New Torvavan.TI.CalleRo.Menu(lcnConexion)
            ' Typed as Object so calls such as Guardar or ItemSeguridad bind at run time. A child
            ' without that member raises an exception that the Catch below reports.
            Dim lfrmMDI As Object = Me.ActiveMdiChild
            Dim lbEncontroFormulario As Boolean

            ' Leaves only when all three hold: no active child, not Salir, and no Tag. With no
            ' child but a Tag, the command still reaches Case Else to open a form.
            If lfrmMDI Is Nothing And Not e.Command.Key = btnSalir.Key And e.Command.Tag Is Nothing Then
                Exit Sub
            End If

            ' VB Select Case never falls through, so each Exit Select below only ends its case
            ' early and changes nothing.
            Select Case e.Command.Key
                Case btnNuevo.Key
                    ' Nuevo has no permission check, unlike Guardar through Imprimir.
                    lfrmMDI.Nuevo()
                    Exit Select
                Case btnGuardar.Key
                    Dim lderechoGuardar As Derecho

                    ' The child's ItemSeguridad supplies module and function, and the operation
                    ' name is a literal. A child whose item gives module M and function F asks for
                    ' M, F and "Guardar".
                    lderechoGuardar = lClsConfiguracionGeneral.prUsuarioLogueado.Derecho_Operacion(lfrmMDI.ItemSeguridad.NombreModulo,
                                                                                                   lfrmMDI.ItemSeguridad.NombreFuncion,
                                                                                                   "Guardar", True, False)

                    ' Only DerPermi runs the operation. DerDeneg and DerIndet both show the
                    ' refusal; any other value returned does nothing and shows nothing.
                    If lderechoGuardar = Derecho.DerPermi Then
                        lfrmMDI.Guardar()
                    ElseIf lderechoGuardar = Derecho.DerDeneg Or lderechoGuardar = Derecho.DerIndet Then
                        MessageBox.Show("El usuario " & lClsConfiguracionGeneral.prUsuarioLogueado.LogIn &
                                        " No tiene derecho a la operación Guardar.",
                                        Application.ProductName,
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If

                    Exit Select
                Case btnBuscar.Key
                    Dim lderechoBuscar As Derecho

                    ' Same check as Guardar, with "Buscar" as the operation name.
                    lderechoBuscar = lClsConfiguracionGeneral.prUsuarioLogueado.Derecho_Operacion(lfrmMDI.ItemSeguridad.NombreModulo,
                                                                                                  lfrmMDI.ItemSeguridad.NombreFuncion,
                                                                                                  "Buscar", True, False)

                    If lderechoBuscar = Derecho.DerPermi Then
                        lfrmMDI.Buscar()
                    ElseIf lderechoBuscar = Derecho.DerDeneg Or lderechoBuscar = Derecho.DerIndet Then
                        MessageBox.Show("El usuario " & lClsConfiguracionGeneral.prUsuarioLogueado.LogIn &
                                        " No tiene derecho a la operación Buscar.",
                                        Application.ProductName,
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If

                    Exit Select
                Case btnCancelar.Key
                    Dim lderechoCancelar As Derecho

                    ' Same check as Guardar, with "Cancelar" as the operation name.
                    lderechoCancelar = lClsConfiguracionGeneral.prUsuarioLogueado.Derecho_Operacion(lfrmMDI.ItemSeguridad.NombreModulo,
                                                                                                    lfrmMDI.ItemSeguridad.NombreFuncion,
                                                                                                    "Cancelar", True, False)

                    If lderechoCancelar = Derecho.DerPermi Then
                        lfrmMDI.Cancelar()
                    ElseIf lderechoCancelar = Derecho.DerDeneg Or lderechoCancelar = Derecho.DerIndet Then
                        MessageBox.Show("El usuario " & lClsConfiguracionGeneral.prUsuarioLogueado.LogIn &
                                        " No tiene derecho a la operación Cancelar.",
                                        Application.ProductName,
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If

                    Exit Select
                Case btnEliminar.Key
                    Dim lderechoEliminar As Derecho

                    ' Same check as Guardar, with "Eliminar" as the operation name.
                    lderechoEliminar = lClsConfiguracionGeneral.prUsuarioLogueado.Derecho_Operacion(lfrmMDI.ItemSeguridad.NombreModulo,
                                                                                                    lfrmMDI.ItemSeguridad.NombreFuncion,
                                                                                                    "Eliminar", True, False)

                    If lderechoEliminar = Derecho.DerPermi Then
                        lfrmMDI.Eliminar()
                    ElseIf lderechoEliminar = Derecho.DerDeneg Or lderechoEliminar = Derecho.DerIndet Then
                        MessageBox.Show("El usuario " & lClsConfiguracionGeneral.prUsuarioLogueado.LogIn &
                                        " No tiene derecho a la operación Eliminar.",
                                        Application.ProductName,
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If

                    Exit Select
                Case btnImprimir.Key
                    Dim lderechoImprimir As Derecho

                    ' Same check as Guardar, with "Imprimir" as the operation name.
                    lderechoImprimir = lClsConfiguracionGeneral.prUsuarioLogueado.Derecho_Operacion(lfrmMDI.ItemSeguridad.NombreModulo,
                                                                                                    lfrmMDI.ItemSeguridad.NombreFuncion,
                                                                                                    "Imprimir", True, False)

                    If lderechoImprimir = Derecho.DerPermi Then
                        lfrmMDI.Imprimir()
                    ElseIf lderechoImprimir = Derecho.DerDeneg Or lderechoImprimir = Derecho.DerIndet Then
                        MessageBox.Show("El usuario " & lClsConfiguracionGeneral.prUsuarioLogueado.LogIn &
                                        " No tiene derecho a la operación Imprimir.",
                                        Application.ProductName,
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If

                    Exit Select
                Case btnCerrar.Key
                    ' Cerrar, like Nuevo, goes to the child with no rights lookup.
                    lfrmMDI.Cerrar()
                    Exit Select
                Case btnSalir.Key
                    Dim dr As New DialogResult

                    ' Button2 (No) is the default, so pressing Enter at the prompt keeps the
                    ' application open.
                    dr = MessageBox.Show(" ¿Desea salir del sistema? ", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If dr = Windows.Forms.DialogResult.Yes Then
                        ' Closes the MDI parent, which also closes the open child forms.
                        Me.Close()
                    End If
                Case Else
                    Dim lClsDataCripto As New Torvavan.TI.CalleRo.DataCripto("torvavan")
                    Dim lmFormularioNuevo As String
                    Dim lform As Object

                    ' Runs on every form-opening command, before the Tag is read.
                    lClsConfiguracionGeneral.prUsuarioLogueado.Derechos(True, cnfFrmBase.pcIDAplicacion)
                    ' The Tag string carries several parts. NombreForma is the form name, and it must
                    ' equal both a Case below and the Name of the form once it is open.
                    lmFormularioNuevo = lsegClaseMenu.SepararItemSeguridad(Torvavan.TI.CalleRo.Menu.DatosItem.NombreForma, CType(e.Command.Tag, String))

                    ' Cleared first so a match from an earlier command cannot leak into this one.
                    lbEncontroFormulario = False
                    ' Names compare with plain string equality, which is case-sensitive by
                    ' default. A child named "segFrmCambioContraseña" matches that Tag value only
                    ' if the spelling and case agree exactly.
                    For Each lform In Me.MdiChildren
                        If lform.name = lmFormularioNuevo Then
                            lbEncontroFormulario = True
                            lformaGeneral = lform
                            Exit For
                        End If
                    Next

                    ' Redundant with the reset above, but it leaves lformaGeneral as Nothing
                    ' whenever no open child matched. The field is shared state and keeps its
                    ' value after the handler returns.
                    If Not lbEncontroFormulario Then
                        lformaGeneral = Nothing
                    End If

                    ' A form name that matches no Case opens nothing and shows no message.
                    Select Case lmFormularioNuevo
                        Case "segFrmAsignaDerechos"
                            ' Each case passes the namespace, its own field, the form name, an
                            ' argument array and this form. The arrays differ in count and order
                            ' from form to form, so an array must follow what its target form
                            ' takes.
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmAsignaDerechos, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado, "torvavan", Drawing.Color.LightSteelBlue}, Me)
                            With lsegFrmAsignaDerechos
                                ' TagAdicional keeps the raw Tag, and AsignaItemSeguridad gives
                                ' the form the security item that the button checks later read
                                ' through ItemSeguridad.
                                .TagAdicional = CType(e.Command.Tag, String)
                                .AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                                ' The second argument to MenuActivar is False here. Only
                                ' segFrmCambioContraseña and segFrmConfiguracionConexionBD pass
                                ' True.
                                .MenuActivar(1, False)
                                .prAplicarColorRenglonConsultaRapida = True
                                .prBackColorRenglonConsultaRapida = Drawing.Color.Pink

                                ' Takes its icon and back color from lfrmBase, which no other case
                                ' does.
                                .Icon = Me.lfrmBase.Icon
                                .BackColor = Me.lfrmBase.BackColor

                                ' This form keeps its bar, and the logo is pinned to the top-left
                                ' over it and resized to the bar's height.
                                .picBaseLogo.Location = New System.Drawing.Point(0, 0)
                                .picBaseLogo.BringToFront()
                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, .picBaseBarra.Size.Height)
                            End With

                        Case "segFrmAsignaUsuarioRol"
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmAsignaUsuarioRol, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado, "torvavan", Drawing.Color.LightSteelBlue}, Me)
                            lsegFrmAsignaUsuarioRol.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmAsignaUsuarioRol.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmAsignaUsuarioRol.MenuActivar(1, False)
                            lsegFrmAsignaUsuarioRol.prAplicarColorRenglonConsultaRapida = True
                            With lsegFrmAsignaUsuarioRol
                                ' From here the bar and logo are flattened to zero height and
                                ' moved to Top 1000, out of the visible area.
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .picBaseBarra.Top = 1000

                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, 0)
                                .picBaseLogo.Top = 1000

                                ' The form shrinks by 40 while the group rises by 42, so a group
                                ' at Top 90 ends at 48. The same adjustment recurs in the cases
                                ' below.
                                .Height -= 40
                                .grpBaseGeneral.Top -= (40 + 2)

                            End With

                        Case "segFrmCambioContraseña"
                            ' No color argument here, unlike the two cases above.
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmCambioContraseña, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado, "torvavan"}, Me)
                            lsegFrmCambioContraseña.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmCambioContraseña.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmCambioContraseña.MenuActivar(1, True)
                            With lsegFrmCambioContraseña
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .picBaseBarra.Top = 1000

                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, 0)
                                .picBaseLogo.Top = 1000

                                .Height -= 40
                                .grpBaseGeneral.Top -= (40 + 2)
                            End With

                        Case "segFrmCatalgoFunciones"
                            ' Gets only the connection and the user, with no name string.
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmCatalgoFunciones, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado}, Me)
                            lsegFrmCatalgoFunciones.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmCatalgoFunciones.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmCatalgoFunciones.MenuActivar(1, False)
                            lsegFrmCatalgoFunciones.prAplicarColorRenglonConsultaRapida = True
                            With lsegFrmCatalgoFunciones
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .picBaseBarra.Top = 1000

                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, 0)
                                .picBaseLogo.Top = 1000

                                .Height -= 40
                                .grpBaseGeneral.Top -= (40 + 2)
                            End With

                        Case "segFrmCatalogoUsuariosRoles"
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmCatalogoUsuariosRoles, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado, "torvavan"}, Me)
                            lsegFrmCatalogoUsuariosRoles.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmCatalogoUsuariosRoles.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmCatalogoUsuariosRoles.MenuActivar(1, False)
                            lsegFrmCatalogoUsuariosRoles.prAplicarColorRenglonConsultaRapida = True
                            With lsegFrmCatalogoUsuariosRoles
                                ' Only the bar is flattened and the logo stays. The tab control
                                ' and the form height both move by 42: a form 500 high becomes
                                ' 458.
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .tabUsuarios.Top -= (40 + 2)
                                .Size = New Size(.Width, .Height - (40 + 2))
                            End With

                        Case "segFrmConfiguracionConexionBD"
                            '-Ruta relativa a las conexiones
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmConfiguracionConexionBD, lmFormularioNuevo, New Object() {Torvavan.TI.CalleRo.ArchivoCifrado.UbicacionArchivosConexion.UAC_RutaFija, lsPathArchivosConexion, "torvavan", True, lClsConfiguracionGeneral.prUsuarioLogueado, lcnConexion}, Me)
                            lsegFrmConfiguracionConexionBD.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmConfiguracionConexionBD.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmConfiguracionConexionBD.MenuActivar(1, True)

                            With lsegFrmConfiguracionConexionBD
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .picBaseBarra.Top = 1000

                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, 0)
                                .picBaseLogo.Top = 1000

                                .Height -= 40
                                .grpBaseGeneral.Top -= (40 + 2)
                            End With

                        Case "segFrmRastreoInformacion"
                            lCreaInstancia.Instanciar("Torvavan.TI.CalleRo", lsegFrmRastreoInformacion, lmFormularioNuevo, New Object() {lcnConexion, lClsConfiguracionGeneral.prUsuarioLogueado}, Me)
                            ' Registers the forms to trace before the security item is assigned.
                            agregarFormulariosRastreo(lsegFrmRastreoInformacion)
                            lsegFrmRastreoInformacion.TagAdicional = CType(e.Command.Tag, String)
                            lsegFrmRastreoInformacion.AsignaItemSeguridad(CType(e.Command.Tag, String), lsegClaseMenu)
                            lsegFrmRastreoInformacion.MenuActivar(1, False)
                            With lsegFrmRastreoInformacion
                                .picBaseBarra.Size = New Size(.picBaseBarra.Width, 0)
                                .picBaseBarra.Top = 1000

                                .picBaseLogo.Size = New Size(.picBaseLogo.Width, 0)
                                .picBaseLogo.Top = 1000

                                .Height -= 40
                                .grpBaseGeneral.Top -= (40 + 2)

                            End With

                    End Select

            End Select

        Catch ex As Exception
            ' Catches every exception from the handler, including late-binding and rights lookups.
            ' It shows the full ToString and does not rethrow, so the ribbon stays usable.
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
