' Sustituto (stand-in) de la interop de Excel (Microsoft.Office.Interop.Excel): Application con el
' ProgId "Excel.Application", Workbooks, Workbook, Worksheet, Range, Font, Interior y Border, solo
' con lo que llama el codigo. No hay Excel: el libro vive en memoria (valor, formato numerico,
' negrita y color de cada celda) y SaveAs lo escribe como hoja de calculo XML (SpreadsheetML 2003),
' que abren Excel y LibreOffice.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Xml

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly mLibros As New Workbooks(Me)

        Public ReadOnly Property Workbooks() As Workbooks
            Get
                Return mLibros
            End Get
        End Property

        Public ReadOnly Property ActiveWorkbook() As Workbook
            Get
                Return mLibros.Activo
            End Get
        End Property

        'Sin Excel no hay avisos que mostrar; se guarda lo que se pide.
        Public Property DisplayAlerts() As Boolean = True

        'No hay proceso de Excel que terminar.
        Public Sub Quit()
        End Sub
    End Class

    <ProgId("Excel.Application")>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly mLista As New List(Of Workbook)
        Friend Activo As Workbook

        Friend Sub New(ByVal Aplicacion As Application)
        End Sub

        Public Function Add(Optional ByVal Template As Object = Nothing) As Workbook
            Activo = New Workbook("Hoja1")
            mLista.Add(Activo)
            Return Activo
        End Function

        ''' <summary>
        ''' Abre un archivo de texto delimitado en un libro nuevo de una hoja (el libro activo).
        ''' El archivo se lee en UTF-8, como lo escribe FileOpen en Mono; FieldInfo es un arreglo
        ''' (n, 2) de numero de columna y XlColumnDataType: las columnas xlTextFormat quedan como texto,
        ''' en las demas los numeros se guardan como numeros.
        ''' </summary>
        Public Sub OpenText(ByVal Filename As String, Optional ByVal Origin As Object = Nothing, Optional ByVal StartRow As Object = Nothing,
                            Optional ByVal DataType As Object = Nothing, Optional ByVal TextQualifier As XlTextQualifier = XlTextQualifier.xlTextQualifierDoubleQuote,
                            Optional ByVal ConsecutiveDelimiter As Object = Nothing, Optional ByVal Tab As Object = Nothing, Optional ByVal Semicolon As Object = Nothing,
                            Optional ByVal Comma As Object = Nothing, Optional ByVal Space As Object = Nothing, Optional ByVal Other As Object = Nothing,
                            Optional ByVal OtherChar As Object = Nothing, Optional ByVal FieldInfo As Object = Nothing)
            Dim separadores As New List(Of Char)
            Dim comilla As Char = Nothing
            Dim columnasTexto As New List(Of Integer)
            Dim libro As New Workbook(Path.GetFileNameWithoutExtension(Filename))
            Dim hoja As Worksheet = libro.Hojas(0)
            Dim lineas() As String
            Dim fila As Integer = 1

            If Tab IsNot Nothing AndAlso CBool(Tab) Then separadores.Add(ControlChars.Tab)
            If Semicolon IsNot Nothing AndAlso CBool(Semicolon) Then separadores.Add(";"c)
            If Comma IsNot Nothing AndAlso CBool(Comma) Then separadores.Add(","c)
            If Space IsNot Nothing AndAlso CBool(Space) Then separadores.Add(" "c)
            If Other IsNot Nothing AndAlso CBool(Other) Then separadores.Add(CStr(OtherChar)(0))
            If TextQualifier = XlTextQualifier.xlTextQualifierDoubleQuote Then comilla = """"c
            If TextQualifier = XlTextQualifier.xlTextQualifierSingleQuote Then comilla = "'"c

            If FieldInfo IsNot Nothing Then
                Dim info As Array = CType(FieldInfo, Array)
                For i As Integer = info.GetLowerBound(0) To info.GetUpperBound(0)
                    If CInt(info.GetValue(i, info.GetLowerBound(1) + 1)) = XlColumnDataType.xlTextFormat Then
                        columnasTexto.Add(CInt(info.GetValue(i, info.GetLowerBound(1))))
                    End If
                Next
            End If

            lineas = File.ReadAllLines(Filename, Encoding.UTF8)
            For l As Integer = If(StartRow Is Nothing, 1, CInt(StartRow)) - 1 To lineas.Length - 1
                Dim columna As Integer = 1
                For Each strCampo As String In Separar(lineas(l), separadores, comilla)
                    Dim dblNumero As Double
                    If strCampo <> "" Then
                        Dim celda As Celda = hoja.ObtenerCelda(fila, columna)
                        If columnasTexto.Contains(columna) Then
                            celda.Formato = "@"
                            celda.Valor = strCampo
                        ElseIf Double.TryParse(strCampo, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, dblNumero) Then
                            celda.Valor = dblNumero
                        Else
                            celda.Valor = strCampo
                        End If
                    End If
                    columna += 1
                Next
                fila += 1
            Next

            Activo = libro
            mLista.Add(libro)
        End Sub

        'Parte una linea en campos; el calificador de texto encierra campos que llevan separadores.
        Private Shared Function Separar(ByVal Linea As String, ByVal Separadores As List(Of Char), ByVal Comilla As Char) As List(Of String)
            Dim campos As New List(Of String)
            Dim actual As New StringBuilder
            Dim entreComillas As Boolean = False
            Dim i As Integer = 0

            While i < Linea.Length
                Dim c As Char = Linea(i)
                If entreComillas Then
                    If c = Comilla AndAlso i + 1 < Linea.Length AndAlso Linea(i + 1) = Comilla Then
                        actual.Append(c)
                        i += 1
                    ElseIf c = Comilla Then
                        entreComillas = False
                    Else
                        actual.Append(c)
                    End If
                ElseIf Comilla <> Nothing AndAlso c = Comilla AndAlso actual.Length = 0 Then
                    entreComillas = True
                ElseIf Separadores.Contains(c) Then
                    campos.Add(actual.ToString)
                    actual.Clear()
                Else
                    actual.Append(c)
                End If
                i += 1
            End While
            campos.Add(actual.ToString)
            Return campos
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Hojas As New List(Of Worksheet)
        Private mHojaActiva As Worksheet

        Friend Sub New(ByVal NombreHoja As String)
            mHojaActiva = New Worksheet(Me, NombreHoja)
            Hojas.Add(mHojaActiva)
        End Sub

        'Por numero (desde 1) o por nombre.
        Public ReadOnly Property Worksheets(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then Return Hojas.Find(Function(h) String.Compare(h.Name, CStr(Index), True) = 0)
                Return Hojas(CInt(Index) - 1)
            End Get
        End Property

        Public Property ActiveSheet() As Object
            Get
                Return mHojaActiva
            End Get
            Friend Set(ByVal value As Object)
                mHojaActiva = CType(value, Worksheet)
            End Set
        End Property

        ''' <summary>
        ''' Guarda el libro en Filename como hoja de calculo XML (SpreadsheetML 2003), sea cual sea
        ''' FileFormat.
        ''' </summary>
        Public Sub SaveAs(ByVal Filename As Object, Optional ByVal FileFormat As Object = Nothing, Optional ByVal Password As Object = Nothing,
                          Optional ByVal WriteResPassword As Object = Nothing, Optional ByVal ReadOnlyRecommended As Object = Nothing,
                          Optional ByVal CreateBackup As Object = Nothing, Optional ByVal AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange)
            Const ss As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim estilos As New Dictionary(Of String, String)
            Dim ajustes As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}

            'Un estilo por cada combinacion de negrita, color y formato numerico.
            For Each hoja As Worksheet In Hojas
                For Each celda As Celda In hoja.Celdas.Values
                    If celda.ClaveEstilo <> "" AndAlso Not estilos.ContainsKey(celda.ClaveEstilo) Then
                        estilos.Add(celda.ClaveEstilo, "s" & (estilos.Count + 1).ToString)
                    End If
                Next
            Next

            Using xml As XmlWriter = XmlWriter.Create(CStr(Filename), ajustes)
                xml.WriteStartDocument()
                xml.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                xml.WriteStartElement("", "Workbook", ss)
                xml.WriteAttributeString("xmlns", "ss", Nothing, ss)

                xml.WriteStartElement("", "Styles", ss)
                For Each par As KeyValuePair(Of String, String) In estilos
                    Dim partes() As String = par.Key.Split("|"c)
                    xml.WriteStartElement("", "Style", ss)
                    xml.WriteAttributeString("ss", "ID", ss, par.Value)
                    If partes(0) = "1" Then
                        xml.WriteStartElement("", "Font", ss)
                        xml.WriteAttributeString("ss", "Bold", ss, "1")
                        xml.WriteEndElement()
                    End If
                    If partes(1) = "15" Then
                        xml.WriteStartElement("", "Interior", ss)
                        xml.WriteAttributeString("ss", "Color", ss, "#C0C0C0")
                        xml.WriteAttributeString("ss", "Pattern", ss, "Solid")
                        xml.WriteEndElement()
                    End If
                    If partes(2) <> "" Then
                        xml.WriteStartElement("", "NumberFormat", ss)
                        xml.WriteAttributeString("ss", "Format", ss, partes(2))
                        xml.WriteEndElement()
                    End If
                    xml.WriteEndElement()
                Next
                xml.WriteEndElement()

                For Each hoja As Worksheet In Hojas
                    xml.WriteStartElement("", "Worksheet", ss)
                    xml.WriteAttributeString("ss", "Name", ss, hoja.Name)
                    xml.WriteStartElement("", "Table", ss)

                    For Each columna As Integer In hoja.AnchoAutomatico
                        Dim intLargo As Integer = 0
                        For Each celda As Celda In hoja.Celdas.Values
                            If celda.Columna = columna Then intLargo = Math.Max(intLargo, celda.Texto.Length)
                        Next
                        xml.WriteStartElement("", "Column", ss)
                        xml.WriteAttributeString("ss", "Index", ss, columna.ToString)
                        xml.WriteAttributeString("ss", "Width", ss, (intLargo * 6 + 6).ToString)
                        xml.WriteEndElement()
                    Next

                    Dim filaActual As Integer = 0
                    For Each celda As Celda In hoja.Celdas.Values.OrderBy(Function(c) c.Fila).ThenBy(Function(c) c.Columna)
                        If celda.Fila <> filaActual Then
                            If filaActual <> 0 Then xml.WriteEndElement()
                            filaActual = celda.Fila
                            xml.WriteStartElement("", "Row", ss)
                            xml.WriteAttributeString("ss", "Index", ss, filaActual.ToString)
                        End If
                        xml.WriteStartElement("", "Cell", ss)
                        xml.WriteAttributeString("ss", "Index", ss, celda.Columna.ToString)
                        If celda.ClaveEstilo <> "" Then xml.WriteAttributeString("ss", "StyleID", ss, estilos(celda.ClaveEstilo))
                        If celda.Valor IsNot Nothing AndAlso Not IsDBNull(celda.Valor) Then
                            xml.WriteStartElement("", "Data", ss)
                            xml.WriteAttributeString("ss", "Type", ss, celda.TipoDato)
                            xml.WriteString(celda.Texto)
                            xml.WriteEndElement()
                        End If
                        xml.WriteEndElement()
                    Next
                    If filaActual <> 0 Then xml.WriteEndElement()

                    xml.WriteEndElement()
                    xml.WriteEndElement()
                Next

                xml.WriteEndElement()
                xml.WriteEndDocument()
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly mLibro As Workbook
        Friend ReadOnly Celdas As New Dictionary(Of Long, Celda)
        Friend ReadOnly AnchoAutomatico As New SortedSet(Of Integer)

        Friend Sub New(ByVal Libro As Workbook, ByVal Nombre As String)
            mLibro = Libro
            Name = Nombre
        End Sub

        Public Property Name() As String

        'Una hoja sin ventana: la visibilidad solo se guarda.
        Public Property Visible() As Object = XlSheetVisibility.xlSheetVisible

        Public Sub Activate()
            mLibro.ActiveSheet = Me
        End Sub

        ''' <summary>
        ''' Rango por direccion ("A1", "A1:R51") o por sus dos esquinas (rangos o direcciones).
        ''' </summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                Dim r1 As Range = If(TypeOf Cell1 Is Range, CType(Cell1, Range), Direccion(CStr(Cell1)))
                If Cell2 Is Nothing Then Return r1
                Dim r2 As Range = If(TypeOf Cell2 Is Range, CType(Cell2, Range), Direccion(CStr(Cell2)))
                Return New Range(Me, Math.Min(r1.Fila1, r2.Fila1), Math.Min(r1.Columna1, r2.Columna1),
                                 Math.Max(r1.Fila2, r2.Fila2), Math.Max(r1.Columna2, r2.Columna2))
            End Get
        End Property

        Public ReadOnly Property Cells(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Return New Range(Me, CInt(RowIndex), CInt(ColumnIndex), CInt(RowIndex), CInt(ColumnIndex))
            End Get
        End Property

        'Desde la primera hasta la ultima celda con valor o formato.
        Public ReadOnly Property UsedRange() As Range
            Get
                If Celdas.Count = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, Celdas.Values.Min(Function(c) c.Fila), Celdas.Values.Min(Function(c) c.Columna),
                                 Celdas.Values.Max(Function(c) c.Fila), Celdas.Values.Max(Function(c) c.Columna))
            End Get
        End Property

        Friend Function ObtenerCelda(ByVal Fila As Integer, ByVal Columna As Integer) As Celda
            Dim clave As Long = CLng(Fila) * 65536 + Columna
            Dim celda As Celda = Nothing
            If Not Celdas.TryGetValue(clave, celda) Then
                celda = New Celda With {.Fila = Fila, .Columna = Columna}
                Celdas.Add(clave, celda)
            End If
            Return celda
        End Function

        'Direccion A1 (con o sin $) de una celda o de un rango.
        Private Function Direccion(ByVal Texto As String) As Range
            Dim partes() As String = Texto.Replace("$", "").ToUpper.Split(":"c)
            Dim f1, c1, f2, c2 As Integer
            Celda.Posicion(partes(0), f1, c1)
            If partes.Length > 1 Then Celda.Posicion(partes(1), f2, c2) Else f2 = f1 : c2 = c1
            Return New Range(Me, Math.Min(f1, f2), Math.Min(c1, c2), Math.Max(f1, f2), Math.Max(c1, c2))
        End Function
    End Class

    Public Class Range
        Private ReadOnly mHoja As Worksheet
        Friend ReadOnly Fila1, Columna1, Fila2, Columna2 As Integer
        'C: celdas, F: filas, K: columnas (lo que cuenta Count).
        Private ReadOnly mModo As Char

        Friend Sub New(ByVal Hoja As Worksheet, ByVal F1 As Integer, ByVal C1 As Integer, ByVal F2 As Integer, ByVal C2 As Integer, Optional ByVal Modo As Char = "C"c)
            mHoja = Hoja
            Fila1 = F1 : Columna1 = C1 : Fila2 = F2 : Columna2 = C2
            mModo = Modo
        End Sub

        Friend Iterator Function Todas() As IEnumerable(Of Celda)
            For f As Integer = Fila1 To Fila2
                For c As Integer = Columna1 To Columna2
                    Yield mHoja.ObtenerCelda(f, c)
                Next
            Next
        End Function

        Public Property Value() As Object
            Get
                Return mHoja.ObtenerCelda(Fila1, Columna1).Valor
            End Get
            Set(ByVal value As Object)
                For Each celda As Celda In Todas()
                    celda.Valor = value
                Next
            End Set
        End Property

        Public Property NumberFormat() As Object
            Get
                Return mHoja.ObtenerCelda(Fila1, Columna1).Formato
            End Get
            Set(ByVal value As Object)
                For Each celda As Celda In Todas()
                    celda.Formato = CStr(value)
                Next
            End Set
        End Property

        Public ReadOnly Property Font() As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior() As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Public ReadOnly Property Borders(ByVal Index As Object) As Border
            Get
                Return New Border
            End Get
        End Property

        'Sin argumentos el rango mismo; con fila y columna, la celda relativa al rango.
        Public ReadOnly Property Cells(Optional ByVal RowIndex As Object = Nothing, Optional ByVal ColumnIndex As Object = Nothing) As Range
            Get
                If RowIndex Is Nothing Then Return New Range(mHoja, Fila1, Columna1, Fila2, Columna2)
                Dim f As Integer = Fila1 + CInt(RowIndex) - 1
                Dim c As Integer = Columna1 + CInt(ColumnIndex) - 1
                Return New Range(mHoja, f, c, f, c)
            End Get
        End Property

        Public ReadOnly Property Rows() As Range
            Get
                Return New Range(mHoja, Fila1, Columna1, Fila2, Columna2, "F"c)
            End Get
        End Property

        Public ReadOnly Property Columns() As Range
            Get
                Return New Range(mHoja, Fila1, Columna1, Fila2, Columna2, "K"c)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Select Case mModo
                    Case "F"c : Return Fila2 - Fila1 + 1
                    Case "K"c : Return Columna2 - Columna1 + 1
                    Case Else : Return (Fila2 - Fila1 + 1) * (Columna2 - Columna1 + 1)
                End Select
            End Get
        End Property

        'No hay pantalla: seleccionar no cambia el libro.
        Public Sub [Select]()
        End Sub

        'El ancho de cada columna del rango se calcula al guardar, segun su texto mas largo.
        Public Sub AutoFit()
            For c As Integer = Columna1 To Columna2
                mHoja.AnchoAutomatico.Add(c)
            Next
        End Sub

        'Sin motor de formatos automaticos: las celdas quedan con el formato que ya tienen.
        Public Sub AutoFormat(Optional ByVal Format As Object = Nothing)
        End Sub
    End Class

    Public Class Font
        Private ReadOnly mRango As Range

        Friend Sub New(ByVal Rango As Range)
            mRango = Rango
        End Sub

        Public Property Bold() As Object
            Get
                Return mRango.Todas.First.Negrita
            End Get
            Set(ByVal value As Object)
                For Each celda As Celda In mRango.Todas
                    celda.Negrita = CBool(value)
                Next
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly mRango As Range

        Friend Sub New(ByVal Rango As Range)
            mRango = Rango
        End Sub

        'Solo el indice 15 (gris) se escribe como color al guardar.
        Public Property ColorIndex() As Object
            Get
                Return mRango.Todas.First.ColorIndice
            End Get
            Set(ByVal value As Object)
                For Each celda As Celda In mRango.Todas
                    celda.ColorIndice = CInt(value)
                Next
            End Set
        End Property
    End Class

    'Los bordes no se dibujan en el archivo: el estilo de linea solo se guarda.
    Public Class Border
        Public Property LineStyle() As Object
    End Class

    Friend Class Celda
        Public Fila, Columna As Integer
        Public Valor As Object
        Public Formato As String = ""
        Public Negrita As Boolean
        Public ColorIndice As Integer

        Public ReadOnly Property ClaveEstilo() As String
            Get
                If Not Negrita AndAlso ColorIndice <> 15 AndAlso Formato = "" Then Return ""
                Return If(Negrita, "1", "0") & "|" & ColorIndice.ToString & "|" & Formato
            End Get
        End Property

        'Number, Boolean o String segun el valor; el formato "@" lo deja como texto.
        Public ReadOnly Property TipoDato() As String
            Get
                If Formato = "@" Then Return "String"
                If TypeOf Valor Is Boolean Then Return "Boolean"
                If TypeOf Valor Is String OrElse TypeOf Valor Is Date OrElse Not IsNumeric(Valor) Then Return "String"
                Return "Number"
            End Get
        End Property

        Public ReadOnly Property Texto() As String
            Get
                If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
                If TipoDato = "Boolean" Then Return If(CBool(Valor), "1", "0")
                If TipoDato = "Number" Then Return Convert.ToString(Valor, CultureInfo.InvariantCulture)
                Return CStr(Valor)
            End Get
        End Property

        'Fila y columna de una direccion como "R51".
        Public Shared Sub Posicion(ByVal Direccion As String, ByRef Fila As Integer, ByRef Columna As Integer)
            Dim i As Integer = 0
            Columna = 0
            While i < Direccion.Length AndAlso Char.IsLetter(Direccion(i))
                Columna = Columna * 26 + (AscW(Direccion(i)) - AscW("A"c) + 1)
                i += 1
            End While
            Fila = CInt(Direccion.Substring(i))
        End Sub
    End Class

End Namespace
