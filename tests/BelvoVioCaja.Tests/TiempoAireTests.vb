Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' La recarga de tiempo aire (cajFrmVentasTiempoAire) con PagaTodo en la configuración: la pantalla mide 880 × 575
''' (cnfFrmBase) y el total de la venta queda dentro de ella, también con la fuente que sustituye aquí a Arial. Las
''' pantallas de la caja se prueban una a la vez (las formas de Mono no se crean a la par en dos hilos).
''' </summary>
<Collection("Pantallas")>
Public Class TiempoAireTests

    <Fact>
    Public Sub ElTotalDeLaRecargaSeVeDentroDeLaPantalla()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
        cnf.prVentaTAEPagatodo = True
        Dim f As New BelvoVio.cajFrmVentasTiempoAire(cn, cnf)
        Try
            f.Show()
            Application.DoEvents()
            Dim total As Control = f.Controls.Find("lblImporteTotalVenta", True).Single()
            Assert.Equal("$ 0.00", total.Text)
            Assert.True(f.ClientRectangle.Contains(f.RectangleToClient(total.RectangleToScreen(total.ClientRectangle))), "total en " & total.Bounds.ToString & ", pantalla de " & f.ClientSize.ToString)
        Finally
            f.Close()
            cn.Conection.Close()
        End Try
    End Sub

End Class
