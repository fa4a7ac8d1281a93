Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports BelvoVio
Imports Torvavan.ConexionSQL

''' <summary>
''' La pantalla de configuración general (cnfFrmConfiguracionGeneral) como la abre el botón del menú, con la
''' configuración 1 y el Administrador que entró; se teclea en ella como un usuario. Cada prueba borra lo que
''' agregó a los catálogos.
''' </summary>
Public Class ConfiguracionGeneralTest

    Private Const BF As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance

    ''' <summary>Abre la pantalla sobre el menú armado sin su constructor, contesta sus mensajes y la cierra.</summary>
    Private Shared Sub EnLaPantalla(ByVal cn As Conexion, ByVal prueba As Action(Of cnfFrmConfiguracionGeneral, List(Of String)))
        Dim cnf As New ModuloCatalogos.ConfiguracionGeneral(cn)
        cnf.FillData(1)
        cnf.prUsuarioLogueado = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, "torvavan")
        Assert.True(cnf.prUsuarioLogueado.Loguear("Administrador", "<password_admin>", 1))
        Dim menu As mdiFrmMenu = CType(FormatterServices.GetUninitializedObject(GetType(mdiFrmMenu)), mdiFrmMenu)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(menu, Nothing)
        GetType(mdiFrmMenu).GetMethod("InitializeComponent", BF).Invoke(menu, Nothing)
        Dim mensajes As New List(Of String)
        Dim contestador As New Timer With {.Interval = 100}
        AddHandler contestador.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                             If TypeOf f Is cnfFrmMensajes AndAlso f.Visible Then
                                                 mensajes.Add(String.Join(" ", f.Controls.Cast(Of Control).Where(Function(c) Not TypeOf c Is ButtonBase).Select(Function(c) c.Text)))
                                                 f.DialogResult = DialogResult.OK
                                                 f.Close()
                                             End If
                                         Next
                                     End Sub
        Try
            contestador.Start()
            menu.Show()
            Dim forma As Form = Nothing
            Assert.True(New Instanciador().Instanciar(forma, "cnfFrmConfiguracionGeneral", New Object() {cn, cnf}, menu))
            Application.DoEvents()
            prueba(CType(forma, cnfFrmConfiguracionGeneral), mensajes)
        Finally
            contestador.Stop()
            menu.Dispose()
        End Try
    End Sub

    Private Shared Function Miembro(ByVal f As Form, ByVal nombre As String) As Object
        Dim campo As FieldInfo = GetType(cnfFrmConfiguracionGeneral).GetField(nombre, BF)
        If campo IsNot Nothing Then Return campo.GetValue(f)
        Return GetType(cnfFrmConfiguracionGeneral).GetProperty(nombre, BF).GetValue(f)
    End Function

    ''' <summary>Limpia lo que agregó la prueba; @gasto es el primer gasto de prueba.</summary>
    Private Shared Sub Ejecutar(ByVal sentencia As String, ByVal gasto As Integer)
        Using c As New SqlClient.SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            c.Open()
            Using cmd As New SqlClient.SqlCommand(sentencia, c)
                cmd.Parameters.AddWithValue("@gasto", gasto)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Shared Sub Llamar(ByVal f As Form, ByVal metodo As String, ParamArray args() As Object)
        GetType(cnfFrmConfiguracionGeneral).GetMethod(metodo, BF).Invoke(f, args)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' En la configuración de gastos del mes cada monto se escribe en su renglón y Enter pasa al siguiente:
    ''' dos montos quedan en los dos primeros gastos, ninguno se salta un renglón.
    ''' </summary>
    <Fact>
    Public Sub LosMontosDeGastosConEnterVanUnoPorRenglon()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim lConfiguracion As New ModuloCatalogos.ConfiguracionGeneral(cn)
        Dim ldtGastos As New ModuloCatalogos.ConfiguracionGeneralDS.catalagoGastosDTDataTable
        lConfiguracion.FillDataCatalagoGastos(ldtGastos)
        Dim liGasto As Integer = ldtGastos.Rows.Count + 951
        Try
            For i As Integer = 0 To 2
                ldtGastos.AddcatalagoGastosDTRow(liGasto + i, "GASTO DE PRUEBA " & i, 0)
            Next
            lConfiguracion.AfectaBDCatalagoGastos(ldtGastos)
            EnLaPantalla(cn, Sub(f, mensajes)
                                 ' Personalizar Ventas, pestaña de gastos, año 2031 y Buscar
                                 Llamar(f, "MuestraBotonSeleccionado", 3)
                                 CType(Miembro(f, "TabControl1"), TabControl).SelectedIndex = 2
                                 Llamar(f, "btnConfiguracionGastos_Click", Nothing, EventArgs.Empty)
                                 CType(Miembro(f, "txtAnoConfiguracionGastos"), C1.Win.C1Input.C1TextBox).Value = "2031"
                                 Llamar(f, "btnConfiguracionGastosBuscar_Click", Nothing, EventArgs.Empty)
                                 Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = CType(Miembro(f, "grdConfiguracionGastos"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                                 Dim montos As DataTable = CType(Miembro(f, "ConfiguracionGeneralDS"), ModuloCatalogos.ConfiguracionGeneralDS).configuracionGastosDT
                                 Dim renglones As List(Of DataRow) = montos.Rows.Cast(Of DataRow).Where(Function(r) CInt(r("idGasto")) >= liGasto).ToList()
                                 Assert.Equal(3, renglones.Count)
                                 grd.Focus()
                                 grd.Row = montos.Rows.IndexOf(renglones(0))
                                 grd.Col = 5
                                 ' Como en la rejilla de C1, Enter llega a la rejilla (PreviewKeyDown y KeyDown) con el monto en edición
                                 For Each monto As String In {"11", "22"}
                                     grd.EditActive = True
                                     grd.EditingControl.Text = monto
                                     GetType(Control).GetMethod("OnPreviewKeyDown", BF).Invoke(grd, {New PreviewKeyDownEventArgs(Keys.Enter)})
                                     GetType(C1.Win.C1TrueDBGrid.C1TrueDBGrid).GetMethod("OnKeyDown", BF).Invoke(grd, {New KeyEventArgs(Keys.Enter)})
                                     Application.DoEvents()
                                 Next
                                 Assert.Equal({11.0, 22.0, 0.0}, renglones.Select(Function(r) CDbl(r("monto"))).ToArray())
                                 Assert.Equal(montos.Rows.IndexOf(renglones(2)), grd.Row)
                                 Assert.Empty(mensajes)
                             End Sub)
        Finally
            Ejecutar("DELETE FROM cnfConfiguracionGastosCnf WHERE idGasto >= @gasto", liGasto)
            Ejecutar("DELETE FROM cnfCatalagoGastosCat WHERE idGasto >= @gasto", liGasto)
        End Try
    End Sub

    ''' <summary>
    ''' En las interfaces con mayoristas el proveedor se busca con parte de su nombre, el signo ? y lo que filtra
    ''' la lista; Enter toma el proveedor del renglón de la lista.
    ''' </summary>
    <Fact>
    Public Sub ElProveedorDeLasInterfacesSeEligeConParteDelNombreYLaLista()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Try
            cn.ExecScalar("INSERT INTO catProveedoresCat (codigoProveedor, nombreProveedor, estatus) VALUES (9851, 'PROVEEDOR CNF ZETA', 'A')")
            EnLaPantalla(cn, Sub(f, mensajes)
                                 Llamar(f, "MuestraBotonSeleccionado", 9)
                                 Dim caja As C1.Win.C1Input.C1TextBox = CType(Miembro(f, "txtNombreProveedor"), C1.Win.C1Input.C1TextBox)
                                 caja.Focus()
                                 caja.Text = "PROV"
                                 GetType(Control).GetMethod("OnKeyPress", BF).Invoke(caja, {New KeyPressEventArgs("?"c)})
                                 caja.Text = "PROV?CNF ZETA"
                                 Application.DoEvents()
                                 GetType(Control).GetMethod("OnPreviewKeyDown", BF).Invoke(caja, {New PreviewKeyDownEventArgs(Keys.Enter)})
                                 Application.DoEvents()
                                 Assert.Empty(mensajes)
                                 Assert.Equal(9851, CInt(Miembro(f, "lCodigoProveedor")))
                                 Assert.Equal("PROVEEDOR CNF ZETA", caja.Text)
                             End Sub)
        Finally
            cn.ExecScalar("DELETE FROM catProveedoresCat WHERE codigoProveedor = 9851")
        End Try
    End Sub

    ''' <summary>
    ''' En el layout de cambio de precios cada renglón lleva sus dos límites o ninguno: la rejilla vacía y la
    ''' llena pasan la validación; un renglón con sólo el límite Del no.
    ''' </summary>
    <Fact>
    Public Sub LosLimitesDelLayoutDeCambioDePreciosVanEnPares()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        EnLaPantalla(cn, Sub(f, mensajes)
                             Llamar(f, "MuestraBotonSeleccionado", 9)
                             Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = CType(Miembro(f, "grdCambioPrecios"), C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                             Assert.True(f.ValidaGridsLayOuts())
                             For lRenglon As Integer = 0 To 2
                                 grd(lRenglon, 2) = "00" & (lRenglon + 1)
                                 grd(lRenglon, 3) = "01" & (lRenglon + 1)
                             Next
                             Assert.True(f.ValidaGridsLayOuts())
                             grd(2, 3) = ""
                             Assert.False(f.ValidaGridsLayOuts())
                         End Sub)
    End Sub

    ''' <summary>
    ''' Sin layout guardado para el proveedor, escribir sólo el primer límite del primer renglón de la rejilla de un
    ''' layout (cambio de precios, precios y ofertas de pedido, facturas, catálogo, notas de crédito) es un cambio.
    ''' </summary>
    <Theory>
    <InlineData(1, "grdCambioPrecios")>
    <InlineData(2, "grdPreciosPedido")>
    <InlineData(3, "grdOfertasPedido")>
    <InlineData(4, "grdFacturas")>
    <InlineData(5, "grdCatalogo")>
    <InlineData(6, "grdNotasCreditoRecip")>
    Public Sub ElPrimerLimiteDeUnLayoutNuevoEsUnCambio(ByVal opcion As Integer, ByVal rejilla As String)
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        EnLaPantalla(cn, Sub(f, mensajes)
                             Llamar(f, "MuestraBotonSeleccionado", 9)
                             GetType(cnfFrmConfiguracionGeneral).GetField("lCodigoProveedor", BF).SetValue(f, 9853)
                             CType(Miembro(f, rejilla), C1.Win.C1TrueDBGrid.C1TrueDBGrid)(0, 2) = "001"
                             Assert.True(CBool(GetType(cnfFrmConfiguracionGeneral).GetMethod("fnValidaCambiosGrids", BF).Invoke(f, New Object() {9853, CShort(opcion)})))
                         End Sub)
    End Sub

    ''' <summary>
    ''' En los datos de la farmacia, al salir del código postal se llenan las colonias del código escrito: con otro
    ''' código salen las suyas, y al regresar al código con que abrió la pantalla vuelven las de ese código.
    ''' </summary>
    <Fact>
    Public Sub RegresarAlCodigoPostalCargadoVuelveALlenarSusColonias()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim anterior As Object = Nothing
        Using c As New SqlClient.SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            c.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT codigoPostal FROM catSucursalesCat WHERE codigoSucursal = 1", c)
            anterior = cmd.ExecuteScalar()
            cmd.CommandText = "UPDATE catSucursalesCat SET codigoPostal = '99801' WHERE codigoSucursal = 1"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO catColoniasCPCat (codigoPais, codigoEstado, codigoMunicipio, codigoPostal, colonia) VALUES " &
                              "(484, 0, '0', '99801', 'COLONIA CNF UNO'), (484, 0, '0', '99802', 'COLONIA CNF DOS')"
            cmd.ExecuteNonQuery()
        End Using
        Try
            EnLaPantalla(cn, Sub(f, mensajes)
                                 Dim cp As C1.Win.C1Input.C1TextBox = CType(Miembro(f, "txtCodigoPostal"), C1.Win.C1Input.C1TextBox)
                                 Dim colonias As DataTable = CType(Miembro(f, "ldtColonias"), DataTable)
                                 Assert.Equal("99801", cp.Text)
                                 For Each codigo As String In {"99802", "99801"}
                                     cp.Value = codigo
                                     Llamar(f, "txtCodigoPostal_Validating", cp, New System.ComponentModel.CancelEventArgs())
                                     Assert.Equal({If(codigo = "99801", "COLONIA CNF UNO", "COLONIA CNF DOS")}, colonias.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("colonia"))).ToArray())
                                 Next
                             End Sub)
        Finally
            Using c As New SqlClient.SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
                c.Open()
                Dim cmd As New SqlClient.SqlCommand("UPDATE catSucursalesCat SET codigoPostal = @cp WHERE codigoSucursal = 1", c)
                cmd.Parameters.AddWithValue("@cp", If(anterior, DBNull.Value))
                cmd.ExecuteNonQuery()
                cmd.CommandText = "DELETE FROM catColoniasCPCat WHERE codigoPostal IN ('99801', '99802')"
                cmd.ExecuteNonQuery()
            End Using
        End Try
    End Sub

End Class
