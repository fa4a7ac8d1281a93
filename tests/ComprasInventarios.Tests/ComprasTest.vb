Imports ModuloCompras
Imports Torvavan.ConexionSQL

''' <summary>
''' Captura de una compra tal como la arma la pantalla de compras, antes de guardarla (sin servidor).
''' </summary>
Public Class ComprasTest

    <Fact>
    Public Sub CapturaDeCompraLlenaElEncabezado()
        Dim compra As New Compras(New Conexion())
        Assert.False(compra.hayDatos)
        compra.addItem()
        compra(Compras.campo.folio) = "FAC-100"
        compra(Compras.campo.codigoSucursal) = 3
        compra(Compras.campo.codigoProveedor) = 45
        compra(Compras.campo.total) = 1000D
        compra(Compras.campo.importeOferta) = 50D
        compra(Compras.campo.importeFinanciero) = 20D
        compra(Compras.campo.tasaIVA) = 148.8D
        compra(Compras.campo.estado) = "V"
        compra(Compras.campo.tipoInventario) = "F"
        compra(Compras.campo.codigoProveedorAdicional) = "DISTRIBUIDORA"
        compra.prCOmprasDetDT.AddComprasDetDTRow("", 3, 7, 1, "7501", "PRODUCTO", 12D, 0D, 12D, 12D, 100D, 10D, 10D, 5D, 5D, 1, 16D, 13.6D)

        Assert.True(compra.hayDatos)
        Dim cab As ComprasDS.ComprasCabDTRow = CType(compra.ldtGeneral, ComprasDS.ComprasCabDTDataTable)(0)
        Assert.Equal("FAC-100", cab.documento)
        Assert.Equal(1000D, cab.subTotal)
        Assert.Equal(148.8D, cab.importeIVA)
        Assert.Equal("V", cab.estatus)
        Assert.Equal("F", cab.tipoCompra)
        Assert.Equal("DISTRIBUIDORA", cab.nombreProveedor)
        ' El saldo del proveedor que escribe el guardado: subtotal - oferta - financiero + IVA.
        Assert.Equal(1078.8D, cab.subTotal - cab.importeOferta - cab.importeFinanciero + cab.importeIVA)
        Assert.Equal(DataRowState.Added, cab.RowState)
        Assert.Equal(1, compra.prCOmprasDetDT.Rows.Count)
    End Sub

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
