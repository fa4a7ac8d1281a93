Imports System.Runtime.Serialization
Imports ModuloCatalogos

Public Class TicketTests

    ''' <summary>
    ''' Una configuración general con sólo el ancho del ticket, sin servidor (el constructor de la
    ''' clase consulta la base de datos).
    ''' </summary>
    Private Shared Function CrearTicket(ByVal columnas As Short) As Ticket
        Dim configuracion As ConfiguracionGeneral = CType(FormatterServices.GetUninitializedObject(GetType(ConfiguracionGeneral)), ConfiguracionGeneral)
        Dim tabla As New ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
        For Each columna As DataColumn In tabla.Columns
            columna.AllowDBNull = True
        Next
        Dim renglon As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = tabla.NewConfiguracionGeneralDTRow
        renglon.columnasTicket = columnas
        renglon.rutaImpresora = "ImpresoraQueNoExiste"
        tabla.Rows.Add(renglon)
        GetType(ConfiguracionGeneral).GetField("ldtConfiguracionGeneral", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(configuracion, tabla)
        Return New Ticket(configuracion)
    End Function

    <Fact>
    Public Sub ElAnchoDelTicketEsElDeLaConfiguracion()
        Dim ticket As Ticket = CrearTicket(40)
        Assert.Equal(40, ticket.prColumnasTicket)
        ' Alineado a la derecha, el texto termina en la última columna del ticket.
        Dim renglon As String = ticket.alinearTextoDerecha("TOTAL: $ 10.00")
        Assert.Equal(40, renglon.Length)
        Assert.EndsWith("TOTAL: $ 10.00", renglon)
        ' Con columnas explícitas se usa ese ancho, y un texto más largo no se corta.
        Assert.Equal(Space(8) & "----", ticket.alinearTextoDerecha("----", 12))
        Assert.Equal("ABCDEFGHIJKLM", ticket.alinearTextoDerecha("ABCDEFGHIJKLM", 12))
        ' Centrado: la mitad del espacio sobrante a la izquierda.
        Assert.Equal(Space(3) & "ABONO", ticket.centrarTexto("ABONO", 12))
    End Sub

    <Theory>
    <InlineData(500.0, "QUINIENTOS PESOS 00/100 M.N.")>
    <InlineData(1250.5, "MIL DOSCIENTOS CINCUENTA PESOS 50/100 M.N.")>
    <InlineData(21001.99, "VEINTIUN MIL UN PESOS 99/100 M.N.")>
    <InlineData(1.0, "UN PESO 00/100 M.N.")>
    <InlineData(2000000.0, "DOS MILLONES DE PESOS 00/100 M.N.")>
    Public Sub ElTotalConLetra(ByVal importe As Double, ByVal esperado As String)
        Assert.Equal(esperado, CrearTicket(40).ConLetra(importe))
    End Sub

    <Fact>
    Public Sub SinImpresoraInstaladaSeAvisaConEl239()
        ' Las pantallas muestran el mensaje 239 cuando la excepción de fondo dice "239".
        Dim ticket As Ticket = CrearTicket(40)
        ticket.AnadirTotal("TOTAL")
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() ticket.ImprimirTicket())
        Assert.Equal("239", ex.GetBaseException.Message)
    End Sub

    <Fact>
    Public Sub SeQuitanLosAcentos()
        Assert.Equal("Nino Jose PINGUINO", Ticket.cambiarCaracteres("Niño José PINGÜINO"))
    End Sub
End Class
