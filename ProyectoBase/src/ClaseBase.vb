Imports Microsoft.VisualBasic
Imports System.Drawing
Imports System.Data.Sql
Imports System.Data
Imports System.Windows.Forms
Imports Torvavan.ConexionSQL
Imports System.Management


Public Class ClaseBase
    Public Const pcCantidad As String = "*"
    Public Const pcDescuento As String = "%"
    Public Const pcPrecio As String = "$"

    Public muTipoConsulta As uTipoConsulta
    Public lcnConexion As Conexion
    Public ldtParametros As configuracionSPDT.camposTablaDTDataTable
    Public ldtGeneral As DataTable
    'Constante para probar en casa sin un certificado
    Public Const LLAVECifrar As String = "<LLAVE_CIFRADO>"
    'Parametros que siver para los sotredProcedure
    Private lParametros As New ArrayList
    Private lTipoDato As New ArrayList
    Private lLongitud As New ArrayList
    Private lDato As New ArrayList

#Region "Metodos privados"

    ''' <summary>
    ''' Determina que datos de la tabla muestra en el grid segun el stored procedure
    ''' </summary>
    ''' <param name="nombreTabla">tabla a consultar</param>
    ''' <param name="nombreStoredProcedure">nombre del stored procedure</param>
    ''' <param name="dtDatos">datatable donde se llenan los datos</param>
    ''' <param name="opcion">opcion que ejecuta del stored procedure</param>
    ''' <param name="filtros">datos para el filtro del stored procedure</param>
    ''' <remarks>
    ''' se utiliza para recuperar datos y mostralos en un grid.
    ''' 
    ''' Es importante el orden en que se colocan los filtros porque tambien
    ''' se debe tomar en cuenta el orden establecido en el stored 
    ''' procedure, este metodo llena los parametros segun el orden
    ''' establecido e la tabla (duscaodos en la columna orden)
    ''' por ejemplo:
    ''' usp Consultar 1, @parametro1, @parametro2
    ''' =>
    ''' traeDatos (tabla, usp, '','',parametro1, 'valor1', 'parametro2','valor2')
    ''' 
    ''' la opcinn es el numero que determina la accion que se ejecutara en la opcion del SP ejecutado
    ''' 
    ''' si el sp usp=0 tiene la opcion que ejecuta el select entondes:
    ''' ej
    ''' usp=0,param1,param2
    ''' 
    ''' traeDatos(tabla,usp, dtDatos,0, 'param1', 'valor1','param2','valor2')
    ''' </remarks>
    Public Sub traeDatos(ByVal nombreTabla As String, ByVal nombreStoredProcedure As String, ByRef dtDatos As DataTable, ByVal opcion As Integer, ParamArray filtros() As Object)
        'creo el datatable que recibe los datos de la tabla
        Dim dtTabla As New configuracionSPDT.camposTablaDTDataTable
        'creo variable que almacena temporalmente el tipo de datos
        Dim tipoDato As SqlDbType
        'varible que almacena temporalmente los datos
        Dim datos As Object
        Try
            'ejecuto el procedimiento almacendo para conocer
            'la estructura de la tabla
            consultaDatosTabla(nombreTabla, dtTabla)
            'preparo los valores para ejecutar el SP
            With lcnConexion.Command
                'indico el nombre del SP
                .CommandText = nombreStoredProcedure
                'indico que se trata de un SP
                .CommandType = CommandType.StoredProcedure
                'con el stored limpio los parametros
                With .Parameters
                    .Clear()
                    'agrego los parametros
                    For i As Integer = 0 To dtTabla.Rows.Count - 1
                        'selecciono el tipo de dato
                        tipoDato = seleccionaTipoDato(dtTabla(i).tipoDato)
                        'igualo el dato en turno a nada
                        datos = Nothing
                        'selecciono el tipo de datos, usando para ello el tipo de datos del objeto
                        'entonces lo recorro como si recorera un DataReader.
                        For datoFiltro As Integer = 0 To filtros.Length - 1 Step 2
                            If filtros(datoFiltro).ToString = dtTabla(i).nombreCampo Then
                                datos = filtros(datoFiltro + 1)
                                Exit For
                            End If
                        Next
                        'verifico si el dato se encontro en el arreglo filtros para añadirlo 
                        'al comando del Sp, si no lo coloco como null
                        'si no se encontro el dato, lo cambio por un null 
                        'usando para ello la fecha de "minima" sql
                        Select Case tipoDato
                            ' A missing value still produces a parameter, with a typed
                            ' default: "" for text, today's date for dates, DBNull for images,
                            ' and 0 for everything else.
                            Case SqlDbType.Char, SqlDbType.NChar, SqlDbType.NVarChar, SqlDbType.VarChar, SqlDbType.Text, SqlDbType.NText
                                'tipos de datos de entrada que aceptan longitudes
                                If Not IsNothing(datos) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato, dtTabla(i).longitudDato).Value = datos
                                Else
                                    '---------------------Que hacer cuando se espera un nvarchar o varchar y no se envia ningun dato-----------------
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato, dtTabla(i).longitudDato).Value = ""
                                End If
                            Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.Date, SqlDbType.DateTime2
                                'si hay dato
                                If Not IsNothing(datos) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = datos
                                Else
                                    '-------------------------------Que hacer cuando se espera un la fecha minima sql y se enviar ningun dato-----------------
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = Now.Date
                                End If
                            Case SqlDbType.Image
                                If Not IsNothing(datos) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = datos
                                Else
                                    '--------------------------------Que hacer cuando se espera una imagen y se enviar ningun dato-----------------
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = DBNull.Value
                                End If
                            Case Else
                                'para el resto de los casos extraño
                                'incluye el uso cuando se tiene un null, pero es otro tipo
                                'no especificaso
                                If Not IsNothing(datos) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = datos
                                Else
                                    '--------------------------------Que hacer cuando hay un dato que jamas se espera recibir en un SP------------------
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = 0
                                End If
                        End Select
                    Next
                    ' @opcion is always sent here as TinyInt, so opcion must fit 0 to 255.
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            'ejecutamos el Stored procedure
            lcnConexion.ExecSPQuery(dtDatos, True, SchemaType.Source, True)

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los datos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Guarda los datos tanto para actualizar como para borrar de la tabla
    ''' segun los datos colocados en el stored procedure
    ''' </summary>
    ''' <param name="nombreTabla">tabla a consultar</param>
    ''' <param name="nombreStoredProcedure">nombre del stored procedure</param>
    ''' <param name="parametroRetorno">parametro que devuelve el SP</param>
    ''' <param name="opcion">opcion que ejecuta del stored procedure</param>
    ''' <param name="datos">datos para el filtro del stored procedure</param>
    ''' <returns>Verdadero o falso</returns>
    ''' <remarks>
    ''' se utiliza para manda a la BD informacion de actualizar o borrar
    ''' 
    ''' Es importante el orden en que se colocan los filtros porque tambien
    ''' se debe tomar en cuenta el orden establecido en el stored 
    ''' procedure, este metodo llena los parametros segun el orden
    ''' establecido e la tabla (duscaodos en la columna orden)
    ''' por ejemplo:
    ''' usp Insertar 1, @NumeroProducto, @precioVenta, @descripcion
    ''' =>
    ''' afectarBD (tabla,usp,1,@NumeroProducto, 16885, @precioVenta, 1.20, @descripcion,'NIKON')
    '''
    ''' se retira el opcional de los parametros, debido a que puede uno cambiar el orden de los filtros
    ''' y no es nada util.
    ''' </remarks>
    Public Function afectarBD(ByVal nombreTabla As String, ByVal nombreStoredProcedure As String, ByVal parametroRetorno As String, ByVal opcion As Integer, ParamArray datos() As Object) As Integer
        'creo el datatable que recibe los datos de la tabla
        Dim dtTabla As New configuracionSPDT.camposTablaDTDataTable
        'creo variable que almacena temporalmente el tipo de datos
        Dim tipoDato As SqlDbType
        'varible que almacena temporalmente los datos
        Dim dato As Object
        Try
            'ejecuto el procedimiento almacendo para conocer
            'la estructura de la tabla
            consultaDatosTabla(nombreTabla, dtTabla)
            'preparo los valores para ejecutar el SP
            With lcnConexion.Command
                'indico el nombre del SP
                .CommandText = nombreStoredProcedure
                'indico que se trata de un SP
                .CommandType = CommandType.StoredProcedure
                'con el stored limpio los parametros
                With .Parameters
                    .Clear()
                    'agrego los parametros
                    For i As Integer = 0 To dtTabla.Rows.Count - 1
                        'selecciono el tipo de dato
                        tipoDato = seleccionaTipoDato(dtTabla(i).tipoDato)
                        'igualo el dato en turno a nada
                        dato = Nothing
                        'selecciono el tipo de datos, usando para ello el tipo de datos del objeto
                        'entonces lo recorro como si recorera un DataReader.
                        For j As Integer = 0 To datos.Length - 1 Step 2
                            If datos(j).ToString = dtTabla(i).nombreCampo Then
                                dato = datos(j + 1)
                                Exit For
                            End If
                        Next
                        'verifico si el dato se encontro en el arreglo datos para añadirlo 
                        'al comando del Sp, si no lo coloco como null
                        'si no se encontro el dato, lo cambio por un null 
                        'usando para ello la fecha de "minima" sql
                        Select Case tipoDato
                            ' Unlike traeDatos, Text, NText and Image columns fall to Case
                            ' Else here; a missing value is sent as 0, or as DBNull for Image.
                            Case SqlDbType.Char, SqlDbType.NChar, SqlDbType.NVarChar, SqlDbType.VarChar
                                'tipos de datos de entrada que aceptan longitudes
                                If Not IsNothing(dato) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato, dtTabla(i).longitudDato).Value = dato
                                Else
                                    '------------------------------Que hacer cuando se espera un nvarchar o varchar y no se envia ningun dato
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato, dtTabla(i).longitudDato).Value = ""
                                End If
                            Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.Date, SqlDbType.DateTime2
                                'si hay dato
                                If Not IsNothing(dato) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = dato
                                Else
                                    '------------------------------Que hacer cuando se espera un la fecha minima sql y se enviar ningun dato
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = Now.Date
                                End If
                            Case Else
                                'para el resto de los casos, no incluye los blobs
                                '----------------------------Que hacer cuando se espera un dato de caracter y no se envia, se envia numerico 
                                If Not IsNothing(dato) Then
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = dato
                                Else
                                    '-------------------------------Que hacer cuando se espera cualquier dato, se envia, se envia numerico 
                                    .Add("@" & dtTabla(i).nombreCampo, tipoDato).Value = IIf(tipoDato = SqlDbType.Image, DBNull.Value, 0)
                                End If
                        End Select
                    Next
                    'agrego la variable de retorno en el SP si es que lo hay
                    'pregunto si la opcion es mayor a 0 OBLIGATORIO CUANDO HAY OPCIONES en el Stored Procedure
                    If opcion > 0 Then
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                    End If
                    'pregunto si hay parametro de retorno
                    If parametroRetorno.Trim <> "" Then
                        ' parametroRetorno is a column name without "@" and must match one of
                        ' the parameters built above, or Item throws. It becomes InputOutput,
                        ' so the value the procedure writes back stays in
                        ' lcnConexion.Command.Parameters for the caller to read.
                        .Item("@" & parametroRetorno).Direction = ParameterDirection.InputOutput
                    End If
                    'ejecute el Stored Procedure
                End With
            End With
            Return lcnConexion.ExecSPNonQuery
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información", ex)
        End Try
    End Function

    ''' <summary>
    ''' Consulta la estructura de una tabla, devolviendo la información en un DataTable
    ''' </summary>
    ''' <param name="nombreTabla">Tabla a consultar</param>
    ''' <param name="dtCamposTabla">DataTable donde se llenan los datos</param>
    Public Sub consultaDatosTabla(ByVal nombreTabla As String, ByRef dtCamposTabla As configuracionSPDT.camposTablaDTDataTable)
        Try
            dtCamposTabla = New configuracionSPDT.camposTablaDTDataTable
            With lcnConexion.Command
                .CommandText = "upCConsultaTabla"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@nombreTabla", SqlDbType.VarChar, 50).Value = nombreTabla
                End With
            End With
            lcnConexion.ExecSPQuery(dtCamposTabla, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los datos de la tabla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Verifica si hay datos en la memoria del objeto
    ''' </summary>
    ''' <returns>regresa verdadero si hay al menos un registro</returns>
    ''' <remarks>Verifica la existencia de datos en la memoria interna del objeto</remarks>
    Public Function hayDatos() As Boolean
        Try
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si hay datos.", ex)

        End Try
    End Function

    ''' <summary>
    ''' Limpia los datos de la memoria del objeto
    ''' </summary>
    ''' <remarks>Al vaciar el datatable interno asegura que no hay datos en la memoria</remarks>
    Public Sub limpiarDatos()
        Try
            ' Clear removes the rows but keeps the columns, so the default property still
            ' indexes the same columns once rows are added again.
            ldtGeneral.Clear()
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)

        End Try
    End Sub

    ''' <summary>
    ''' Usando el tipo de dato SQL selecciona el tipo de dato del DataTable
    ''' </summary>
    ''' <param name="nombreTipoDatoSQL">Tipo de dato SQL</param>
    ''' <returns>tipo de dato del DataTable</returns>
    ''' <remarks>Para clasificar el tipo de dato, esta consulta realiza esta validación</remarks>
    Private Function seleccionaTipoDato(ByVal nombreTipoDatoSQL As String) As SqlDbType
        Try
            Select Case nombreTipoDatoSQL
                Case "image"
                    seleccionaTipoDato = SqlDbType.Image
                Case "text"
                    seleccionaTipoDato = SqlDbType.Text
                Case "uniqueidentifier"
                    seleccionaTipoDato = SqlDbType.UniqueIdentifier
                Case "tinyint"
                    seleccionaTipoDato = SqlDbType.TinyInt
                Case "smallint"
                    seleccionaTipoDato = SqlDbType.SmallInt
                Case "int"
                    seleccionaTipoDato = SqlDbType.Int
                Case "smalldatetime"
                    seleccionaTipoDato = SqlDbType.SmallDateTime
                Case "real"
                    seleccionaTipoDato = SqlDbType.Real
                Case "money"
                    seleccionaTipoDato = SqlDbType.Money
                Case "datetime"
                    seleccionaTipoDato = SqlDbType.DateTime
                Case "float"
                    seleccionaTipoDato = SqlDbType.Float
                Case "sql_variant"
                    seleccionaTipoDato = SqlDbType.Variant
                Case "ntext"
                    seleccionaTipoDato = SqlDbType.NText
                Case "bit"
                    seleccionaTipoDato = SqlDbType.Bit
                Case "decimal"
                    seleccionaTipoDato = SqlDbType.Decimal
                Case "numeric"
                    seleccionaTipoDato = SqlDbType.Decimal
                Case "smallmoney"
                    seleccionaTipoDato = SqlDbType.SmallMoney
                Case "bigint"
                    seleccionaTipoDato = SqlDbType.BigInt
                Case "varbinary"
                    seleccionaTipoDato = SqlDbType.VarBinary
                Case "varchar"
                    seleccionaTipoDato = SqlDbType.VarChar
                Case "binary"
                    seleccionaTipoDato = SqlDbType.Binary
                Case "char"
                    seleccionaTipoDato = SqlDbType.Char
                Case "timestamp"
                    seleccionaTipoDato = SqlDbType.Timestamp
                Case "nvarchar"
                    seleccionaTipoDato = SqlDbType.NVarChar
                Case "nchar"
                    seleccionaTipoDato = SqlDbType.NChar
                Case "Xml", "xml"
                    seleccionaTipoDato = SqlDbType.Xml
                Case "sysname"
                    seleccionaTipoDato = SqlDbType.NVarChar
                Case "date"
                    seleccionaTipoDato = SqlDbType.Date
                Case "time"
                    seleccionaTipoDato = SqlDbType.Time
                Case "datetime2"
                    seleccionaTipoDato = SqlDbType.DateTime2
                Case Else
                    seleccionaTipoDato = SqlDbType.BigInt
            End Select
        Catch ex As Exception
            Throw New Exception("Error al tratar de seleccionar el tipo de dato", ex)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Starts in single-record mode with an empty general table of its own.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion)
        Try
            muTipoConsulta = uTipoConsulta.vUnRegistro
            lcnConexion = cn
            'creo el DataTable de almacenamiento de campos  
            ldtParametros = New configuracionSPDT.camposTablaDTDataTable
            'creo el datatable general donde almaceno todo 
            ldtGeneral = New DataTable()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto base de catálogos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' ldtGeneral holds the caller's DataTable itself, not a copy, so limpiarDatos and writes
    ''' through the default property change the caller's table as well.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByRef dtDatos As DataTable)
        Try
            muTipoConsulta = uTipoConsulta.vUnRegistro
            lcnConexion = cn
            'creo el DataTable de almacenamiento de campos  
            ldtParametros = New configuracionSPDT.camposTablaDTDataTable
            'creo el datatable general donde almaceno todo 
            ldtGeneral = dtDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto base de catálogos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Propiedades para uso exterior
    ''' Indizada por el entero short
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Se utiliza en los objetos de Interfaz para que sean versatiles.
    ''' Los campos necesarios deben ser indicados en el campo descripcion de la 
    ''' columna en la BD de catalogos, ejemplo: VocacionRegion "codigo,descripcion"</remarks>
    Default Public Property prUnRegistro(ByVal dato As Short) As Object
        Get
            Try
                Return ldtGeneral.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                ldtGeneral.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

#Region "Variables fuera de la BD"
    Private lCodigoRelacionado As String


    Private lCantidad As Double

    Private lPrecio As Double

    Private lPorcentajeDescuento As Double

#End Region

#Region "Metodos y Funciones Publicas"

    'Añadir Codigo
    Public Property prCodigoRelacionado() As String
        Get
            Try
                Return lCodigoRelacionado
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el código EAN del producto.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                lCodigoRelacionado = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el código EAN del producto.", ex)
            End Try
        End Set
    End Property

    'Agregar cantidad
    Public Property prCantidad() As Double
        Get
            Try
                Return lCantidad
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener la cantidad del producto.", ex)
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                lCantidad = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar la cantidad del producto.", ex)
            End Try
        End Set
    End Property

    'Agregar precio
    Public Property prPrecio() As Double
        Get
            Try
                Return lPrecio
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el precio del producto.", ex)
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                lPrecio = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el precio del producto.", ex)
            End Try
        End Set
    End Property

    'Agregar descuento
    Public Property prPorcentajeDescuento() As Double
        Get
            Try
                Return lPorcentajeDescuento
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el porcentaje de descuento.", ex)
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                lPorcentajeDescuento = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el porcentaje de descuento.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns the signed amount to add to Valor to reach the nearest step of Decimales,
    ''' working in hundredths; it does not return the rounded value. For example, 12.34 with
    ''' step 0.05: 34 \ 5 = 6 steps, remainder 4 &gt;= 2.5, so the result is 12 + 0.30 + 0.05 -
    ''' 12.34 = 0.01. For 12.31 the remainder 1 rounds down and the result is -0.01. A step of 0
    ''' or less returns 0.
    ''' </summary>
    Public Function Redondear(ByVal Valor As Double, ByVal Decimales As Double) As Double
        Try
            Dim EnteroDec, EnteroDecAux As Long
            Dim UnidadesDec As Integer
            Dim DecRedondeo As Integer

            If Decimales > 0 Then
                EnteroDec = CLng(Valor * 100) \ 100
                EnteroDecAux = CLng(Valor * 100) Mod 100
                UnidadesDec = EnteroDecAux \ (Decimales * 100)
                DecRedondeo = EnteroDecAux Mod (Decimales * 100)

                If DecRedondeo >= (Decimales * 100) / 2 Then
                    Redondear = EnteroDec + UnidadesDec * Decimales + Decimales - Valor
                Else
                    Redondear = EnteroDec + Decimales * UnidadesDec - Valor
                End If
            Else
                Redondear = 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el redondeo.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Parses an entry of the form number, marker, code. '*' marks a quantity, '$' a price and
    ''' '%' a discount. For example, "3*ABC123" gives quantity 3 and code "ABC123". Any part
    ''' that is absent is stored as 0.
    ''' </summary>
    Public Sub ObtieneValores(ByVal Cadena As String, ByVal Decimales As Int16)
        Try
            Dim dblCantidad As Double
            Dim dblDescuento As Double
            Dim dblPrecio As Double

            ' Stays 1 when no marker is present, so the code is then taken from the start of
            ' the string.
            Dim intPosicion As Int16 = 1

            If InStr(Cadena, pcCantidad, CompareMethod.Text) > 0 Then
                intPosicion = InStr(Cadena, pcCantidad, CompareMethod.Text) + 1
                ' Decimales is an Int16 used as a condition. Any nonzero value keeps decimals
                ' through Format and converts the text back to Double, so Decimales = 2 turns
                ' "1.257" into 1.26. A value of 0 truncates with Int, so "2.7*X" gives 2.
                If Decimales Then
                    ' Each value is the text from position 1 up to its own marker, and
                    ' non-numeric text gives 0. In "2*5$X" the price text is "2*5", so the
                    ' price becomes 0.
                    dblCantidad = Format(CDbl(IIf(IsNumeric(Mid(Cadena, 1, InStr(Cadena, pcCantidad, CompareMethod.Text) - 1)), Mid(Cadena, 1, InStr(Cadena, pcCantidad, CompareMethod.Text) - 1), 0)), "###,###,##0." & StrDup(Decimales, "0"))
                Else
                    dblCantidad = Int(CDbl(IIf(IsNumeric(Mid(Cadena, 1, InStr(Cadena, pcCantidad, CompareMethod.Text) - 1)), Mid(Cadena, 1, InStr(Cadena, pcCantidad, CompareMethod.Text) - 1), 0)))
                End If
            End If

            If InStr(Cadena, pcPrecio, CompareMethod.Text) > 0 Then
                intPosicion = InStr(Cadena, pcPrecio, CompareMethod.Text) + 1
                ' The price is always rounded to two decimals, whatever Decimales is.
                dblPrecio = Format(CDbl(IIf(IsNumeric(Mid(Cadena, 1, InStr(Cadena, pcPrecio, CompareMethod.Text) - 1)), Mid(Cadena, 1, InStr(Cadena, pcPrecio, CompareMethod.Text) - 1), 0)), "###,###,##0.00")
            End If

            If InStr(Cadena, pcDescuento, CompareMethod.Text) > 0 Then
                ' This check runs last, so with several markers the code starts after '%',
                ' then '$', then '*', regardless of where they sit in the text.
                intPosicion = InStr(Cadena, pcDescuento, CompareMethod.Text) + 1
                dblDescuento = Format(CDbl(IIf(IsNumeric(Mid(Cadena, 1, InStr(Cadena, pcDescuento, CompareMethod.Text) - 1)), Mid(Cadena, 1, InStr(Cadena, pcDescuento, CompareMethod.Text) - 1), 0)), "###,###,##0.00")
            End If

            ' At most 13 characters after the marker are kept as the code. Anything longer is
            ' cut.
            Dim strCodigo As String = Mid$(Cadena, intPosicion, 13).Trim

            prCodigoRelacionado = strCodigo
            prCantidad = dblCantidad
            prPrecio = dblPrecio
            prPorcentajeDescuento = dblDescuento
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener los datos de la cadena de productos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Maps F4 to the quantity marker, F6 to the discount marker, and F7/F8 to the price
    ''' marker, then places it in the entry text. Nothing happens on empty text, on other keys,
    ''' or when the text already holds any marker, so this routine adds at most one marker per
    ''' entry.
    ''' </summary>
    Public Sub ValidaTeclasFuncionProductos(ByVal KeyCode As System.Windows.Forms.Keys, ByRef txtCadena As C1.Win.C1Input.C1TextBox, ByVal posicion As Integer)
        Try
            Dim strTeclaNumerica As String

            strTeclaNumerica = ""

            If txtCadena.Text.Trim <> "" Then
                Select Case KeyCode
                    Case Windows.Forms.Keys.F4
                        strTeclaNumerica = pcCantidad 'CANTIDAD
                    Case Windows.Forms.Keys.F6
                        strTeclaNumerica = pcDescuento 'PORCENTAJE DESCUENTO
                    Case Windows.Forms.Keys.F7, Windows.Forms.Keys.F8
                        strTeclaNumerica = pcPrecio 'PRECIO
                End Select


                If strTeclaNumerica <> "" Then
                    If InStr(txtCadena.Text, pcCantidad, CompareMethod.Text) = 0 AndAlso InStr(txtCadena.Text, pcDescuento, CompareMethod.Text) = 0 AndAlso InStr(txtCadena.Text, pcPrecio, CompareMethod.Text) = 0 Then
                        'le estan dando clic en medio del texto, debemos insertar el caracter en la posición señalada
                        If posicion = 0 Then
                            txtCadena.Value &= strTeclaNumerica
                            txtCadena.SelectionStart = txtCadena.Text.Trim.Length
                        ElseIf posicion > 0 Then
                            Dim txtAntes As String
                            Dim txtDespues As String
                            txtAntes = txtCadena.Text.Trim.Substring(0, posicion)
                            txtDespues = txtCadena.Text.Trim.Substring(posicion)
                            txtCadena.Value = txtAntes & strTeclaNumerica & txtDespues
                            txtCadena.SelectionStart = posicion + 1
                        End If


                    End If
                End If

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la captura de productos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when any of the three markers appears. Otherwise the function ends without Return
    ''' and gives False.
    ''' </summary>
    Public Function TieneCaracteresEspeciales(ByVal Cadena As String) As Boolean
        Try
            If InStr(Cadena, pcCantidad, CompareMethod.Text) <> 0 OrElse InStr(Cadena, pcDescuento, CompareMethod.Text) <> 0 OrElse InStr(Cadena, pcPrecio, CompareMethod.Text) <> 0 Then
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si el texto tiene caracteres especiales", ex)
        End Try

    End Function

    ''' <summary>
    ''' True when the text holds a '.'. Otherwise it ends without Return and gives False.
    ''' </summary>
    Public Function TieneDecimal(ByVal Cadena As String) As Boolean
        Try
            If InStr(Cadena, ".", CompareMethod.Text) <> 0 Then
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si el texto tiene punto decimal", ex)
        End Try

    End Function

    ''' <summary>
    ''' False only when the text holds more than one '.'. No point or one point gives True.
    ''' </summary>
    Public Function ValidaGranel(ByVal Cadena As String) As Boolean
        Try
            'Se contabilizan los puntos decimales
            Dim ArrCantidad As Array
            Dim contPuntos As Integer = 0
            Dim strEntero As String
            Dim strDecimal As String
            Dim i As Integer

            'Buscar si solo tiene un punto decimal
            For i = 0 To Cadena.Length - 1
                If Cadena.Substring(i, 1) = "." Then
                    contPuntos = contPuntos + 1
                End If
            Next
            If contPuntos = 1 Then
                ArrCantidad = Cadena.Split(".")
                strEntero = ArrCantidad(0)
                strDecimal = ArrCantidad(1)
            End If

            If contPuntos > 1 Then
                'NO debes de hacer envio
                Return False
            Else
                'SI debes de hacer envio
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si el texto tiene punto decimal", ex)
        End Try


    End Function


    ''' <summary>
    ''' Reads the server date from dbo.upCFechaActual through the given connection, whose
    ''' Command parameters are cleared and reused. With no rows it falls back to the local
    ''' clock. A TipoFecha other than the two enum values returns the default Date.
    ''' </summary>
    Public Function FechaActual(ByVal cn As Conexion, Optional ByVal TipoFecha As uTipoFecha = uTipoFecha.vFechaHora) As Date
        Try
            Dim prDtDatos As DataTable
            Dim prFechaActual As Date

            prDtDatos = New DataTable

            With cn
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upCFechaActual"
                    With .Parameters
                        .Clear()
                    End With
                End With
                .ExecSPQuery(prDtDatos, True, SchemaType.Source, True)

                If prDtDatos.Rows.Count > 0 Then
                    prFechaActual = CDate(prDtDatos.Rows(0).Item("FechaActual"))
                Else
                    prFechaActual = Now
                End If

                Select Case TipoFecha
                    Case uTipoFecha.vFechaHora
                        Return prFechaActual
                    Case uTipoFecha.vFecha
                        Return prFechaActual.Date
                End Select
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la fecha actual", ex)
        End Try

    End Function

    ''' <summary>
    ''' Same as the overload above, but through lcnConexion, so it also overwrites that shared
    ''' command.
    ''' </summary>
    Public Function FechaActual(Optional ByVal TipoFecha As uTipoFecha = uTipoFecha.vFechaHora) As Date
        Try
            Dim prDtDatos As DataTable
            Dim prFechaActual As Date

            prDtDatos = New DataTable

            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upCFechaActual"
                    With .Parameters
                        .Clear()
                    End With
                End With
                .ExecSPQuery(prDtDatos, True, SchemaType.Source, True)

                If prDtDatos.Rows.Count > 0 Then
                    prFechaActual = CDate(prDtDatos.Rows(0).Item("FechaActual"))
                Else
                    prFechaActual = Now
                End If

                Select Case TipoFecha
                    Case uTipoFecha.vFechaHora
                        Return prFechaActual
                    Case uTipoFecha.vFecha
                        Return prFechaActual.Date
                End Select
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la fecha actual", ex)
        End Try

    End Function

    ''' <summary>
    ''' Opens the shell folder browser rooted at the network so the user can pick a printer.
    ''' Returns the chosen path, or "" when the dialog is cancelled or the path is blank. Hwnd
    ''' is the owner window.
    ''' </summary>
    Public Function ObtenerImpresoras(ByVal Hwnd As Int32) As String
        Try
            Dim Shell As Shell32.Shell = New Shell32.ShellClass
            Dim f As Shell32.Folder
            Dim strFolder As String
            Dim vRoot As Integer

            strFolder = ""

            vRoot = &H2000 Or &H20 ' BIF_BROWSEFORPRINTER Or BIF_VALIDATE'
            f = Shell.BrowseForFolder(Hwnd, "Seleccione una impresora local o de red", vRoot, Shell32.ShellSpecialFolderConstants.ssfNETWORK)

            If Not f Is Nothing Then
                If f.Items().Item().Path.Trim <> "" Then
                    strFolder = f.Items().Item().Path
                End If
            End If


            'Nombre completo de la impresora.
            Return strFolder

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener las impresoras", ex)
        End Try
    End Function

    'agregado 2009
    Public Function Cantidad(ByVal Valor As String, ByVal Tecla As Keys, ByVal Enteros As Byte, ByVal Decimales As Byte, ByVal Cursor As Integer) As String
        Try
            Dim Contador As Byte
            Dim ContPuntos As Byte
            Dim PosPunto As Byte


            ' Keys.Back has the value 8, which is the backspace character, so ChrW(Tecla)
            ' passes backspace through. It is accepted before any length check.
            If Tecla = Keys.Back Then
                Return ChrW(Tecla)
            End If

            ' Keys.Delete has the value 46, the code of '.', so when a typed character is
            ' passed in as Keys, this test and the later Delete tests handle the decimal
            ' point. With Decimales = 0 the point is refused.
            If Tecla = Keys.Delete And Decimales = 0 Then
                Return ""
            End If

            ContPuntos = 0
            PosPunto = 0
            ' Finds the first '.' and stores its 1-based position in PosPunto. Setting
            ' Contador to Valor.Length ends the loop early, and a second point is refused
            ' here. The counters are Byte, so text longer than 255 characters overflows and
            ' throws.
            For Contador = 1 To Valor.Length
                If Valor.Substring(Contador - 1, 1) = "." Then
                    PosPunto = Contador
                    Contador = Valor.Length
                    If Tecla = Keys.Delete Then
                        Return ""
                    End If
                End If
            Next Contador

            'Si aun no tiene punto decimal
            If PosPunto = 0 And Not Tecla = Keys.Delete Then
                'Validar que no se pase de enteros.
                If Valor.Length = Enteros Then
                    Return ""
                End If
            End If

            'Checar si el cursor esta teclando antes o despues del punto decimal
            If PosPunto <> 0 And Not Tecla = Keys.Delete Then
                ' The cursor is compared with the 1-based PosPunto. For example, "12.5" has
                ' PosPunto 3, so cursor 0 to 2 counts as typing in the integer part, which is
                ' refused once it already holds Enteros digits.
                If Cursor < PosPunto Then
                    'antes del punto
                    ContPuntos = 0
                    For Contador = 1 To PosPunto
                        If Valor.Substring(Contador - 1, 1) <> "." Then
                            ContPuntos = ContPuntos + 1
                        End If
                        If ContPuntos >= Enteros Then
                            Return ""
                        End If
                    Next Contador
                Else
                    ContPuntos = 0
                    'Despues del punto
                    For Contador = PosPunto To Valor.Length
                        If Valor.Substring(Contador - 1, 1) <> "." Then
                            ContPuntos = ContPuntos + 1
                        End If
                        If ContPuntos >= Decimales Then
                            Return ""
                        End If
                    Next Contador
                End If
            End If


            ' The accepted key is returned as a character. An empty string means the key is
            ' rejected.
            Return ChrW(Tecla)

        Catch ex As Exception
            Throw New Exception("", ex)
        End Try
    End Function
#End Region

#Region "Metodos de validación"

    ''' <summary>
    ''' Works on a KeyPress character: anything not in the digits, the extra characters or
    ''' backspace (8) is replaced by ChrW(0) so it is dropped, except Enter (13). This method
    ''' has no Try, so a null Caracteres_Adicionales fails on Trim as a plain
    ''' NullReferenceException.
    ''' </summary>
    Public Sub CampoNumerico(ByRef Keyascii As Char, Optional ByVal Caracteres_Adicionales As String = "")
        Dim lcCadena_Caracteres_Adicionales As String

        If Caracteres_Adicionales.Trim = "" Then
            lcCadena_Caracteres_Adicionales = ""
        Else
            lcCadena_Caracteres_Adicionales = Caracteres_Adicionales
        End If

        If InStr(1, lcNUMEROS + lcCadena_Caracteres_Adicionales + ChrW(8), Keyascii) = 0 Then
            If Keyascii <> ChrW(13) Then
                Keyascii = ChrW(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Caracteres is passed ByVal, so the caller must assign the returned upper-case character
    ''' back.
    ''' </summary>
    Public Function CampoMayusculas(ByVal Keyascii As Char) As Char
        Try
            Return ChrW(AscW(UCase(Keyascii)))

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar un campo mayusculas", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same rule as CampoNumerico over lcLETRAS, which holds both cases, Ñ/ñ and the space, but
    ''' no accented letters.
    ''' </summary>
    Public Sub CampoLetras(ByRef Keyascii As Char, ByVal Caracteres_Adicionales As String)
        Try
            Dim lcCadena_Caracteres_Adicionales As String
            If Caracteres_Adicionales = "" Then
                lcCadena_Caracteres_Adicionales = ""
            Else
                lcCadena_Caracteres_Adicionales = Caracteres_Adicionales
            End If
            If InStr(1, lcLETRAS + lcCadena_Caracteres_Adicionales + ChrW(8), Keyascii) = 0 Then
                If Keyascii <> ChrW(13) Then
                    Keyascii = ChrW(0)
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar un campo letras", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule over digits plus lcLETRAS.
    ''' </summary>
    Public Sub CampoAlfanumerico(ByRef Keyascii As Char, Optional ByVal Caracteres_Adicionales As String = "")
        Try
            Dim lcCadena_Caracteres_Adicionales As String
            If Caracteres_Adicionales = "" Then
                lcCadena_Caracteres_Adicionales = ""
            Else
                lcCadena_Caracteres_Adicionales = Caracteres_Adicionales
            End If
            If InStr(1, lcNUMEROS + lcLETRAS + lcCadena_Caracteres_Adicionales + ChrW(8), Keyascii) = 0 Then
                If Keyascii <> ChrW(13) Then
                    Keyascii = ChrW(0)
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar un campo alfanumerico", ex)

        End Try
    End Sub

    'Las pantallas también pasan el evento KeyPress completo
    Public Sub CampoNumerico(ByVal e As KeyPressEventArgs, Optional ByVal Caracteres_Adicionales As String = "")
        CampoNumerico(e.KeyChar, Caracteres_Adicionales)
    End Sub

    Public Sub CampoAlfanumerico(ByVal e As KeyPressEventArgs, Optional ByVal Caracteres_Adicionales As String = "")
        CampoAlfanumerico(e.KeyChar, Caracteres_Adicionales)
    End Sub

    Private Const lcNUMEROS As String = "0123456789"
    Private Const lcLETRAS As String = "ABCDEFGHIJKLMNÑOPQRSTUVWXYZ abcdefghijklmnñopqrstuvwxyz"

#End Region

#Region "Metodos inicialización"

    ''' <summary>
    ''' Resets only the values parsed from an entry; ldtGeneral is left as it is.
    ''' </summary>
    Public Sub LimpiarValores()
        Try
            lCodigoRelacionado = ""
            lCantidad = 0
            lPrecio = 0
            lPorcentajeDescuento = 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar las variables.", ex)
        End Try

    End Sub

#End Region

#Region "Propiedades publicas"
    Public ReadOnly Property ColorFondoGridRenglonSeleccionado() As Color
        Get
            Try
                Return Color.AliceBlue
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el nombre de la " &
                                    "aplicación", ex)
            End Try
        End Get
    End Property

    Public ReadOnly Property ColorLetraGridRenglonSeleccionado() As Color
        Get
            Try
                Return Color.Navy
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el nombre de la " &
                                    "aplicación", ex)
            End Try
        End Get
    End Property


    Public ReadOnly Property ColorLetraMarco() As Color
        Get
            Try
                Return Color.Indigo
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el nombre de la " &
                                    "aplicación", ex)
            End Try
        End Get
    End Property


#End Region


#Region "Enumeradores"
    Public Enum uTipoConsulta
        vUnRegistro = 1
        vTodosRegistros = 2
        'nombres con que las clases y pantallas piden un registro o todos
        Uno = 1 : UnObjeto = 1 : Singular = 1 : Simple = 1 : Individual = 1 : Registro = 1 : Un_Registro = 1 : PorID = 1
        Muchos = 2 : VariosObjetos = 2 : Multiple = 2 : Listado = 2
        'modos propios de algunas clases, distintos de uno y de muchos
        Normal = 3 : Catalogo = 4 : DatosEstructura = 5 : SoloDatos = 6 : Desglozado = 7 : utcFiltro = 8
        sinTran = 9 : Consulta = 10 : consultaIndividual = 11 : Asignacion = 12
    End Enum

    Public Enum uTipoStored
        vInsertar = 0
        vModificar = 1
    End Enum

    Public Enum uTipoActualizacion
        vGuardar = 1
        vEliminar = 2
        'nombres con que las clases guardan (alta o cambio) y eliminan
        Insertar = 1 : Inserta = 1 : AltaRegistro = 1 : Actualizar = 1 : Modificar = 1 : Modificacion = 1
        Baja = 2 : Borrar = 2 : Elimina = 2
    End Enum

    Public Enum uTipoFecha
        vFechaHora = 1
        vFecha = 2
        'nombres con que las pantallas piden la fecha con hora o solo la fecha del servidor
        FechaHora = 1 : utfFechaHora = 1 : DateTime = 1 : FechaFull = 1 : Completa = 1 : DiaHora = 1
        FechaHoraServidor = 1 : Servidor = 1 : fechamaquina = 1 : fechaLocal = 1
        Fecha = 2 : FechaCorta = 2 : fcCorta = 2 : Corta = 2 : Sin_Hora = 2 : SoloFecha = 2 : fechaActualAnio = 2 : [Date] = 2
    End Enum

#End Region

End Class
