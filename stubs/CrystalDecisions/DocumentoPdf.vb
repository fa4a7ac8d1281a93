' Parte del sustituto (stand-in) del motor de reportes CrystalDecisions: escribe las lineas de texto
' de un reporte como un PDF sencillo (letra Courier, paginado), para la exportacion a PDF.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class DocumentoPdf

        Private Sub New()
        End Sub

        Public Shared Function Crear(ByVal Reporte As ReportDocument, ByVal Horizontal As Boolean) As Byte()
            Const margen As Double = 36
            Dim Lineas As List(Of String) = Reporte.Lineas()
            Dim ancho As Double = If(Horizontal, 792, 612)
            Dim alto As Double = If(Horizontal, 612, 792)
            Dim largo As Integer = Math.Max(1, If(Lineas.Count = 0, 1, Lineas.Max(Function(l) l.Length)))
            'La letra se reduce (hasta 5 puntos) para que quepa la linea mas larga; lo que aun no cabe
            'sigue en lineas de continuacion.
            Dim tamano As Double = Math.Max(5, Math.Min(9, (ancho - 2 * margen) / (largo * 0.6)))
            Lineas = Reporte.Lineas(CInt(Math.Floor((ancho - 2 * margen) / (tamano * 0.6))))
            Dim interlineado As Double = tamano * 1.2
            Dim porPagina As Integer = CInt(Math.Floor((alto - 2 * margen) / interlineado))
            Dim paginas As Integer = Math.Max(1, CInt(Math.Ceiling(Lineas.Count / porPagina)))
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            Dim objetos As New List(Of Byte())
            Dim hijos As New StringBuilder

            objetos.Add(ansi.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            objetos.Add(Nothing) 'Pages, al final
            objetos.Add(ansi.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"))

            For p As Integer = 0 To paginas - 1
                Dim contenido As New StringBuilder
                contenido.AppendFormat(CultureInfo.InvariantCulture, "BT /F1 {0:0.##} Tf {1:0.##} TL {2:0.##} {3:0.##} Td" & vbLf, tamano, interlineado, margen, alto - margen - tamano)
                For l As Integer = p * porPagina To Math.Min(Lineas.Count, (p + 1) * porPagina) - 1
                    contenido.Append("(").Append(Lineas(l).Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*" & vbLf)
                Next
                contenido.Append("ET")
                Dim flujo() As Byte = ansi.GetBytes(contenido.ToString)

                hijos.AppendFormat("{0} 0 R ", objetos.Count + 1)
                objetos.Add(ansi.GetBytes(String.Format(CultureInfo.InvariantCulture,
                    "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0} {1}] /Resources << /Font << /F1 3 0 R >> >> /Contents {2} 0 R >>",
                    ancho, alto, objetos.Count + 2)))
                Using ms As New MemoryStream
                    Dim encabezado() As Byte = ansi.GetBytes("<< /Length " & flujo.Length.ToString & " >>" & vbLf & "stream" & vbLf)
                    Dim pie() As Byte = ansi.GetBytes(vbLf & "endstream")
                    ms.Write(encabezado, 0, encabezado.Length)
                    ms.Write(flujo, 0, flujo.Length)
                    ms.Write(pie, 0, pie.Length)
                    objetos.Add(ms.ToArray)
                End Using
            Next
            objetos(1) = ansi.GetBytes("<< /Type /Pages /Kids [" & hijos.ToString.Trim & "] /Count " & paginas.ToString & " >>")

            Using salida As New MemoryStream
                Dim posiciones As New List(Of Long)
                Dim escribir = Sub(t As String)
                                   Dim b() As Byte = ansi.GetBytes(t)
                                   salida.Write(b, 0, b.Length)
                               End Sub

                escribir("%PDF-1.4" & vbLf)
                For i As Integer = 0 To objetos.Count - 1
                    posiciones.Add(salida.Position)
                    escribir((i + 1).ToString & " 0 obj" & vbLf)
                    salida.Write(objetos(i), 0, objetos(i).Length)
                    escribir(vbLf & "endobj" & vbLf)
                Next
                Dim inicioXref As Long = salida.Position
                escribir("xref" & vbLf & "0 " & (objetos.Count + 1).ToString & vbLf & "0000000000 65535 f " & vbLf)
                For Each posicion As Long In posiciones
                    escribir(posicion.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                escribir("trailer" & vbLf & "<< /Size " & (objetos.Count + 1).ToString & " /Root 1 0 R >>" & vbLf &
                         "startxref" & vbLf & inicioXref.ToString & vbLf & "%%EOF" & vbLf)
                Return salida.ToArray
            End Using
        End Function

    End Class

End Namespace
