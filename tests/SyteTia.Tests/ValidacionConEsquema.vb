Imports System.IO

''' <summary>
''' Validación de comprobantes contra los esquemas de 005 (SyteTia/src/My/Resources), que las clases buscan en la
''' carpeta de trabajo. Se enlaza también en ModuloVentas.Tests.
''' </summary>
Friend Module ValidacionConEsquema

    ''' <summary>
    ''' Corre la acción con una carpeta de trabajo nueva que tiene el esquema de los recursos de 005 copiado como
    ''' nombre; al terminar regresa a la carpeta anterior y borra la nueva.
    ''' </summary>
    Friend Sub EnCarpetaConEsquema(ByVal esquema As String, ByVal nombre As String, ByVal accion As Action(Of String))
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "comprobantes-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "SyteTia", "src", "My", "Resources", esquema), Path.Combine(carpeta, nombre))
        Dim anterior As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = carpeta
        Try
            accion(carpeta)
        Finally
            Environment.CurrentDirectory = anterior
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    ''' <summary>
    ''' El texto de un comprobante completo para el esquema del espacio dado (2.2 o 3.2, con los atributos de su
    ''' versión); sin el RFC del receptor el esquema lo rechaza.
    ''' </summary>
    Friend Function DocumentoCompleto(ByVal espacio As String, ByVal atributos As String, Optional ByVal rfcReceptor As String = " rfc=""XAXX010101000""") As String
        Return "<Comprobante xmlns=""" & espacio & """ " & atributos & " fecha=""2013-05-07T14:03:09"" sello=""c2VsbG8="" formaDePago=""PAGO EN UNA SOLA EXHIBICION""" &
               " noCertificado=""30001000000300023708"" certificado=""MIIC"" subTotal=""200"" total=""232"" tipoDeComprobante=""ingreso"" metodoDePago=""EFECTIVO""" &
               " LugarExpedicion=""MONTERREY""><Emisor rfc=""AAA010101AAA""><RegimenFiscal Regimen=""REGIMEN GENERAL""/></Emisor><Receptor" & rfcReceptor & "/>" &
               "<Conceptos><Concepto cantidad=""2"" unidad=""PIEZA"" descripcion=""PARACETAMOL 500MG"" valorUnitario=""100"" importe=""200""/></Conceptos><Impuestos/></Comprobante>"
    End Function

    ''' <summary>
    ''' Con el esquema de los recursos de 005 copiado como nombre en una carpeta de trabajo nueva, valida por ruta
    ''' un archivo con el texto malo y luego el mismo archivo reescrito con el bueno, con la misma función.
    ''' </summary>
    Friend Function ValidarMaloYCorregido(ByVal validar As Func(Of String, Boolean), ByVal esquema As String, ByVal nombre As String, ByVal malo As String, ByVal bueno As String) As Boolean()
        Dim resultado As Boolean() = Nothing
        EnCarpetaConEsquema(esquema, nombre,
                            Sub(carpeta)
                                Dim ruta As String = Path.Combine(carpeta, "comprobante.xml")
                                File.WriteAllText(ruta, malo)
                                Dim primero As Boolean = validar(ruta)
                                File.WriteAllText(ruta, bueno)
                                resultado = New Boolean() {primero, validar(ruta)}
                            End Sub)
        Return resultado
    End Function

End Module
