Imports System.Drawing.Printing

''' <summary>
''' Arma e imprime los tickets: cabeza, subcabeza, elementos, totales, código de barras, código
''' bidimensional y pie, en renglones del ancho configurado (prColumnasTicket). Se imprime en la
''' impresora instalada cuyo nombre guarda la configuración (prRutaImpresora).
''' </summary>
Public Class Ticket
    Private lClsConfiguracionGeneral As ConfiguracionGeneral
    Private lColumnas As Integer
    Private lLineasCabeza As New List(Of String)
    Private lLineasSubcabeza As New List(Of String)
    Private lElementos As New List(Of String)
    Private lTotales As New List(Of String)
    Private lLineasPie As New List(Of String)
    Private lCodigoBarras As String = ""
    Private lImagenCodigoBidimensional As Image
    Private lRenglonesImpresion As List(Of String)
    Private lRenglonActual As Integer
    ' Lo que sigue a los renglones: 0 el código de barras, 1 el código bidimensional, 2 en adelante los renglones del pie.
    Private lParteFinal As Integer

    ' Los tamaños se dan en centésimas de pulgada y se dibujan en puntos (0.72 puntos cada una).
    Private Const PUNTOS_POR_CENTESIMA As Single = 0.72F
    Private Const ALTO_BARRAS As Single = 40 * PUNTOS_POR_CENTESIMA

    ' Code 39: cada caracter son 9 elementos (barra, espacio, ...), n angosto y w ancho.
    Private Const CARACTERES_CODIGO39 As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. *"
    Private Const PATRONES_CODIGO39 As String = _
        "nnnwwnwnnwnnwnnnnwnnwwnnnnwwnwwnnnnnnnnwwnnnwwnnwwnnnnnnwwwnnnnnnnwnnwnwwnnwnnwnnnnwwnnwnn" & _
        "wnnnnwnnwnnwnnwnnwwnwnnwnnnnnnnwwnnwwnnnwwnnnnnwnwwnnnnnnnnwwnwwnnnnwwnnnnwnnwwnnnnnnwwwnn" & _
        "wnnnnnnwwnnwnnnnwwwnwnnnnwnnnnnwnnwwwnnnwnnwnnnwnwnnwnnnnnnnwwwwnnnnnwwnnnwnnnwwnnnnnwnwwn" & _
        "wwnnnnnnwnwwnnnnnwwwwnnnnnnnwnnwnnnwwwnnwnnnnnwwnwnnnnnwnnnnwnwwwnnnnwnnnwwnnnwnnnwnnwnwnn"

    Public Sub New(ByVal clsConfiguracionGeneral As ConfiguracionGeneral)
        Try
            lClsConfiguracionGeneral = clsConfiguracionGeneral
            lColumnas = clsConfiguracionGeneral.prColumnasTicket
        Catch ex As Exception
            Throw New Exception("Error al tratar de crear el ticket", ex)
        End Try
    End Sub

#Region "Propiedades"
    Public ReadOnly Property prColumnasTicket() As Integer
        Get
            Return lColumnas
        End Get
    End Property

    Public ReadOnly Property prConfiguracionGeneral() As ConfiguracionGeneral
        Get
            Return lClsConfiguracionGeneral
        End Get
    End Property

    ''' <summary>
    ''' Código bidimensional (CBB) que se imprime al final del ticket, antes del pie.
    ''' </summary>
    Public Property prImagenCodigoBidimensional() As Image
        Get
            Return lImagenCodigoBidimensional
        End Get
        Set(ByVal value As Image)
            lImagenCodigoBidimensional = value
        End Set
    End Property
#End Region

#Region "Armado del ticket"
    ''' <summary>
    ''' Cabeza común de todos los tickets: el nombre de la sucursal y, si aplica, las leyendas de
    ''' reimpresión o de impresión de prueba.
    ''' </summary>
    Public Sub EncabezadoTicketGeneral(Optional ByVal reimpresion As Boolean = False, Optional ByVal prueba As Boolean = False)
        Try
            AnadirLineaCabeza(centrarTexto(cambiarCaracteres((lClsConfiguracionGeneral.prNombreSucursal & "").Trim.ToUpper)))
            If reimpresion Then
                AnadirLineaCabeza(centrarTexto("*** REIMPRESION ***"))
            End If
            If prueba Then
                AnadirLineaCabeza(centrarTexto("*** IMPRESION DE PRUEBA ***"))
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de armar el encabezado del ticket", ex)
        End Try
    End Sub

    Public Sub AnadirLineaCabeza(ByVal texto As String)
        lLineasCabeza.AddRange(partirTexto(texto))
    End Sub

    Public Sub AnadirLineaSubcabeza(ByVal texto As String)
        lLineasSubcabeza.AddRange(partirTexto(texto))
    End Sub

    Public Sub AnadirElemento(ByVal texto As String)
        lElementos.AddRange(partirTexto(texto))
    End Sub

    Public Sub AnadirTotal(Optional ByVal texto As String = "")
        lTotales.AddRange(partirTexto(texto))
    End Sub

    Public Sub AnadeLineaAlPie(ByVal texto As String)
        lLineasPie.AddRange(partirTexto(texto))
    End Sub

    ''' <summary>
    ''' El código se imprime en Code 39 después de los totales; sólo lleva mayúsculas, dígitos y - . espacio.
    ''' </summary>
    Public Sub AnadirCodigoBarras(ByVal codigo As String)
        lCodigoBarras = codigo.Trim.ToUpper
    End Sub

    ''' <summary>
    ''' Un texto más largo que el ancho del ticket se parte en renglones de ese ancho.
    ''' </summary>
    Private Function partirTexto(ByVal texto As String) As List(Of String)
        Dim renglones As New List(Of String)
        If texto Is Nothing Then texto = ""
        If lColumnas <= 0 OrElse texto.Length <= lColumnas Then
            renglones.Add(texto)
        Else
            For inicio As Integer = 0 To texto.Length - 1 Step lColumnas
                renglones.Add(texto.Substring(inicio, Math.Min(lColumnas, texto.Length - inicio)))
            Next
        End If
        Return renglones
    End Function
#End Region

#Region "Formato de texto"
    ''' <summary>
    ''' Completa con espacios a la izquierda para que el texto termine en la última columna. Sin
    ''' columnas se usa el ancho del ticket; un texto más largo se deja igual.
    ''' </summary>
    Public Function alinearTextoDerecha(ByVal texto As String, Optional ByVal columnas As Integer = 0) As String
        If columnas <= 0 Then columnas = lColumnas
        If texto.Length >= columnas Then Return texto
        Return Space(columnas - texto.Length) & texto
    End Function

    ''' <summary>
    ''' Antepone la mitad del espacio que sobra (la columna impar queda a la derecha).
    ''' </summary>
    Public Function centrarTexto(ByVal texto As String, Optional ByVal columnas As Integer = 0) As String
        If columnas <= 0 Then columnas = lColumnas
        If texto.Length >= columnas Then Return texto
        Return Space((columnas - texto.Length) \ 2) & texto
    End Function

    ''' <summary>
    ''' Quita acentos, diéresis y eñes, que las impresoras de tickets no imprimen.
    ''' </summary>
    Public Shared Function cambiarCaracteres(ByVal texto As String) As String
        Const CON_ACENTO As String = "áéíóúÁÉÍÓÚüÜñÑ"
        Const SIN_ACENTO As String = "aeiouAEIOUuUnN"
        If texto Is Nothing Then Return ""
        Dim resultado As New System.Text.StringBuilder(texto)
        For i As Integer = 0 To CON_ACENTO.Length - 1
            resultado.Replace(CON_ACENTO(i), SIN_ACENTO(i))
        Next
        Return resultado.ToString
    End Function

    ''' <summary>
    ''' Importe con letra, por ejemplo 1250.5 da "MIL DOSCIENTOS CINCUENTA PESOS 50/100 M.N.".
    ''' </summary>
    Public Function ConLetra(ByVal importe As Double) As String
        Try
            Dim redondeado As Decimal = Math.Round(CDec(Math.Abs(importe)), 2)
            Dim enteros As Long = CLng(Math.Floor(redondeado))
            Dim centavos As Integer = CInt((redondeado - enteros) * 100)
            Dim moneda As String
            If enteros = 1 Then
                moneda = " PESO "
            ElseIf enteros >= 1000000 AndAlso enteros Mod 1000000 = 0 Then
                moneda = " DE PESOS "
            Else
                moneda = " PESOS "
            End If
            Return apocopar(numeroEnLetras(enteros)) & moneda & centavos.ToString("00") & "/100 M.N."
        Catch ex As Exception
            Throw New Exception("Error al tratar de convertir el importe a letra", ex)
        End Try
    End Function

    Private Shared Function numeroEnLetras(ByVal numero As Long) As String
        Dim unidades() As String = {"CERO", "UNO", "DOS", "TRES", "CUATRO", "CINCO", "SEIS", "SIETE", "OCHO", "NUEVE", _
                                    "DIEZ", "ONCE", "DOCE", "TRECE", "CATORCE", "QUINCE", "DIECISEIS", "DIECISIETE", "DIECIOCHO", "DIECINUEVE", _
                                    "VEINTE", "VEINTIUNO", "VEINTIDOS", "VEINTITRES", "VEINTICUATRO", "VEINTICINCO", "VEINTISEIS", "VEINTISIETE", "VEINTIOCHO", "VEINTINUEVE"}
        Dim decenas() As String = {"", "", "", "TREINTA", "CUARENTA", "CINCUENTA", "SESENTA", "SETENTA", "OCHENTA", "NOVENTA"}
        Dim centenas() As String = {"", "CIENTO", "DOSCIENTOS", "TRESCIENTOS", "CUATROCIENTOS", "QUINIENTOS", "SEISCIENTOS", "SETECIENTOS", "OCHOCIENTOS", "NOVECIENTOS"}
        Dim resto As String

        If numero < 30 Then Return unidades(numero)
        If numero < 100 Then
            Return decenas(numero \ 10) & IIf(numero Mod 10 > 0, " Y " & unidades(numero Mod 10), "")
        End If
        If numero = 100 Then Return "CIEN"
        If numero < 1000 Then
            Return centenas(numero \ 100) & IIf(numero Mod 100 > 0, " " & numeroEnLetras(numero Mod 100), "")
        End If
        If numero < 1000000 Then
            resto = IIf(numero Mod 1000 > 0, " " & numeroEnLetras(numero Mod 1000), "")
            If numero \ 1000 = 1 Then Return "MIL" & resto
            Return apocopar(numeroEnLetras(numero \ 1000)) & " MIL" & resto
        End If
        resto = IIf(numero Mod 1000000 > 0, " " & numeroEnLetras(numero Mod 1000000), "")
        If numero \ 1000000 = 1 Then Return "UN MILLON" & resto
        Return apocopar(numeroEnLetras(numero \ 1000000)) & " MILLONES" & resto
    End Function

    ''' <summary>
    ''' "UNO" pierde la O delante de MIL, MILLONES y PESOS (VEINTIUN MIL, UN PESO).
    ''' </summary>
    Private Shared Function apocopar(ByVal texto As String) As String
        If texto.EndsWith("UNO") Then Return texto.Substring(0, texto.Length - 1)
        Return texto
    End Function
#End Region

#Region "Impresión"
    ''' <summary>
    ''' Manda el ticket a la impresora de la configuración. Si no es una impresora instalada se
    ''' lanza la excepción "239" (el mensaje de impresora no encontrada).
    ''' </summary>
    Public Sub ImprimirTicket()
        Dim documento As PrintDocument = Nothing
        Try
            ' Igual que existeImpresora: el nombre debe ser el de una impresora instalada.
            Dim impresora As String = lClsConfiguracionGeneral.prRutaImpresora
            Dim instalada As Boolean = False
            For Each nombre As String In PrinterSettings.InstalledPrinters
                If nombre = impresora Then instalada = True
            Next
            If Not instalada Then
                Throw New Exception("239")
            End If
            documento = New PrintDocument
            documento.PrinterSettings.PrinterName = impresora
            documento.DocumentName = "Ticket"
            lRenglonesImpresion = New List(Of String)
            lRenglonesImpresion.AddRange(lLineasCabeza)
            lRenglonesImpresion.AddRange(lLineasSubcabeza)
            lRenglonesImpresion.AddRange(lElementos)
            lRenglonesImpresion.AddRange(lTotales)
            lRenglonActual = 0
            lParteFinal = 0
            AddHandler documento.PrintPage, AddressOf imprimirPagina
            documento.Print()
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket", ex)
        Finally
            If documento IsNot Nothing Then documento.Dispose()
        End Try
    End Sub

    Private Sub imprimirPagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim fuente As New Font("Courier New", 8)
        Try
            Dim g As Graphics = e.Graphics
            ' En puntos: Mono pone y mide el texto de la impresora en puntos aunque la unidad sea otra.
            g.PageUnit = GraphicsUnit.Point
            Dim x As Single = e.MarginBounds.Left * PUNTOS_POR_CENTESIMA
            Dim y As Single = e.MarginBounds.Top * PUNTOS_POR_CENTESIMA
            Dim alto As Single = fuente.GetHeight(g)
            Dim limite As Single = e.MarginBounds.Bottom * PUNTOS_POR_CENTESIMA

            If lRenglonActual = 0 Then
                Dim logo As Image = Nothing
                Try
                    logo = lClsConfiguracionGeneral.prLogoEmpresa
                Catch ex As Exception
                    logo = Nothing
                End Try
                If logo IsNot Nothing Then
                    g.DrawImage(logo, x, y, 150 * PUNTOS_POR_CENTESIMA, CSng(150 * PUNTOS_POR_CENTESIMA * logo.Height / logo.Width))
                    y += CSng(150 * PUNTOS_POR_CENTESIMA * logo.Height / logo.Width) + alto
                End If
            End If

            While lRenglonActual < lRenglonesImpresion.Count
                If y + alto > limite Then
                    e.HasMorePages = True
                    Return
                End If
                g.DrawString(lRenglonesImpresion(lRenglonActual), fuente, Brushes.Black, x, y)
                y += alto
                lRenglonActual += 1
            End While

            ' Las barras, el código bidimensional y el pie también pasan a la hoja siguiente si no caben.
            If lParteFinal = 0 Then
                If lCodigoBarras <> "" Then
                    If y + alto + ALTO_BARRAS + alto > limite Then
                        e.HasMorePages = True
                        Return
                    End If
                    y = dibujarCodigo39(g, "*" & lCodigoBarras & "*", x, y + alto)
                    g.DrawString(lCodigoBarras, fuente, Brushes.Black, x, y)
                    y += alto * 2
                End If
                lParteFinal = 1
            End If
            If lParteFinal = 1 Then
                If lImagenCodigoBidimensional IsNot Nothing Then
                    If y + 120 * PUNTOS_POR_CENTESIMA > limite Then
                        e.HasMorePages = True
                        Return
                    End If
                    g.DrawImage(lImagenCodigoBidimensional, x, y, 120 * PUNTOS_POR_CENTESIMA, 120 * PUNTOS_POR_CENTESIMA)
                    y += 120 * PUNTOS_POR_CENTESIMA + alto
                End If
                lParteFinal = 2
            End If
            While lParteFinal - 2 < lLineasPie.Count
                If y + alto > limite Then
                    e.HasMorePages = True
                    Return
                End If
                g.DrawString(lLineasPie(lParteFinal - 2), fuente, Brushes.Black, x, y)
                y += alto
                lParteFinal += 1
            End While
            e.HasMorePages = False
        Finally
            fuente.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Dibuja las barras (elemento angosto de 1, ancho de 3 centésimas de pulgada) y regresa la
    ''' posición debajo de ellas. Los caracteres que Code 39 no tiene se omiten.
    ''' </summary>
    Private Function dibujarCodigo39(ByVal g As Graphics, ByVal codigo As String, ByVal x As Single, ByVal y As Single) As Single
        For Each caracter As Char In codigo
            Dim indice As Integer = CARACTERES_CODIGO39.IndexOf(caracter)
            If indice < 0 Then Continue For
            Dim patron As String = PATRONES_CODIGO39.Substring(indice * 9, 9)
            For elemento As Integer = 0 To 8
                Dim ancho As Single = IIf(patron(elemento) = "w"c, 3, 1) * PUNTOS_POR_CENTESIMA
                If elemento Mod 2 = 0 Then
                    g.FillRectangle(Brushes.Black, x, y, ancho, ALTO_BARRAS)
                End If
                x += ancho
            Next
            x += PUNTOS_POR_CENTESIMA
        Next
        Return y + ALTO_BARRAS
    End Function
#End Region

End Class
