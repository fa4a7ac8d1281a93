Imports Torvavan.ConexionSQL

''' <summary>
''' Reglas de captura de ClaseBase que usan las pantallas de venta y no necesitan servidor.
''' </summary>
Public Class ClaseBaseTest

    Private ReadOnly base As New ClaseBase(New Conexion())

    <Fact>
    Public Sub ObtieneValoresSeparaCantidadDescuentoYCodigo()
        base.ObtieneValores("1.257*ABC123", 2)
        Assert.Equal(1.26, base.prCantidad)
        Assert.Equal("ABC123", base.prCodigoRelacionado)
        Assert.Equal(0.0, base.prPrecio)
        base.ObtieneValores("15%7501", 2)
        Assert.Equal(15.0, base.prPorcentajeDescuento)
        Assert.Equal("7501", base.prCodigoRelacionado)
    End Sub

    <Fact>
    Public Sub CantidadRespetaEnterosYDecimales()
        ' Un dígito más en la parte entera se rechaza; en la decimal, hasta Decimales.
        Assert.Equal("", base.Cantidad("12", Keys.D1, 2, 2, 2))
        Assert.Equal(ChrW(Keys.D1).ToString, base.Cantidad("1", Keys.D1, 2, 2, 1))
        Assert.Equal("", base.Cantidad("1.25", Keys.D1, 2, 2, 4))
        ' El punto (Keys.Delete = 46) no se acepta sin decimales ni dos veces.
        Assert.Equal("", base.Cantidad("1", Keys.Delete, 2, 0, 1))
        Assert.Equal("", base.Cantidad("1.2", Keys.Delete, 2, 2, 3))
    End Sub

    <Fact>
    Public Sub CampoNumericoDescartaLetrasDelEvento()
        ' Como lo llaman las pantallas: con el evento KeyPress y sin caracteres adicionales.
        Dim letra As New KeyPressEventArgs("a"c)
        base.CampoNumerico(letra)
        Assert.Equal(ChrW(0), letra.KeyChar)
        Dim digito As New KeyPressEventArgs("7"c)
        base.CampoNumerico(digito)
        Assert.Equal("7"c, digito.KeyChar)
        Dim punto As New KeyPressEventArgs("."c)
        base.CampoNumerico(punto, ".")
        Assert.Equal("."c, punto.KeyChar)
    End Sub

    <Fact>
    Public Sub ValidaGranelRechazaDosPuntos()
        Assert.True(base.ValidaGranel("1.5"))
        Assert.False(base.ValidaGranel("1.5.2"))
    End Sub

End Class
