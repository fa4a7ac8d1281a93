' Sustituto (stand-in) de Círculo de la Salud: las operaciones que llaman la venta y su pantalla de programas de
' beneficios, sobre un almacén propio que arranca con Datos/CirculoDeLaSalud.xml y vive mientras corre el
' programa: la cuenta de la farmacia (Login), las tarjetas (activas, por activar; una que no está es inválida),
' sus pacientes y sus compras, las reglas de bonificación por SKU (piezas que se compran para ganar piezas
' gratis, descuentos) y las promociones. Cada venta que registra Create_Sales_Folio_Receta recibe su número de
' pedido y suma a las piezas acumuladas de la tarjeta y a su estado de cuenta.
Imports System.Globalization
Imports BelvoVio.CirculoDeLaSaludWS

Public Class Servicio

    Private Const TarjetaInvalida As String = "Tarjeta Invalida"

    Private ReadOnly ldatos As XElement
    'Sesión -> código de sucursal con que se abrió
    Private ReadOnly lSesiones As New Dictionary(Of String, String)

    Public Sub New(ByVal archivo As String)
        ldatos = XElement.Load(archivo)
    End Sub

#Region "Sesión"

    Public Function Login(ByVal usuario As String, ByVal password As String, ByVal codigoCadena As String, ByVal codigoSucursal As String) As ResponseLogin
        If Not CuentaValida(usuario, password, codigoCadena) Then
            Return New ResponseLogin With {.HuboError = True, .MensajeError = "Usuario, contraseña o cadena incorrectos"}
        End If
        Dim sesion As String = Guid.NewGuid().ToString("N")
        lSesiones(sesion) = If(codigoSucursal, "")
        Return New ResponseLogin With {.Sesion = sesion}
    End Function

    Public Function Logout(ByVal sesion As String) As Boolean
        Return sesion IsNot Nothing AndAlso lSesiones.Remove(sesion)
    End Function

#End Region

#Region "Tarjeta y paciente"

    Public Function GetInfoCard(ByVal sesion As String, ByVal noTarjeta As String) As Tarjeta
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, noTarjeta, t)
        If mensaje <> "" Then Return New Tarjeta With {.HuboError = True, .MensajeError = mensaje}
        Return New Tarjeta With {.folio = t.@numero, .CodigoBarra = t.@numero, .Estatus = "ACTIVA", .id_usuario = t.@activadaPor, _
            .fecha_activacion = CDate(t.@activacion), .FechaActivacion = CDate(t.@activacion), .NombreCampania = ldatos.@programa, _
            .cliente = New Cliente With {.Nombre = t.@nombre, .ApellidoPaterno = t.@apellidoPaterno, .ApellidoMaterno = t.@apellidoMaterno}}
    End Function

    Public Function ActivateCardUser(ByVal sesion As String, ByVal usuario As String, ByVal noTarjeta As String, ByVal nombre As String, ByVal apellidoPaterno As String, _
                                     ByVal apellidoMaterno As String, ByVal telefono As String, ByVal email As String, ByVal sexo As String, _
                                     ByVal fechaNacimiento As Date, ByVal cp As String) As ResponseActivateCard
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, noTarjeta, t, False)
        If mensaje = "" AndAlso t.@estatus = "A" Then mensaje = "La tarjeta ya está activada"
        If mensaje = "" AndAlso (String.IsNullOrWhiteSpace(nombre) OrElse String.IsNullOrWhiteSpace(apellidoPaterno)) Then mensaje = "Faltan el nombre o el apellido del paciente"
        If mensaje <> "" Then Return New ResponseActivateCard With {.HuboError = True, .MensajeError = mensaje}

        t.SetAttributeValue("estatus", "A")
        t.SetAttributeValue("activacion", Now.ToString("s"))
        t.SetAttributeValue("activadaPor", usuario)
        GuardaPaciente(t, nombre, apellidoPaterno, apellidoMaterno, telefono, email, sexo, fechaNacimiento.ToString("yyyy-MM-dd"), cp)
        Return New ResponseActivateCard With {.Activada = True, .folio = t.@numero}
    End Function

    Public Function GetInfoPatient(ByVal sesion As String, ByVal noTarjeta As String) As InfoPaciente
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, noTarjeta, t)
        If mensaje <> "" Then Return New InfoPaciente With {.HuboError = True, .MensajeError = mensaje}
        Return New InfoPaciente With {.membresia = t.@numero, .nombre = t.@nombre, .apellidopaterno = t.@apellidoPaterno, .apellidomaterno = t.@apellidoMaterno, _
            .codigopostal = t.@cp, .sexo = t.@sexo, .fechanacimiento = CDate(t.@fechaNacimiento), .telefono = t.@telefono, .email = t.@email, _
            .regcompleto = If(String.IsNullOrEmpty(t.@email) OrElse String.IsNullOrEmpty(t.@telefono), 0, 1)}
    End Function

    Public Function UpdatePatient(ByVal sesion As String, ByVal paciente As RequestUpdatePatient) As ResponseUpdatePatient
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, If(paciente Is Nothing, "", paciente.Membresia), t)
        If mensaje <> "" Then Return New ResponseUpdatePatient With {.HuboError = True, .MensajeError = mensaje}
        Dim nacimiento As Date
        If Not Date.TryParseExact(paciente.FechaNacimiento, "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, nacimiento) Then
            Return New ResponseUpdatePatient With {.HuboError = True, .MensajeError = "Fecha de nacimiento incorrecta (aaaa-mm-dd)"}
        End If
        With paciente
            GuardaPaciente(t, .Nombre, .ApellidoPaterno, .ApellidoMaterno, .Telefono, .Email, .Sexo, .FechaNacimiento, .CodigoPostal)
            For Each dato As String() In {New String() {"direccion", .Direccion}, New String() {"colonia", .Colonia}, New String() {"ciudad", .Ciudad}, _
                                          New String() {"estado", .Estado}, New String() {"rfc", .Rfc}, New String() {"curp", .Curp}, _
                                          New String() {"estadoCivil", .EstadoCivil}, New String() {"celular", .Celular}}
                t.SetAttributeValue(dato(0), If(dato(1), ""))
            Next
        End With
        Return New ResponseUpdatePatient With {.Actualizado = True}
    End Function

    Private Sub GuardaPaciente(ByVal t As XElement, ByVal nombre As String, ByVal apellidoPaterno As String, ByVal apellidoMaterno As String, ByVal telefono As String, _
                         ByVal email As String, ByVal sexo As String, ByVal fechaNacimiento As String, ByVal cp As String)
        t.SetAttributeValue("nombre", nombre)
        t.SetAttributeValue("apellidoPaterno", apellidoPaterno)
        t.SetAttributeValue("apellidoMaterno", apellidoMaterno)
        t.SetAttributeValue("telefono", telefono)
        t.SetAttributeValue("email", email)
        t.SetAttributeValue("sexo", sexo)
        t.SetAttributeValue("fechaNacimiento", fechaNacimiento)
        t.SetAttributeValue("cp", cp)
    End Sub

#End Region

#Region "Bonificaciones y ventas"

    'Por cada producto de la venta con regla: las piezas que paga, las gratis que gana con ellas, las que ya
    'acumula la tarjeta contando éstas, las gratis ganadas antes y aún no entregadas, y el descuento. Los
    'productos de la tarjeta con piezas pendientes que no vienen en la venta van también, para entregarlas.
    Public Function GetBonusProductList(ByVal sesion As String, ByVal noTarjeta As String, ByVal productos As BonusProductList()) As ResponseBonusList()
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, noTarjeta, t)
        If mensaje <> "" Then Return {New ResponseBonusList With {.HuboError = True, .MensajeError = mensaje}}

        Dim respuesta As New List(Of ResponseBonusList)
        For Each producto As BonusProductList In If(productos, New BonusProductList() {})
            Dim regla As XElement = ReglaDe(producto.Sku)
            If regla Is Nothing Then
                respuesta.Add(New ResponseBonusList With {.Sku = producto.Sku, .HuboError = True, .MensajeError = "El producto no participa en el programa"})
            Else
                respuesta.Add(Bonificacion(t, regla, producto.Piezas))
            End If
        Next
        For Each regla As XElement In ldatos.Elements("regla")
            If Not respuesta.Any(Function(r) r.Sku = regla.@sku) AndAlso Pendientes(t, regla) > 0 Then respuesta.Add(Bonificacion(t, regla, 0))
        Next
        Return respuesta.ToArray()
    End Function

    Private Function Bonificacion(ByVal t As XElement, ByVal regla As XElement, ByVal piezas As Long) As ResponseBonusList
        Dim pagadas As Long = Suma(t, regla.@sku, "pagadas")
        Return New ResponseBonusList With {.Sku = regla.@sku, .PiezasPorComprar = piezas, .PiezasAcumuladas = pagadas + piezas, _
            .PiezasGratis = Ganadas(regla, pagadas + piezas) - Ganadas(regla, pagadas), .PiezasPendientes = Pendientes(t, regla), _
            .PorcentajeDescuento = CDbl(Numero(regla, "porcentaje")), .MontoDescuento = Numero(regla, "monto"), _
            .TipoPrecioDescuento = CLng(Numero(regla, "tipoPrecio")), .PrecioFijo = Numero(regla, "precioFijo")}
    End Function

    Public Function Create_Sales_Folio_Receta(ByVal sesion As String, ByVal pedido As Pedido, ByVal articulos As PedidoArticulos(), ByVal folioReceta As String) As ResponseSales
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, If(pedido Is Nothing, "", pedido.NoTarjeta), t)
        If mensaje = "" AndAlso String.IsNullOrWhiteSpace(pedido.NoTicket) Then mensaje = "El pedido no trae el ticket de la venta"
        If mensaje <> "" Then Return New ResponseSales With {.HuboError = True, .MensajeError = mensaje}

        Dim numero As Integer = ldatos.Descendants("venta").Select(Function(v) CInt(v.@pedido)).DefaultIfEmpty(0).Max() + 1
        Dim farmacia As String = ldatos.Element("cuenta").@farmacia & " " & lSesiones(sesion)
        For Each articulo As PedidoArticulos In If(articulos, New PedidoArticulos() {})
            If articulo.PiezasPagadas + articulo.PiezasGratis = 0 Then Continue For
            t.Add(New XElement("venta", New XAttribute("pedido", numero), New XAttribute("fecha", Now.ToString("s")), New XAttribute("farmacia", farmacia), _
                New XAttribute("ticket", pedido.NoTicket), New XAttribute("receta", If(folioReceta, "")), New XAttribute("sku", articulo.Sku), _
                New XAttribute("pagadas", articulo.PiezasPagadas), New XAttribute("gratis", articulo.PiezasGratis), _
                New XAttribute("monto", articulo.MontoDescuento.ToString(CultureInfo.InvariantCulture)), _
                New XAttribute("porcentaje", articulo.PorcentajeDescuento.ToString(CultureInfo.InvariantCulture))))
        Next
        Dim porEntregar As ResponseSalesArticulos() = ldatos.Elements("regla").Where(Function(r) Pendientes(t, r) > 0) _
            .Select(Function(r) New ResponseSalesArticulos With {.Sku = r.@sku, .PiezasPendientes = Pendientes(t, r)}).ToArray()
        Return New ResponseSales With {.Pedido = numero.ToString(), .ArticulosPendientes = porEntregar}
    End Function

    'Las compras de la tarjeta en orden, con las piezas gratis que quedaban pendientes después de cada una
    Public Function GetStatementPatientProducts(ByVal sesion As String, ByVal noTarjeta As String) As ResponseStatementPatientProducts
        Dim t As XElement = Nothing
        Dim mensaje As String = RevisaTarjeta(sesion, noTarjeta, t)
        If mensaje <> "" Then Return New ResponseStatementPatientProducts With {.IsError = True, .Mensaje = mensaje, .Detalles = New DetalleCompras() {}}

        Dim pagadas As New Dictionary(Of String, Long)
        Dim entregadas As New Dictionary(Of String, Long)
        Dim detalles As New List(Of DetalleCompras)
        For Each v As XElement In t.Elements("venta").OrderBy(Function(x) CDate(x.@fecha))
            Dim sku As String = v.@sku
            Dim regla As XElement = ReglaDe(sku)
            pagadas(sku) = If(pagadas.ContainsKey(sku), pagadas(sku), 0) + CLng(v.@pagadas)
            entregadas(sku) = If(entregadas.ContainsKey(sku), entregadas(sku), 0) + CLng(v.@gratis)
            detalles.Add(New DetalleCompras With {.Fecha = CDate(v.@fecha).ToString("dd/MM/yyyy"), .Farmacia = v.@farmacia, .Codigo = sku, _
                .Presentacion = If(regla Is Nothing, "", regla.@presentacion), .PiezasCompradas = v.@pagadas, .ObsequiosEntregados = v.@gratis, _
                .ObsequiosPendientes = If(regla Is Nothing, 0, Math.Max(0, Ganadas(regla, pagadas(sku)) - entregadas(sku))).ToString(), _
                .DescuentosMonto = v.@monto, .DescuentosPorcentaje = v.@porcentaje, .Programa = ldatos.@programa})
        Next
        Return New ResponseStatementPatientProducts With {.Detalles = detalles.ToArray(), .HayDetalles = detalles.Count > 0}
    End Function

#End Region

#Region "Promociones"

    Public Function GetPromocionesEspeciales(ByVal request As GetPromocionesRequest) As GetPromocionesResponse
        If request Is Nothing OrElse Not CuentaValida(request.Usuario, request.Password, request.CodigoCadena) Then
            Return New GetPromocionesResponse With {.HuboError = True, .ErrorMessage = "Usuario, contraseña o cadena incorrectos", .Promociones = New Promocion() {}}
        End If
        Return New GetPromocionesResponse With {.Promociones = Vigentes().Select(Function(p) New Promocion With {.Sku = p.@sku, .Presentacion = p.@presentacion, _
            .NombrePromocion = p.@nombre, .FechaFin = p.@fin, .TipoPromocion = p.@tipo, .Politicas = p.@politicas}).ToArray()}
    End Function

    Public Function GetInfoPromocionProduct(ByVal sesion As String, ByVal sku As String) As GetPromocionCurrentResponse
        If sesion Is Nothing OrElse Not lSesiones.ContainsKey(sesion) Then Return New GetPromocionCurrentResponse With {.HuboError = True, .ErrorMessage = "Sesión no válida"}
        Dim p As XElement = Vigentes().FirstOrDefault(Function(x) x.@sku = If(sku, "").Trim())
        If p Is Nothing Then Return New GetPromocionCurrentResponse()
        Return New GetPromocionCurrentResponse With {.Promocion = New PromocionActual With {.Sku = p.@sku, .Presentacion = p.@presentacion, _
            .NombrePromocion = p.@nombre, .Tipo_promocion = p.@tipo, .Vigencia = CDate(p.@inicio).ToString("dd/MM/yyyy") & " al " & CDate(p.@fin).ToString("dd/MM/yyyy"), _
            .Laboratorio = p.@laboratorio}}
    End Function

    Private Function Vigentes() As IEnumerable(Of XElement)
        Return ldatos.Elements("promocion").Where(Function(p) CDate(p.@inicio) <= Today AndAlso Today <= CDate(p.@fin))
    End Function

#End Region

#Region "Almacén"

    Private Function CuentaValida(ByVal usuario As String, ByVal password As String, ByVal codigoCadena As String) As Boolean
        Return ldatos.Elements("cuenta").Any(Function(c) c.@usuario = usuario AndAlso c.@password = password AndAlso c.@cadena = codigoCadena)
    End Function

    'Mensaje de error de la sesión o la tarjeta ("" si se puede usar); activa: si la tarjeta debe estar activada
    Private Function RevisaTarjeta(ByVal sesion As String, ByVal noTarjeta As String, ByRef t As XElement, Optional ByVal activa As Boolean = True) As String
        If sesion Is Nothing OrElse Not lSesiones.ContainsKey(sesion) Then Return "Sesión no válida; inicie sesión de nuevo"
        t = ldatos.Elements("tarjeta").FirstOrDefault(Function(x) x.@numero = If(noTarjeta, "").Trim())
        If t Is Nothing Then Return TarjetaInvalida
        If activa AndAlso t.@estatus <> "A" Then Return "La tarjeta no está activada"
        Return ""
    End Function

    Private Function ReglaDe(ByVal sku As String) As XElement
        Return ldatos.Elements("regla").FirstOrDefault(Function(r) r.@sku = If(sku, "").Trim())
    End Function

    Private Function Suma(ByVal t As XElement, ByVal sku As String, ByVal piezas As String) As Long
        Return t.Elements("venta").Where(Function(v) v.@sku = sku).Sum(Function(v) CLng(v.Attribute(piezas)))
    End Function

    'Piezas gratis que dan tantas piezas pagadas: las de la regla por cada "compra" completa
    Private Function Ganadas(ByVal regla As XElement, ByVal pagadas As Long) As Long
        Dim compra As Long = CLng(Numero(regla, "compra"))
        Return If(compra > 0, (pagadas \ compra) * CLng(Numero(regla, "gratis")), 0)
    End Function

    Private Function Pendientes(ByVal t As XElement, ByVal regla As XElement) As Long
        Return Math.Max(0, Ganadas(regla, Suma(t, regla.@sku, "pagadas")) - Suma(t, regla.@sku, "gratis"))
    End Function

    Private Function Numero(ByVal e As XElement, ByVal atributo As String) As Decimal
        Dim valor As String = e.Attribute(atributo)?.Value
        Return If(String.IsNullOrEmpty(valor), 0D, Decimal.Parse(valor, CultureInfo.InvariantCulture))
    End Function

#End Region

End Class
