Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Runtime.Serialization
Imports System.Text.RegularExpressions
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

    ' La hoja PostScript en que imprime PrintDocument en Mono (PrintingServicesUnix), sin impresora
    <DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptGraphicsContext(<MarshalAs(UnmanagedType.LPStr)> ByVal archivo As String, ByVal ancho As Integer, ByVal alto As Integer, ByVal dpiX As Double, ByVal dpiY As Double, ByRef hoja As IntPtr) As Integer
    End Function
    <DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptSavePage(ByVal hoja As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Imprime los renglones dados con lo demás del ticket en la hoja PostScript de Mono, que recibe el manejador de
    ''' página del ticket como la de la impresora (A4, márgenes en centésimas de pulgada), y regresa el texto de cada
    ''' hoja; lo que cae fuera de la hoja no llega al archivo.
    ''' </summary>
    Private Shared Function ImprimirEnHojas(ByVal ticket As Ticket, ByVal renglones As List(Of String)) As List(Of List(Of String))
        ' Los renglones que ImprimirTicket junta antes de imprimir (sin impresora instalada no llega a juntarlos)
        GetType(Ticket).GetField("lRenglonesImpresion", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(ticket, renglones)
        Dim archivo As String = IO.Path.GetTempFileName()
        Try
            Call New Drawing.Bitmap(1, 1).Dispose() ' inicia GDI+
            Dim hoja As IntPtr
            GdipGetPostScriptGraphicsContext(archivo, 595, 841, 300, 300, hoja)
            Using g As Drawing.Graphics = Drawing.Graphics.FromHdc(hoja)
                Dim e As PrintPageEventArgs
                Do
                    e = New PrintPageEventArgs(g, New Drawing.Rectangle(100, 100, 627, 969), New Drawing.Rectangle(0, 0, 827, 1169), Nothing)
                    GetType(Ticket).GetMethod("imprimirPagina", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ticket, New Object() {Nothing, e})
                    GdipGetPostScriptSavePage(hoja)
                Loop While e.HasMorePages
            End Using
            ' Cada hoja empieza con %%Page:; el texto de cada renglón es un TJ con sus letras entre paréntesis
            Dim hojas As New List(Of List(Of String))
            For Each linea As String In IO.File.ReadAllLines(archivo)
                If linea.StartsWith("%%Page:") Then hojas.Add(New List(Of String))
                If linea.EndsWith("TJ") Then hojas.Last.Add(String.Concat(Regex.Matches(linea, "\(([^)]*)\)").Cast(Of Match).Select(Function(m) m.Groups(1).Value)))
            Next
            Return hojas
        Finally
            IO.File.Delete(archivo)
        End Try
    End Function

    Private Shared Function Renglones(ByVal cuantos As Integer) As List(Of String)
        Return Enumerable.Range(1, cuantos).Select(Function(i) "RENGLON" & i.ToString("000")).ToList()
    End Function

    ''' <summary>
    ''' Los renglones de un ticket de tres hojas quedan todos, en orden. En la unidad por omisión la hoja dibujaba las
    ''' centésimas como puntos: la hoja 1 iba hasta y = 1069 de sus 841 puntos y perdía sus últimos renglones.
    ''' </summary>
    <Fact>
    Public Sub LosRenglonesDeUnTicketLargoQuedanEnLasHojas()
        Assert.Equal(Renglones(150), ImprimirEnHojas(CrearTicket(40), Renglones(150)).SelectMany(Function(h) h).ToList())
    End Sub

    ''' <summary>
    ''' Con los renglones hasta el margen de abajo, el código de barras (con su texto) y el pie van en la hoja
    ''' siguiente; antes se dibujaban debajo del margen y los últimos renglones del pie caían fuera de la hoja.
    ''' </summary>
    <Fact>
    Public Sub LasBarrasYElPieQueNoCabenVanEnLaHojaSiguiente()
        Dim porHoja As Integer = ImprimirEnHojas(CrearTicket(40), Renglones(150))(0).Count
        Dim ticket As Ticket = CrearTicket(40)
        ticket.AnadirCodigoBarras("V000000001")
        For i As Integer = 1 To 4
            ticket.AnadeLineaAlPie("PIE" & i)
        Next
        Dim hojas As List(Of List(Of String)) = ImprimirEnHojas(ticket, Renglones(porHoja))
        Assert.Equal(2, hojas.Count)
        Assert.Equal(Renglones(porHoja), hojas(0))
        Assert.Equal({"V000000001", "PIE1", "PIE2", "PIE3", "PIE4"}, hojas(1))
    End Sub

    <Fact>
    Public Sub SeQuitanLosAcentos()
        Assert.Equal("Nino Jose PINGUINO", Ticket.cambiarCaracteres("Niño José PINGÜINO"))
    End Sub
End Class
