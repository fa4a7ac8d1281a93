Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports BelvoVio

''' <summary>
''' La ventana principal (mdiFrmMenu) armada sin su constructor, que es la compuerta de licencia: la forma
''' base y su InitializeComponent. Las pantallas se abren como hijas en su área MDI.
''' </summary>
Public Class MenuPrincipalTest

    Private Shared Function MenuSinConstructor() As mdiFrmMenu
        Dim menu As mdiFrmMenu = CType(FormatterServices.GetUninitializedObject(GetType(mdiFrmMenu)), mdiFrmMenu)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(menu, Nothing)
        GetType(mdiFrmMenu).GetMethod("InitializeComponent", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(menu, Nothing)
        Return menu
    End Function

    <Fact>
    Public Sub ElAreaMDIDelMenuTieneTamañoAlMostrarse()
        Dim menu As mdiFrmMenu = MenuSinConstructor()
        Try
            menu.Show()
            Application.DoEvents()
            Dim area As MdiClient = menu.Controls.OfType(Of MdiClient)().Single()
            Assert.True(area.Width > 200 AndAlso area.Height > 200, "área MDI de " & area.Size.ToString)
        Finally
            menu.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' La publicidad, que el menú abre al entrar, con sólo una imagen ya vencida termina de abrirse con la imagen por
    ''' omisión en lugar de volver a recorrer las imágenes sin fin.
    ''' </summary>
    <Fact>
    Public Sub LaPublicidadSinImagenesVigentesTerminaDeAbrirse()
        Dim cn As New Torvavan.ConexionSQL.Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim png As New IO.MemoryStream
        Using imagen As New Drawing.Bitmap(4, 4)
            imagen.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim mostrada As Drawing.Image = Nothing
        Dim errorAlAbrir As Exception = Nothing
        Dim hilo As New Threading.Thread(Sub()
                                             Try
                                                 Using publicidad As New cnfFrmPublicidad(New Torvavan.ConexionSQL.Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente"))
                                                     mostrada = CType(publicidad.Controls.Find("picPublicidad", True)(0), PictureBox).Image
                                                 End Using
                                             Catch ex As Exception
                                                 errorAlAbrir = ex
                                             End Try
                                         End Sub)
        With cn.Command
            .CommandText = "dbo.upICnfFotosPublicidad"
            .CommandType = CommandType.StoredProcedure
            .Parameters.Clear()
            .Parameters.Add("@nombreFoto", SqlDbType.VarChar, 50).Value = "PRUEBA|5|20200101"
            .Parameters.Add("@foto", SqlDbType.Image).Value = png.ToArray()
        End With
        cn.ExecSPNonQuery()
        Try
            hilo.SetApartmentState(Threading.ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
            Assert.True(hilo.Join(30000), "la publicidad sigue abriéndose después de 30 s")
            Assert.Null(errorAlAbrir)
            Assert.NotNull(mostrada)
        Finally
            With cn.Command
                .CommandText = "dbo.upECnfFotosPublicidad"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .Parameters.Add("@nombreFoto", SqlDbType.VarChar, 50).Value = "PRUEBA|5|20200101"
                .Parameters.Add("@opcion", SqlDbType.TinyInt).Value = 2
            End With
            cn.ExecSPNonQuery()
            cn.Conection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' La barra de opciones generales, que el menú abre como hija, se pone debajo de las pantallas de 880 × 575
    ''' (su Load toma el alto de cnfFrmBase), no encima de su parte de abajo, y mide como ellas lo de su diseño
    ''' (880 × 50) con sus nueve botones dentro: el último, «Saldos por Pagar», abre su pantalla.
    ''' </summary>
    <Fact>
    Public Sub LaBarraDeOpcionesQuedaDebajoDeLasPantallas()
        Dim menu As mdiFrmMenu = MenuSinConstructor()
        Dim cn As New Torvavan.ConexionSQL.Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim cnf As New ModuloCatalogos.ConfiguracionGeneral(cn)
        cnf.FillData(1)
        Try
            menu.Show()
            Application.DoEvents()
            Dim barra As Form = Nothing
            Assert.True(New Instanciador().Instanciar(barra, "cnfFrmOpcionesGenerales", New Object() {cn, cnf}, menu))
            Assert.Equal(575, barra.Top)
            Assert.Equal(New Drawing.Size(880, 50), barra.Size)
            Assert.All(barra.Controls.OfType(Of Button)(), Sub(b) Assert.True(barra.ClientRectangle.Contains(b.Bounds), b.Name & " en " & b.Bounds.ToString))
            CType(barra, cnfFrmOpcionesGenerales).HabilitarInhabilitarOpciones(True)
            CType(barra.Controls("btnConsultaSaldosProveedores"), Button).PerformClick()
            Assert.Contains(menu.MdiChildren, Function(f) TypeOf f Is comFrmConsultaSaldosProveedores)
        Finally
            menu.Dispose()
            cn.Conection.Close()
        End Try
    End Sub

End Class
