Imports BelvoVio.NoMasTickets

''' <summary>
''' Cliente de No Más Tickets (POService) como lo llaman la venta, la devolución y la búsqueda de tickets del menú,
''' contra el sustituto de stubs/ServiciosExternos en la dirección del ajuste (build-and-test.sh lo arranca). La
''' tienda y el cliente registrado son los de su Datos/NoMasTickets.xml; cada prueba usa folios nuevos.
''' </summary>
Public Class NoMasTicketsTests

    Private Const CIF As String = "FBV010101AB1"
    Private Const Usuario As String = "farmacia"
    Private Const Correo As String = "cliente@correo.example"

    Private Shared Function Partidas() As Product()
        Return New Product() {New Product With {.Amount = 2D, .AmountSpecified = True, .Description = "FEBRIDOL 500 MG", .Name = "", _
            .ProductCode = "7501000000011", .Tax = 16D, .TaxSpecified = True, .UnitPrice = 50D, .UnitPriceSpecified = True}}
    End Function

    Private Shared Function Pagos() As TicketPayment()
        Return New TicketPayment() {New TicketPayment With {.MethodId = 0, .MethodIdSpecified = True, .PaymentId = "", .AmountPaid = 116D, .AmountPaidSpecified = True, _
            .creditCardType = "", .creditCardName = "", .creditCardLastNumbers = ""}}
    End Function

    'Los argumentos en el orden de cajFrmCapturaVentas.GuardarVenta
    Private Shared Function EnviarVenta(ByVal folio As String, ByVal correo As String, Optional ByVal contrasena As String = "nmt-suplente") As ResultType
        Return New POService().InsertTicketOnline(folio, CIF, "T001", Now, True, correo, True, False, Partidas(), Usuario, contrasena, "General", "", "", "S001", "1", "CAJERO", 0, False, Pagos(), Nothing, Nothing, Nothing)
    End Function

    Private Shared Function FolioNuevo(ByVal letra As String) As String
        Return letra & Guid.NewGuid().ToString("N").Substring(0, 12).ToUpper()
    End Function

    <Fact>
    Public Sub VentaEnviadaConCodigo0YRepetidaRechazada()
        Dim folio As String = FolioNuevo("V")
        Dim resultado As ResultType = EnviarVenta(folio, Correo)
        Assert.Equal(CInt(ResultCode.OK), resultado.ResultCode)
        Assert.True(resultado.Result)
        Assert.Contains("116.00", resultado.Description)

        ' La venta compara el código con 4 y el menú con TicketExistsForUser: ambos ven el ticket repetido.
        resultado = EnviarVenta(folio, Correo)
        Assert.Equal(4, resultado.ResultCode)
        Assert.Equal(CInt(ResultCode.TicketExistsForUser), resultado.ResultCode)
    End Sub

    <Fact>
    Public Sub CorreoNoRegistradoYSesionIncorrectaRechazados()
        Assert.Equal(CInt(ResultCode.UserEmailNotFound), EnviarVenta(FolioNuevo("V"), "nadie@correo.example").ResultCode)
        Assert.Equal(CInt(ResultCode.KeyError), EnviarVenta(FolioNuevo("V"), Correo, "otra").ResultCode)
    End Sub

    <Fact>
    Public Sub DevolucionEnviadaConCodigo0()
        Dim venta As String = FolioNuevo("V")
        Assert.Equal(0, EnviarVenta(venta, Correo).ResultCode)
        ' Los argumentos en el orden de cajFrmCapturaDevoluciones.Guardar
        Dim resultado As ResultType = New POService().ReturnTicketOnline(venta, FolioNuevo("D"), CIF, "T001", Now, True, Correo, True, True, Partidas(), Usuario, "nmt-suplente", "General", "", "", "S001", "1", "CAJERO", 0, False, Pagos(), Nothing, Nothing, Nothing)
        Assert.Equal(CInt(ResultCode.OK), resultado.ResultCode)
    End Sub

End Class
