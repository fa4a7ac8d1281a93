Imports ModuloCompras
Imports Torvavan.ConexionSQL

''' <summary>
''' Captura de una compra tal como la arma la pantalla de compras, sin servidor.
''' </summary>
Public Class ComprasTest

    <Fact>
    Public Sub LimpiarDatosVaciaCompraDetalleYNotaDeCredito()
        Dim compra As New Compras(New Conexion())
        compra.addItem()
        compra.prCOmprasDetDT.AddComprasDetDTRow("", 1, 7, 1, "7501", "PRODUCTO", 1D, 0D, 1D, 1D, 10D, 0D, 0D, 0D, 0D, 1, 16D, 1.6D)
        compra.pclsBonificacionesNC.addItem()
        Dim detalleAnterior = compra.prCOmprasDetDT

        compra.limpiarDatos()

        Assert.False(compra.hayDatos)
        Assert.Equal(0, compra.prCOmprasDetDT.Rows.Count)
        Assert.NotSame(detalleAnterior, compra.prCOmprasDetDT)
        Assert.False(compra.pclsBonificacionesNC.hayDatos)
        ' Sin encabezado, leer un campo falla con el error de la propiedad.
        Dim ex = Assert.Throws(Of Exception)(Function() compra(Compras.campo.documento))
        Assert.Equal("Error al tratar de leer la propiedad.", ex.Message)
    End Sub

End Class
