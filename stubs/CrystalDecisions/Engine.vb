' Sustituto (stand-in) de CrystalDecisions.CrystalReports.Engine. No hay motor de reportes ni
' diseños .rpt: un reporte guarda las tablas que se le asignan, sus objetos de texto y sus secciones
' (creados al pedirlos por nombre o por indice) y los escribe como texto: en pantalla (el visor), a
' la impresora o a un archivo (PDF de texto o texto plano).
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly mDefinicion As New ReportDefinition
        Private ReadOnly mBaseDatos As New Database
        Private ReadOnly mOpcionesExportar As New ExportOptions
        Private ReadOnly mOpcionesImpresion As New PrintOptions

        'Nombre del diseño incrustado; aqui solo da nombre al reporte.
        Public Overridable Property ResourceName() As String = ""

        Public ReadOnly Property Name() As String
            Get
                If ResourceName <> "" Then Return Path.GetFileNameWithoutExtension(ResourceName)
                Return Me.GetType().Name
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return mDefinicion
            End Get
        End Property

        Public ReadOnly Property Database() As Database
            Get
                Return mBaseDatos
            End Get
        End Property

        Public ReadOnly Property ExportOptions() As ExportOptions
            Get
                Return mOpcionesExportar
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return mOpcionesImpresion
            End Get
        End Property

        ''' <summary>
        ''' Asigna los datos: un DataTable va a la tabla del reporte con su mismo nombre; un DataSet,
        ''' cada una de sus tablas.
        ''' </summary>
        Public Sub SetDataSource(ByVal dataSet As Object)
            If TypeOf dataSet Is DataSet Then
                For Each dt As DataTable In CType(dataSet, DataSet).Tables
                    mBaseDatos.Tables(dt.TableName).SetDataSource(dt)
                Next
            ElseIf TypeOf dataSet Is DataTable Then
                mBaseDatos.Tables(CType(dataSet, DataTable).TableName).SetDataSource(dataSet)
            Else
                Throw New ArgumentException("Origen de datos no soportado por el reporte: " & If(dataSet Is Nothing, "Nothing", dataSet.GetType().Name))
            End If
        End Sub

        ''' <summary>
        ''' Exporta segun ExportOptions: destino DiskFile con DiskFileDestinationOptions; formato
        ''' PortableDocFormat escribe un PDF con el texto del reporte, cualquier otro texto plano.
        ''' </summary>
        Public Sub Export()
            Dim opciones As DiskFileDestinationOptions = TryCast(mOpcionesExportar.DestinationOptions, DiskFileDestinationOptions)

            If mOpcionesExportar.ExportDestinationType <> ExportDestinationType.DiskFile OrElse opciones Is Nothing OrElse String.IsNullOrEmpty(opciones.DiskFileName) Then
                Throw New ExportException("El reporte " & Name & " solo se puede exportar a un archivo en disco")
            End If

            If mOpcionesExportar.ExportFormatType = ExportFormatType.PortableDocFormat Then
                File.WriteAllBytes(opciones.DiskFileName, DocumentoPdf.Crear(Me, mOpcionesImpresion.PaperOrientation = PaperOrientation.Landscape))
            Else
                File.WriteAllLines(opciones.DiskFileName, Lineas(), Encoding.UTF8)
            End If
        End Sub

        ''' <summary>
        ''' El texto del reporte: los objetos de texto no suprimidos, en el orden en que se asignaron,
        ''' y despues cada tabla con sus encabezados y sus renglones en columnas. Las columnas de
        ''' imagen (bytes) no se escriben. Con Caracteres (los que caben a lo ancho de la hoja) ninguna
        ''' linea pasa de ese ancho: las columnas que no caben siguen en lineas de continuacion.
        ''' </summary>
        Friend Function Lineas(Optional ByVal Caracteres As Integer = 0) As List(Of String)
            Dim lista As New List(Of String)

            For Each objeto As ReportObject In mDefinicion.ReportObjects.Lista
                Dim texto As TextObject = TryCast(objeto, TextObject)
                If texto IsNot Nothing AndAlso Not texto.ObjectFormat.EnableSuppress AndAlso Not String.IsNullOrEmpty(texto.Text) Then
                    lista.Add(texto.Text)
                End If
            Next

            For Each tabla As Table In mBaseDatos.Tables.Lista
                If tabla.Datos Is Nothing Then Continue For
                Dim columnas As List(Of DataColumn) = tabla.Datos.Columns.Cast(Of DataColumn).Where(Function(c) c.DataType IsNot GetType(Byte())).ToList
                Dim anchos As New List(Of Integer)

                For Each columna As DataColumn In columnas
                    Dim ancho As Integer = columna.ColumnName.Length
                    For Each renglon As DataRow In tabla.Datos.Rows
                        If renglon.RowState <> DataRowState.Deleted Then ancho = Math.Max(ancho, Valor(renglon(columna)).Length)
                    Next
                    anchos.Add(Math.Min(ancho, 40))
                Next

                'Las columnas de cada linea de un renglon: todas, o las que caben en Caracteres.
                Dim tramos As New List(Of List(Of Integer))
                Dim largo As Integer = 0
                For i As Integer = 0 To anchos.Count - 1
                    If tramos.Count = 0 OrElse (Caracteres > 0 AndAlso largo + 2 + anchos(i) > Caracteres) Then
                        tramos.Add(New List(Of Integer))
                        largo = If(tramos.Count = 1, 0, 2) + anchos(i)
                    Else
                        largo += 2 + anchos(i)
                    End If
                    tramos(tramos.Count - 1).Add(i)
                Next
                Dim agregar = Sub(textos As List(Of String))
                                  For t As Integer = 0 To tramos.Count - 1
                                      lista.Add(If(t = 0, "", "  ") & String.Join("  ", tramos(t).Select(Function(i) textos(i))))
                                  Next
                              End Sub

                lista.Add("")
                agregar(columnas.Select(Function(c, i) Ajustar(c.ColumnName, anchos(i))).ToList)
                agregar(anchos.Select(Function(a) New String("-"c, a)).ToList)
                For Each renglon As DataRow In tabla.Datos.Rows
                    If renglon.RowState = DataRowState.Deleted Then Continue For
                    agregar(columnas.Select(Function(c, i) Ajustar(Valor(renglon(c)), anchos(i))).ToList)
                Next
            Next

            'Un texto (o una sola columna) mas ancho que la hoja sigue en la linea siguiente.
            Dim linea As Integer = 0
            While Caracteres > 0 AndAlso linea < lista.Count
                If lista(linea).TrimEnd.Length > Caracteres Then
                    lista.Insert(linea + 1, lista(linea).Substring(Caracteres))
                    lista(linea) = lista(linea).Substring(0, Caracteres)
                End If
                linea += 1
            End While

            Return lista
        End Function

        Friend Shared Function Valor(ByVal dato As Object) As String
            If dato Is Nothing OrElse IsDBNull(dato) Then Return ""
            Return dato.ToString.Replace(vbCr, " ").Replace(vbLf, " ")
        End Function

        Private Shared Function Ajustar(ByVal texto As String, ByVal ancho As Integer) As String
            If texto.Length > ancho Then Return texto.Substring(0, ancho)
            Return texto.PadRight(ancho)
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Private ReadOnly mSecciones As New Sections
        Private ReadOnly mObjetos As New ReportObjects

        Public ReadOnly Property Sections() As Sections
            Get
                Return mSecciones
            End Get
        End Property

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return mObjetos
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Secciones del reporte. Sin diseño, una seccion existe desde que se pide por indice (se
    ''' llaman Section1, Section2, ...) o por nombre.
    ''' </summary>
    Public Class Sections
        Private ReadOnly mLista As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While mLista.Count <= index
                    mLista.Add(New Section("Section" & (mLista.Count + 1).ToString))
                End While
                Return mLista(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal sectionName As String) As Section
            Get
                Dim seccion As Section = mLista.Find(Function(s) String.Compare(s.Name, sectionName, True) = 0)
                If seccion Is Nothing Then
                    seccion = New Section(sectionName)
                    mLista.Add(seccion)
                End If
                Return seccion
            End Get
        End Property
    End Class

    Public Class Section
        Private ReadOnly mFormato As New SectionFormat

        Friend Sub New(ByVal Nombre As String)
            Name = Nombre
        End Sub

        Public ReadOnly Property Name() As String

        Public ReadOnly Property SectionFormat() As SectionFormat
            Get
                Return mFormato
            End Get
        End Property
    End Class

    Public Class SectionFormat
        Public Property EnableSuppress() As Boolean
    End Class

    ''' <summary>
    ''' Objetos del reporte por nombre. Sin diseño, cada objeto pedido es un TextObject que se crea
    ''' vacio la primera vez.
    ''' </summary>
    Public Class ReportObjects
        Friend ReadOnly Lista As New List(Of ReportObject)

        Default Public ReadOnly Property Item(ByVal objectName As String) As ReportObject
            Get
                Dim objeto As ReportObject = Lista.Find(Function(o) String.Compare(o.Name, objectName, True) = 0)
                If objeto Is Nothing Then
                    objeto = New TextObject(objectName)
                    Lista.Add(objeto)
                End If
                Return objeto
            End Get
        End Property
    End Class

    Public MustInherit Class ReportObject
        Private ReadOnly mFormato As New ObjectFormat

        Friend Sub New(ByVal Nombre As String)
            Name = Nombre
        End Sub

        Public ReadOnly Property Name() As String

        Public ReadOnly Property ObjectFormat() As ObjectFormat
            Get
                Return mFormato
            End Get
        End Property
    End Class

    Public Class TextObject
        Inherits ReportObject

        Friend Sub New(ByVal Nombre As String)
            MyBase.New(Nombre)
        End Sub

        Public Property Text() As String = ""
    End Class

    Public Class ObjectFormat
        Public Property EnableSuppress() As Boolean
    End Class

    Public Class Database
        Private ReadOnly mTablas As New Tables

        Public ReadOnly Property Tables() As Tables
            Get
                Return mTablas
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Tablas del reporte por nombre; sin diseño, una tabla existe desde que se pide.
    ''' </summary>
    Public Class Tables
        Friend ReadOnly Lista As New List(Of Table)

        Default Public ReadOnly Property Item(ByVal tableName As String) As Table
            Get
                Dim tabla As Table = Lista.Find(Function(t) String.Compare(t.Name, tableName, True) = 0)
                If tabla Is Nothing Then
                    tabla = New Table(tableName)
                    Lista.Add(tabla)
                End If
                Return tabla
            End Get
        End Property
    End Class

    Public Class Table
        Friend Datos As DataTable

        Friend Sub New(ByVal Nombre As String)
            Name = Nombre
        End Sub

        Public ReadOnly Property Name() As String

        'Un DataTable, o la tabla del mismo nombre (o la primera) de un DataSet: una copia de sus
        'renglones en ese momento, que se imprime aunque la pantalla limpie la tabla después.
        Public Sub SetDataSource(ByVal val As Object)
            If TypeOf val Is DataSet Then
                Dim ds As DataSet = CType(val, DataSet)
                Datos = If(ds.Tables.Contains(Name), ds.Tables(Name), ds.Tables(0)).Copy()
            Else
                Datos = CType(val, DataTable).Copy()
            End If
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PaperOrientation() As PaperOrientation = PaperOrientation.DefaultPaperOrientation
    End Class

    Public Class EngineException
        Inherits Exception

        Friend Sub New(ByVal Mensaje As String)
            MyBase.New(Mensaje)
        End Sub
    End Class

    Public Class InternalException
        Inherits EngineException

        Friend Sub New(ByVal Mensaje As String)
            MyBase.New(Mensaje)
        End Sub
    End Class

    Public Class ExportException
        Inherits EngineException

        Friend Sub New(ByVal Mensaje As String)
            MyBase.New(Mensaje)
        End Sub
    End Class

End Namespace
