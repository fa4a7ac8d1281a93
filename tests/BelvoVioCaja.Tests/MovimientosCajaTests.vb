Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' Las pantallas de ingresos y retiros de caja contra el suplente de SQL Server (la base de db/): se
''' escribe el importe y las observaciones, se oprime OK (F9) y el movimiento queda en
''' venMovimientosCaja con el cajero que entró. Los mensajes de la pantalla se contestan solos.
''' </summary>
<Collection("Pantallas")>
Public Class MovimientosCajaTests
    Implements IDisposable

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
    Private ReadOnly observaciones As String = "PRUEBA PANTALLA " & (Now.Ticks Mod 1000000000).ToString
    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents contestador As New Timer With {.Interval = 200}

    Public Sub Dispose() Implements IDisposable.Dispose
        contestador.Stop()
        cn.ExecCmd("DELETE FROM venMovimientosCaja WHERE observaciones = '" & observaciones & "'").Close()
        cn.Conection.Close()
    End Sub

    ''' <summary>Cierra los mensajes que la pantalla abre (cnfFrmMensajes) y anota su texto.</summary>
    Private Sub contestador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles contestador.Tick
        ContestarMensajes(mensajes)
    End Sub

    ''' <summary>Escribe el movimiento en la pantalla y oprime OK; da el importe que quedó grabado.</summary>
    Private Function Capturar(ByVal clase As String, ByVal importe As String) As Double
        Dim tipo As Type = GetType(BelvoVio.cnfFrmBase).Assembly.GetType("BelvoVio." & clase)
        Dim f As Form = CType(Activator.CreateInstance(tipo, cn, cnf), Form)
        f.Show()
        Application.DoEvents()
        Dim txtImporte As Control = CType(Miembro(f, "txtImporteAbonar"), Control)
        txtImporte.GetType().GetProperty("Value").SetValue(txtImporte, importe)
        CType(Miembro(f, "txtObservaciones"), Control).Text = observaciones
        contestador.Start()
        Oprimir(f, "btnF9OK")
        contestador.Stop()
        f.Close()
        Dim dt As New DataTable
        Using rd = cn.ExecCmd("SELECT tipoMovimiento, importe, codigoUsuario FROM venMovimientosCaja WHERE observaciones = '" & observaciones & "'")
            dt.Load(rd)
        End Using
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(cnf.prUsuarioLogueado.IDUsuarioCifrado, dt.Rows(0)("codigoUsuario").ToString)
        Return CDbl(dt.Rows(0)("importe")) * If(dt.Rows(0)("tipoMovimiento").ToString = "I", 1, -1)
    End Function

    <Fact>
    Public Sub IngresoDeCajaSeGrabaComoIngreso()
        Assert.Equal(250.0, Capturar("cajFrmIngresosCaja", "250"))
        Assert.Contains(mensajes, Function(m) m.Contains("satisfactoriamente") OrElse m.Contains("registrado"))
    End Sub

    <Fact>
    Public Sub RetiroDeCajaSeGrabaComoEgreso()
        Assert.Equal(-120.5, Capturar("cajFrmRetirosCaja", "120.50"))
    End Sub

End Class
