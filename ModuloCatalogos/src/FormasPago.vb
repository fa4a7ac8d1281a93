' Holds the payment-method catalog and its cash denominations in two typed DataTables, which are
' loaded through the stored procedures dbo.upCFormasPago and dbo.upCFormasPagoDenominaciones on
' the connection given to the base class. A caller either loads one record with fillData(code) or
' builds one with AddItem, then reads and writes its fields through the pr* properties. Those
' properties all work on row 0 and refuse to act when the table holds more than one row. The
' busca* functions run lookups into throwaway tables and return a single value, leaving the held
' record as it was. The capture and denomination overloads of fillData fill tables the caller
' supplies, while agregaDenominaciones makes a caller's table the one the denomination properties
' read.
Imports ProyectoBase
''' <summary>
''' Every member except the constructor catches failures and rethrows a new Exception with a Spanish
''' message and the original as InnerException, so the database or data error is found in
''' InnerException.
''' </summary>
Public Class FormasPago : Inherits ClaseBase
#Region "Atributos"
    ''' <summary>
    ''' The payment-method record the pr* properties work on; fillData(code) replaces this reference
    ''' with a freshly queried table, and limpiarDatos empties it in place.
    ''' </summary>
    Dim ldtFormasPago As FormasPagoDS.FormasPagoDTDataTable
    ''' <summary>
    ''' The denomination rows read by prCodigoFormaPagoD, prCodigoDenominacion and
    ''' prValorDenominacion; after agregaDenominaciones this field and the caller's variable refer
    ''' to the same table object.
    ''' </summary>
    Dim ldtFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTDataTable
    ''' <summary>
    ''' Declared Friend, so it is visible only inside this assembly; its members carry explicit
    ''' values 1 and 2 instead of starting at 0.
    ''' </summary>
    Friend Enum Consulta
        Catalogo = 1
        Reportes = 2
    End Enum
#End Region
#Region "Metodos"
    ''' <summary>
    ''' Passes the connection to the base class, whose command object the query helpers below
    ''' configure and run; both tables start empty, so hayDatos returns False and the pr* getters
    ''' fail until a row is added or loaded.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn)
        Try
            ldtFormasPago = New FormasPagoDS.FormasPagoDTDataTable
            ldtFormasPagoDenominacion = New FormasPagoDS.FormasPagoDenominacionDTDataTable
            ' Singular mode lets AddItem accept only one row and lets fillData(code) run; the
            ' Muchos mode of the same inherited field makes fillData(code) refuse to load.
            muTipoConsulta = uTipoConsulta.Singular
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de instanciar la clase FormasPago")
        End Try
    End Sub
#End Region

    'Propiedades de la tabla en el datatable
    Public ReadOnly Property prCodigoFormaPagoFormateado As String
        Get
            Try
                ' The String passed as the pad character is converted to a Char, which takes its
                ' first character, "0", so the code is left-padded with zeros to two digits: code
                ' 7 gives "07", 12 stays "12" and 123 stays "123", because PadLeft never shortens.
                Return CStr(CInt(prCodigoFormaPago)).PadLeft(2, "00" & CInt(prCodigoFormaPago))
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
    Public Property prCodigoFormaPago As Short
        Get
            Try
                ' Two or more rows are refused because no row index is given; an empty table
                ' passes this test and then fails at Rows(0) with an index error, which is
                ' reported through the same wrapper; every pr* accessor below repeats this
                ' pattern.
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                ' The cast to the typed row gives typed field access; if the field holds DBNull,
                ' the generated getter throws, and that exception is also wrapped.
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.codigoFormaPago
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' The value is only stored in the in-memory row: an Unchanged row becomes
                ' Modified, while a row added by AddItem stays Added.
                lRowFormasPago.codigoFormaPago = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prDescripcionFormaPago As String
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' validaInfoAntesGuardar treats this field as mandatory, so an empty or
                ' whitespace-only description is what makes that check return False.
                Return lRowFormasPago.descripcionFormaPago
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.descripcionFormaPago = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prTeclaRapida As String
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' buscaTeclaRapida finds a record by this value, which it sends to the procedure
                ' as a one-character Char parameter.
                Return lRowFormasPago.teclaRapida
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.teclaRapida = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prEstatus As String
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' Held as free text; no allowed-values check is made on read or write.
                Return lRowFormasPago.estatus
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.estatus = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prAbrirCajon As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.abrirCajon
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.abrirCajon = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prDivisa As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.divisa
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.divisa = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prTipoCambio As Double
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' buscaCodigo reads column ordinal 6 of a queried row; if the column order matches
                ' the parameter order of AddFormasPagoDTRow, that ordinal is this field.
                Return lRowFormasPago.tipoCambio
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.tipoCambio = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prComisionBancaria As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.comisionBancaria
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.comisionBancaria = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prPorcentajeComisionBancaria As Double
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' Stored exactly as given, with no range check, so the caller decides whether the
                ' percentage is written as 3.5 or as 0.035.
                Return lRowFormasPago.porcentajeComisionBancaria
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.porcentajeComisionBancaria = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prCodigoTasaIVA As Short
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.codigoTasaIVA
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                ' Clears the column's ReadOnly flag before writing, so the assignment is accepted
                ' even on a table built by the constructor or by limpiarDatos, where traeDatos has
                ' not already unlocked the column.
                ldtFormasPago.codigoTasaIVAColumn.ReadOnly = False
                lRowFormasPago.codigoTasaIVA = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prRequiereDocumento As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.requiereDocumento
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.requiereDocumento = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prRequiereAutorizacion As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.requiereAutorizacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.requiereAutorizacion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prRestringirFacturacion As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.restringirFacturacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.restringirFacturacion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prRestringirCambio0 As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.restringirCambio0
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.restringirCambio0 = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prDisminuirDescuento As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.disminuirDescuento
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.disminuirDescuento = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prDesglosarMoneda As Boolean
        Get
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                Return lRowFormasPago.desglosarMoneda
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtFormasPago.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPago As FormasPagoDS.FormasPagoDTRow = ldtFormasPago.Rows(0)
                lRowFormasPago.desglosarMoneda = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Runs upCFormasPago into a new typed table and returns it; fillData(code) and buscaCodigo
    ''' pass opcion 1 with a code, buscaDescripcion passes 2 with a description and buscaTeclaRapida
    ''' passes 4 with a hot key, with the unused criteria left as 0 or empty strings.
    ''' </summary>
    Private Function traeDatos(ByVal codigoFormaPago As Short, ByVal descripcionFormaPago As String, ByVal teclaRapida As String, ByVal opcion As Short) As FormasPagoDS.FormasPagoDTDataTable
        Try
            Dim dtFormasPago As New FormasPagoDS.FormasPagoDTDataTable
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCFormasPago"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        ' The command object belongs to the shared connection and is reused by
                        ' every query here, so parameters left by the previous call must be
                        ' removed before these four are added.
                        .Clear()
                        .Add("@codigoFormaPago", SqlDbType.SmallInt).Value = codigoFormaPago
                        ' The parameter is declared 30 characters wide, and the hot key below is
                        ' declared one character wide; values are bound to those sizes.
                        .Add("@descripcionFormaPago", SqlDbType.VarChar, 30).Value = descripcionFormaPago
                        .Add("@teclaRapida", SqlDbType.Char, 1).Value = teclaRapida
                        ' Bound as TinyInt, so opcion must fit 0 to 255.
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                    End With
                End With
                ' Fills the typed table from the procedure's result set; the table keeps its
                ' generated columns, so the getters and the column ordinals used by the busca*
                ' functions depend on that schema.
                .ExecSPQuery(dtFormasPago, True, SchemaType.Source, True)
            End With
            ' Unlocks the key and tax-rate columns so that the setters of prCodigoFormaPago and
            ' prCodigoTasaIVA can write to rows loaded here.
            dtFormasPago.codigoFormaPagoColumn.ReadOnly = False
            dtFormasPago.codigoTasaIVAColumn.ReadOnly = False
            Return dtFormasPago
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's capture table in place and returns that same object; the criteria are
    ''' fixed at 0 and empty strings, so only opcion selects what the procedure returns.
    ''' </summary>
    Private Function traeDatos(ByRef DTFormasPagoCaptura As FormasPagoDS.FormasPagoCapturaDTDataTable, ByVal opcion As Byte) As FormasPagoDS.FormasPagoCapturaDTDataTable
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCFormasPago"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoFormaPago", SqlDbType.SmallInt).Value = 0
                        .Add("@descripcionFormaPago", SqlDbType.VarChar, 30).Value = ""
                        .Add("@teclaRapida", SqlDbType.Char, 1).Value = ""
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                    End With
                End With
                ' Rows are appended to whatever the caller's table already holds, because it is
                ' not cleared first; the caller must empty it to avoid mixing results.
                .ExecSPQuery(DTFormasPagoCaptura, True, SchemaType.Source, True)
            End With
            Return DTFormasPagoCaptura
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns False as soon as one live row has a blank description; an empty table, or one
    ''' holding only deleted rows, returns True.
    ''' </summary>
    Private Function validaInfoAntesGuardar() As Boolean
        Try
            For Each r As FormasPagoDS.FormasPagoDTRow In ldtFormasPago.Rows
                ' Deleted rows are skipped before their field is read, because reading a column of
                ' a deleted row throws; Trim makes "   " count as blank.
                If r.RowState <> DataRowState.Deleted AndAlso r.descripcionFormaPago.Trim.Length = 0 Then Return False
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la informacón.", ex)
        End Try
    End Function

#Region "Metodos Publicos"
    ''' <summary>
    ''' Appends a new row in the Added state with every field supplied at once; this is how a record
    ''' is created before the pr* properties can be used on it.
    ''' </summary>
    Public Sub AddItem(ByVal codigoFormaPago As Short,
                       ByVal descripcionFormaPago As String,
                       ByVal teclaRapida As String,
                       ByVal estatus As String,
                       ByVal abrirCajon As Boolean,
                       ByVal divisa As Boolean,
                       ByVal tipoCambio As Double,
                       ByVal comisionBancaria As Boolean,
                       ByVal porcentajeComisionBancaria As Double,
                       ByVal codigoTasaIVA As Short,
                       ByVal requiereDocumento As Boolean,
                       ByVal requiereAutorizacion As Boolean,
                       ByVal restringirFacturacion As Boolean,
                       ByVal restringirCambio0 As Boolean,
                       ByVal disminuirDescuento As Boolean,
                       ByVal desglosarMoneda As Boolean)
        Try
            ' In Singular mode the table may hold only one row, which keeps the row-0 accessors
            ' valid; a second AddItem throws until limpiarDatos empties the table.
            If muTipoConsulta = uTipoConsulta.Singular AndAlso ldtFormasPago.Rows.Count > 0 Then
                Throw New Exception("Solo se puede agregar un solo registro a la vez")
            End If
            ' Values are passed positionally to the generated row builder, so their order must
            ' match the typed table's column order.
            ldtFormasPago.AddFormasPagoDTRow(codigoFormaPago,
                                             descripcionFormaPago,
                                             teclaRapida,
                                             estatus,
                                             abrirCajon,
                                             divisa,
                                             tipoCambio,
                                             comisionBancaria,
                                             porcentajeComisionBancaria,
                                             codigoTasaIVA,
                                             requiereDocumento,
                                             requiereAutorizacion,
                                             restringirFacturacion,
                                             restringirCambio0,
                                             disminuirDescuento,
                                             desglosarMoneda)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt Formas de Pago", ex)
        End Try
    End Sub
    ''' <summary>
    ''' True once AddItem or fillData(code) has put at least one row into the held table; it is
    ''' checked against the table the field currently refers to.
    ''' </summary>
    Public Function hayDatos() As Boolean
        Try
            Return ldtFormasPago.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads one record into the held table by replacing the field with the table traeDatos
    ''' returns; rows added or edited before the call are dropped, not merged.
    ''' </summary>
    Public Sub fillData(ByVal codigoFormaPago As Short)
        Try
            ' Loading by code needs the inherited mode to be other than Muchos; the constructor
            ' sets Singular.
            If muTipoConsulta = uTipoConsulta.Muchos Then Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            ' A code that matches nothing leaves an empty table, so hayDatos then returns False
            ' and the pr* getters fail at Rows(0).
            ldtFormasPago = traeDatos(codigoFormaPago, "", "", 1)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the held record so AddItem can be used again in Singular mode; it recreates the table
    ''' only if the field has become Nothing.
    ''' </summary>
    Public Sub limpiarDatos()
        Try
            If ldtFormasPago Is Nothing Then
                ldtFormasPago = New FormasPagoDS.FormasPagoDTDataTable
            Else
                ' Rows.Clear removes the rows outright instead of marking them Deleted, so no
                ' deletion is left for later processing.
                ldtFormasPago.Rows.Clear()
            End If
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the code of the first record the procedure returns for this description under opcion
    ''' 2, or 0 when no row comes back; the held record is not touched.
    ''' </summary>
    Public Function buscaDescripcion(ByVal nombreFormaPago As String) As Short
        Try
            Dim dt As New DataTable
            dt = traeDatos(0, nombreFormaPago, "", 2)
            If dt.Rows.Count > 0 Then
                ' Reads column ordinal 0 and converts it to Short on return; a DBNull there makes
                ' the conversion throw, and that is wrapped below.
                Return dt.Rows(0)(0)
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks up a code with opcion 1 into a throwaway table and returns column ordinal 6 as Double,
    ''' or 0 when no row matches, so a missing record and a stored zero give the same result.
    ''' </summary>
    Public Function buscaCodigo(ByVal codigoFormaPago As Integer) As Double
        Try
            Dim dt As New DataTable
            ' The Integer code is narrowed to Short for traeDatos, so a value outside the Short
            ' range fails here and is reported as a load error.
            dt = traeDatos(codigoFormaPago, "", "", 1)
            If dt.Rows.Count > 0 Then
                ' Picked by position, not by name: adding or reordering columns in the typed table
                ' changes which field this returns.
                Return dt.Rows(0)(6)
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the code of the first record the procedure returns for this hot key under opcion 4,
    ''' or 0 when none matches.
    ''' </summary>
    Public Function buscaTeclaRapida(ByVal teclaRapida As String) As Short
        Try
            Dim dt As New DataTable
            dt = traeDatos(0, "", teclaRapida, 4)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0)(0)
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos.", ex)
        End Try
    End Function
#End Region

#Region "Propiedades FormasPagoDenominaciones"
    ''' <summary>
    ''' The denomination properties follow the same single-row rule, applied to the denomination
    ''' table instead of the payment-method table.
    ''' </summary>
    Public Property prCodigoFormaPagoD As Short
        Get
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                Return lRowFormasPagoDenominacion.codigoFormaPago
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                lRowFormasPagoDenominacion.codigoFormaPago = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property prCodigoDenominacion As Short
        Get
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                Return lRowFormasPagoDenominacion.codigoDenominacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                lRowFormasPagoDenominacion.codigoDenominacion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Held as Short, so a denomination value must be a whole number from -32768 to 32767; a Double
    ''' column value would not fit this property.
    ''' </summary>
    Public Property prValorDenominacion As Short
        Get
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                Return lRowFormasPagoDenominacion.valorDenominacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtFormasPagoDenominacion.Rows.Count > 1 Then Throw New Exception("Debe indicar el ID del registro.")
                Dim lRowFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTRow = ldtFormasPagoDenominacion.Rows(0)
                lRowFormasPagoDenominacion.valorDenominacion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Runs upCFormasPagoDenominaciones for one payment code, fills the caller's table and returns
    ''' it; the held denomination table is not changed unless the caller passes that very object.
    ''' </summary>
    Private Function traeDatosDenominaciones(ByVal codigoFormaPago As Short, ByVal DTFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTDataTable) As FormasPagoDS.FormasPagoDenominacionDTDataTable
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCFormasPagoDenominaciones"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoFormaPago", SqlDbType.SmallInt).Value = codigoFormaPago
                    End With
                End With
                ' Rows are appended to what the table already holds, so a table reused across
                ' codes must be cleared first or it will hold rows of several payment methods.
                .ExecSPQuery(DTFormasPagoDenominacion, True, SchemaType.Source, True)
            End With
            ' Unlocks the two key columns so that rows loaded here can have their codes set.
            DTFormasPagoDenominacion.codigoFormaPagoColumn.ReadOnly = False
            DTFormasPagoDenominacion.codigoDenominacionColumn.ReadOnly = False
            Return DTFormasPagoDenominacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function

    Private Function validaInfoAntesGuardarDenominaciones() As Boolean
        Try
            For Each r As FormasPagoDS.FormasPagoDenominacionDTRow In ldtFormasPagoDenominacion.Rows
                If r.RowState <> DataRowState.Deleted Then Return False
                Return True
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la informacón.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the denominations of one payment method into the caller's table; the function's return
    ''' value is discarded because the caller's object is filled in place.
    ''' </summary>
    Public Sub fillData(ByVal codigoFormaPago As Short, ByRef DTFormasPagoDenominacion As FormasPagoDS.FormasPagoDenominacionDTDataTable)
        Try
            traeDatosDenominaciones(codigoFormaPago, DTFormasPagoDenominacion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caller's capture table with the rows selected by opcion; the Integer is narrowed
    ''' to Byte on the call, so a value outside 0 to 255 fails the conversion and surfaces as a load
    ''' error.
    ''' </summary>
    Public Sub fillData(ByRef DTFormasPago As FormasPagoDS.FormasPagoCapturaDTDataTable, ByVal opcion As Integer)
        Try
            traeDatos(DTFormasPago, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the held denomination table in the same way limpiarDatos resets the payment-method
    ''' table.
    ''' </summary>
    Public Sub limpiarDatosDenominaciones()
        Try
            If ldtFormasPagoDenominacion Is Nothing Then
                ldtFormasPagoDenominacion = New FormasPagoDS.FormasPagoDenominacionDTDataTable
            Else
                ldtFormasPagoDenominacion.Rows.Clear()
            End If
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adopts the caller's table as the held denomination table by reference, so later edits by
    ''' either side are seen by both; passing Nothing here makes limpiarDatosDenominaciones create a
    ''' new table.
    ''' </summary>
    Public Sub agregaDenominaciones(ByVal dtDenominaciones As FormasPagoDS.FormasPagoDenominacionDTDataTable)
        Try
            ldtFormasPagoDenominacion = dtDenominaciones
        Catch ex As Exception
            Throw New Exception("Error al asignar el conjunto de datos de Denominaciones", ex)
        End Try
    End Sub

End Class
