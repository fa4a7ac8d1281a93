''' <summary>
''' Keeps a selective inventory-count listing in memory as a header table and a detail table, and
''' moves it to and from SQL Server stored procedures through the connection object inherited from
''' the base class. Callers fill rows through AddItem, AddItemDetalle or the typed properties;
''' Guardar and GuardarDetalle then walk the row states and send each pending row to an insert,
''' modify or delete procedure, optionally inside a transaction. Every database call reuses one
''' command object: each method sets the procedure name, clears and refills the parameters, then
''' executes, so calls must not overlap. Other members select products by criterion, read count
''' files, summarize article movements and print the listing as a ticket.
''' </summary>
Public Class InventarioSelectivo : Inherits ProyectoBase.ClaseBase

#Region "Variables Publicas"
    ''' <summary>
    ''' Products returned by the selection queries. The fillSeleccionados overloads load into it
    ''' without clearing it themselves; limpiarDatos is what empties it, and
    ''' HayDatosDetalleSeleccion reports whether it holds any rows.
    ''' </summary>
    Public pdtListadoSeleccionados As InventarioSelectivoDS.catProductosSeleccionadosDTDataTable
#End Region

#Region "Variables Privadas"
    ''' <summary>
    ''' Header rows of the listing. The header properties read and write its row 0, AddItem appends
    ''' to it, and afectarBD walks its row states when Guardar runs, so any change made here is what
    ''' the next save sends.
    ''' </summary>
    Dim ldtListadoTomaInventarioCab As InventariosDS.invListadoTomaInventarioCabDTDataTable
    ''' <summary>
    ''' Detail rows of the listing. The detail properties use its row 0, AddItemDetalle appends to
    ''' it, and the row-state walk in afectarBDDet sends its pending rows when GuardarDetalle runs.
    ''' </summary>
    Dim ldtListadoTomaInventarioDet As InventariosDS.invListadoTomaInventarioDetDTDataTable
    Dim lInventarios As Inventarios
#End Region

    ''' <summary>
    ''' Codes related to one product; fillCodigosRelacionados clears it before each query, so it
    ''' only ever holds the codes of the last product asked for.
    ''' </summary>
    Public pdtCodigosRelacionados As InventarioSelectivoDS.ProductosCodigosDTDataTable
    ''' <summary>
    ''' Rows printed on the listing ticket. TicketListadoInventario replaces it with a new empty
    ''' table after printing, so a caller that kept the old reference still sees the printed rows
    ''' while the class starts the next print empty.
    ''' </summary>
    Public ldtListadoTomaInventarioImpresion As InventarioSelectivoDS.ListadoTomaInvImpresionDTDataTable
    ''' <summary>
    ''' Raw result of the article-movement query. It is cleared on each fillArticulosConMovimientos
    ''' call and then collapsed by llenaDataTable into a single summary row, so it only describes
    ''' the latest call.
    ''' </summary>
    Private ldtListadoArticulosConMovimientosEnBruto As InventarioSelectivoDS.ArticulosConMovimientosDTDataTable
    ''' <summary>
    ''' Summary rows, one per fillArticulosConMovimientos call that found movements. Only
    ''' limpiarDatosArticulosConMovimientos empties it, so repeated calls keep adding rows.
    ''' </summary>
    Public ldtListadoArticulosConMovimiento As InventarioSelectivoDS.ArticulosConMovimientosDTDataTable

    Public Enum TipoAfecta
        ModificaTodos = 1
        ModificaEstatus = 2
    End Enum

#Region "Enumeraciones"
    Friend Enum consulta
        catalogo = 1
        consulta = 2
    End Enum
#End Region

    ''' <summary>
    ''' Creates every table the class uses so no member starts on a null table, and sets the query
    ''' mode to Catalogo, which makes AddItem and AddItemDetalle accept only one row at a time. The
    ''' base constructor receives the connection that every later stored procedure call goes
    ''' through. Any failure during construction is wrapped in one exception whose inner exception
    ''' holds the cause.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn)
        Try
            pdtCodigosRelacionados = New InventarioSelectivoDS.ProductosCodigosDTDataTable
            pdtListadoSeleccionados = New InventarioSelectivoDS.catProductosSeleccionadosDTDataTable
            ldtListadoTomaInventarioCab = New InventariosDS.invListadoTomaInventarioCabDTDataTable
            ldtListadoTomaInventarioDet = New InventariosDS.invListadoTomaInventarioDetDTDataTable
            muTipoConsulta = uTipoConsulta.Catalogo

            ldtListadoTomaInventarioImpresion = New InventarioSelectivoDS.ListadoTomaInvImpresionDTDataTable
            lInventarios = New Inventarios(cn)

            ldtListadoArticulosConMovimiento = New InventarioSelectivoDS.ArticulosConMovimientosDTDataTable
            ldtListadoArticulosConMovimientosEnBruto = New InventarioSelectivoDS.ArticulosConMovimientosDTDataTable
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de instanciar el objeto", ex)
        End Try
    End Sub

#Region "Zona de propiedades"
    ''' <summary>
    ''' Every header property follows one pattern: it refuses when the header table holds more than
    ''' one row, then reads or writes row 0. An empty table passes the check, but Rows(0) then
    ''' throws and the error is rewrapped with the read or write message, so AddItem or a load must
    ''' come first. The setter edits the row in place; an Unchanged row becomes Modified, an Added
    ''' row stays Added, and Guardar sends whichever it is.
    ''' </summary>
    Public Property prFolioListado() As String

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.folioListado
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.folioListado = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property prDescripcionListado() As String

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.descripcionListado
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.descripcionListado = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prFecha() As Date

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.fecha
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Date)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.fecha = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prTipoListado() As String

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.tipoListado
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.tipoListado = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The column holds a Decimal: the getter widens it with CDbl and the setter narrows it with
    ''' CDec. A Double such as 0.1 is stored as the decimal 0.1, while NaN or infinity makes CDec
    ''' throw, which surfaces as a write error.
    ''' </summary>
    Public Property prPrecioInicial() As Double

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return CDbl(row.precioInicial)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Double)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                ' CDec rounds to the precision a Decimal can hold, so very small fractions beyond
                ' about 28 decimal places are lost on the way into the row.
                row.precioInicial = CDec(Value)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prPrecioFinal() As Double

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return CDbl(row.precioFinal)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Double)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.precioFinal = CDec(Value)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property prCodigoDepartamento() As Integer

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.codigoDepartamento
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Integer)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.codigoDepartamento = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prCodigoSucursal() As Integer

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.codigoSucursal
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Integer)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.codigoSucursal = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prFechaInicial() As Date

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.fechaInicial
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Date)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.fechaInicial = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prFechaFinal() As Date

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.fechaFinal
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Date)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.fechaFinal = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' AddItem stores this count through CDbl, and the getter narrows it back with CShort. A stored
    ''' value above 32767 overflows CShort and surfaces as a read error, and a fractional value is
    ''' rounded to even, so 2.5 reads as 2.
    ''' </summary>
    Public Property prCantidadArticulosMostrar() As Short

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return CShort(row.cantidadArticulosMostrar)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Short)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.cantidadArticulosMostrar = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prEstatus() As String

        Get
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                Return row.estatus
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioCab.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
                row = CType(ldtListadoTomaInventarioCab.Rows(0), InventariosDS.invListadoTomaInventarioCabDTRow)
                row.estatus = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Zona de propiedades Detalle"
    ''' <summary>
    ''' Detail properties repeat the header pattern on the detail table: more than one row is
    ''' refused, an empty table fails at Rows(0), and row 0 is read or written in place, moving an
    ''' Unchanged row to Modified for GuardarDetalle.
    ''' </summary>
    Public Property prFolioListadoDet() As String

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.folioListado
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try

        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.folioListado = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prCodigoProductoDet() As Integer

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.codigoProducto
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Integer)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.codigoProducto = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prCodigoRelacionado() As String

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.codigoRelacionado
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.codigoRelacionado = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The property is Long but the column is filled through CInt, so a value outside the Int32
    ''' range, such as 3000000000, throws OverflowException on write and is rewrapped as a write
    ''' error.
    ''' </summary>
    Public Property prRenglon() As Long

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.renglon
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Long)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.renglon = CInt(Value)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The value is written through CSng, and a Single keeps only about seven significant digits:
    ''' writing 0.1 reads back as 0.100000001490116 once widened to Double. prExistenciaFisica
    ''' stores the same way.
    ''' </summary>
    Public Property prExistenciaTeorica() As Double

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.existenciaTeorica
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Double)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.existenciaTeorica = CSng(Value)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prExistenciaFisica() As Double

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.existenciaFisica
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Double)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.existenciaFisica = CSng(Value)
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prCapturaAbortada() As Boolean

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.capturaAbortada
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Boolean)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.capturaAbortada = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prNumeroLote() As String

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.numeroLote
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As String)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.numeroLote = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    Public Property prFechaCaducidad() As Date

        Get
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("Debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                Return row.fechaCaducidad
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de leer la propiedad.", ex)
            End Try


        End Get

        Set(ByVal Value As Date)
            Try
                If ldtListadoTomaInventarioDet.Rows.Count > 1 Then
                    Throw New System.Exception("debe indicar el ID del registro.")
                End If

                Dim row As InventariosDS.invListadoTomaInventarioDetDTRow
                row = CType(ldtListadoTomaInventarioDet.Rows(0), InventariosDS.invListadoTomaInventarioDetDTRow)
                row.fechaCaducidad = Value
            Catch ex As Exception
                Throw New System.Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Zona de Metodos Publicos"

    ''' <summary>
    ''' Loads the rows for the printed listing through traeDatos with option 5. The print table is
    ''' cleared first so a second print does not repeat the previous folio's rows; traeDatos fills
    ''' the table it is given, which here is the print table and not the header table.
    ''' </summary>
    Public Sub fillProductosSeleccionadosImprimir(ByVal folioListado As String)
        Try
            ldtListadoTomaInventarioImpresion.Clear()
            traeDatos(folioListado, ldtListadoTomaInventarioImpresion, 5)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the related-codes table and refills it for one product, so the table never mixes
    ''' codes of two products.
    ''' </summary>
    Public Sub fillCodigosRelacionados(ByVal codigoProducto As Integer)
        Try
            pdtCodigosRelacionados.Clear()
            traeCodigosRelacionados(codigoProducto)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks upCProductosCodigos with option 1 for the codes of codigoProducto. The other parameters
    ''' go as fixed values (empty code, row 0, unit 1, flag 0) because only the product and option
    ''' vary here. The shared command's parameter list is cleared first, so values left from an
    ''' earlier call cannot reach this procedure.
    ''' </summary>
    Private Sub traeCodigosRelacionados(ByVal codigoProducto As Integer)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCProductosCodigos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoRelacionado", SqlDbType.Char, 13).Value = ""
                    .Add("@renglon", SqlDbType.SmallInt).Value = 0
                    .Add("@unidad", SqlDbType.Int).Value = 1
                    .Add("@codigoPedido", SqlDbType.Bit).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = 1
                End With
            End With

            lcnConexion.ExecSPQuery(pdtCodigosRelacionados, True, SchemaType.Source, True)
        Catch ex As System.Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' True once the header table holds at least one row. Checking this before using a header
    ''' property avoids the Rows(0) failure those properties raise on an empty table.
    ''' </summary>
    Public Function hayDatos() As Boolean
        Try
            Return (ldtListadoTomaInventarioCab.Rows.Count > 0)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de verificar si el DT contiene datos.")
        End Try
    End Function

    ''' <summary>
    ''' Same test on the detail table, which the detail properties need to be non-empty.
    ''' </summary>
    Public Function HayDatosListadoTomaInventarioDet() As Boolean
        Try
            Return (ldtListadoTomaInventarioDet.Rows.Count > 0)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de verificar si el DT contiene datos.")
        End Try
    End Function

    ''' <summary>
    ''' Same test on the selection table filled by the fillSeleccionados overloads.
    ''' </summary>
    Public Function HayDatosDetalleSeleccion() As Boolean
        Try
            Return (pdtListadoSeleccionados.Rows.Count > 0)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de verificar si el DT contiene registros.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Appends one header row in Added state; nothing reaches the database until Guardar. While the
    ''' query mode is Catalogo, which the constructor sets, a second row is refused, which keeps the
    ''' one-row rule the header properties rely on. The prices are converted to Decimal and the
    ''' article count to Double to match the typed row's columns.
    ''' </summary>
    Public Sub AddItem(ByVal folioListado As String, ByVal codigoSucursal As Integer, ByVal descripcionListado As String, ByVal fecha As Date, ByVal tipoListado As String, ByVal precioInicial As Double, ByVal precioFinal As Double, ByVal codigoDepartamento As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal cantidadArticulosMostrar As Short, ByVal estatus As String)
        Try
            If Me.muTipoConsulta = uTipoConsulta.Catalogo AndAlso Me.ldtListadoTomaInventarioCab.Rows.Count > 0 Then
                Throw New System.Exception("Solo se puede agregar un registro a la vez.")
            End If

            ldtListadoTomaInventarioCab.AddinvListadoTomaInventarioCabDTRow(folioListado, codigoSucursal, descripcionListado, fecha, tipoListado, CDec(precioInicial), CDec(precioFinal), codigoDepartamento, fechaInicial, fechaFinal, CDbl(cantidadArticulosMostrar), estatus)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de agregar un elemento al DT de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one detail row under the same one-row rule in Catalogo mode. Both stocks arrive as
    ''' Decimal but are stored through CSng, so digits beyond a Single's roughly seven are lost
    ''' before anything is saved; GuardarDetalle later sends the row through the insert procedure.
    ''' </summary>
    Public Sub AddItemDetalle(ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Short, ByVal existenciaTeorica As Decimal, ByVal existenciaFisica As Decimal, ByVal capturaAbortada As Boolean, ByVal numeroLote As String, ByVal fechaCaducidad As Date)
        Try
            If Me.muTipoConsulta = uTipoConsulta.Catalogo AndAlso Me.ldtListadoTomaInventarioDet.Rows.Count > 0 Then
                Throw New System.Exception("Solo se puede agregar un registro a la vez.")
            End If

            Me.ldtListadoTomaInventarioDet.AddinvListadoTomaInventarioDetDTRow(folioListado, codigoProducto, codigoRelacionado, renglon, CSng(existenciaTeorica), CSng(existenciaFisica), capturaAbortada, numeroLote, fechaCaducidad)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de agregar un elemento al DT de datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs upCListadoTomaInventario for one folio and fills whatever table the caller passes,
    ''' which lets the print loader (option 5) and the ticket header (option 1) share it with
    ''' different target tables. Description and date go as empty and null, so only folio and option
    ''' steer the query. After the fill, the header table's folio column is made writable no matter
    ''' which table was filled; the filled table itself is returned.
    ''' </summary>
    Private Function traeDatos(ByVal folioListado As String, ByVal invDT As DataTable, ByVal opcion As Short) As DataTable
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCListadoTomaInventario"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .Parameters.Add("@folioListado", System.Data.SqlDbType.VarChar, 10).Value = folioListado
                .Parameters.Add("@descripcionListado", System.Data.SqlDbType.VarChar, 80).Value = ""
                .Parameters.Add("@fecha", System.Data.SqlDbType.DateTime).Value = DBNull.Value
                .Parameters.Add("@opcion", System.Data.SqlDbType.SmallInt).Value = opcion
            End With

            lcnConexion.ExecSPQuery(invDT, False, SchemaType.Source, True)
            ldtListadoTomaInventarioCab.folioListadoColumn.ReadOnly = False

            Return invDT

        Catch ex As Exception
            Throw New System.Exception("Error al consultar el dato.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs upCListadoTomaInventarioSeleccion with the criterion picked by opcion and fills the
    ''' given selection table. The dates are widened to whole days: the start is sent at 00:00:00
    ''' and the end at 23:59:59, so passing the same day as both bounds covers that entire day
    ''' rather than a single instant. The same table object is returned to the caller.
    ''' </summary>
    Private Function traeDatos(ByVal codigoDepartamento As Integer, ByVal precioInicial As Double, ByVal precioFinal As Double, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal seleccionadosDT As DataTable, ByVal opcion As Short) As DataTable
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCListadoTomaInventarioSeleccion"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoDepartamento", System.Data.SqlDbType.Int).Value = codigoDepartamento
                    .Add("@precioInicial", System.Data.SqlDbType.Money).Value = precioInicial
                    .Add("@precioFinal", System.Data.SqlDbType.Money).Value = precioFinal
                    .Add("@fechaInicial", System.Data.SqlDbType.DateTime).Value = fechaInicial.Date & " 00:00:00"
                    .Add("@fechaFinal", System.Data.SqlDbType.DateTime).Value = fechaFinal.Date & " 23:59:59"
                    .Add("@opcion", System.Data.SqlDbType.SmallInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(seleccionadosDT, True, SchemaType.Source, True)

            Return seleccionadosDT

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Option 2 selects by department only; the price arguments are zero and both dates are the
    ''' same fixed value. Results go into pdtListadoSeleccionados without clearing it first.
    ''' </summary>
    Public Sub fillSeleccionados(ByVal codigoDepartamento As Integer)
        Try

            traeDatos(codigoDepartamento, 0, 0, Date.Parse("01/01/01"), Date.Parse("01/01/01"), pdtListadoSeleccionados, 2)

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de seleccionar los productos con el criterio especificado.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Option 3 selects by price range, with department 0 and the same fixed dates; results are
    ''' added to pdtListadoSeleccionados.
    ''' </summary>
    Public Sub fillSeleccionados(ByVal precioInicial As Double, ByVal precioFinal As Double)
        Try
            traeDatos(0, precioInicial, precioFinal, Date.Parse("01/01/01"), Date.Parse("01/01/01"), pdtListadoSeleccionados, 3)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de seleccionar los productos con el criterio especificado.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Option 4 selects by date range, with department and prices at 0; traeDatos widens the two
    ''' dates to cover whole days.
    ''' </summary>
    Public Sub fillSeleccionados(ByVal fechaInicial As Date, ByVal fechaFinal As Date)
        Try
            traeDatos(0, 0, 0, fechaInicial, fechaFinal, pdtListadoSeleccionados, 4)
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de seleccionar los productos con el criterio especificado.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the header save for one folio. The row is found by folio in the header table so its
    ''' RowState can choose the procedure: an Added row goes to upIListadoTomaInventario and a
    ''' Modified row to upMListadoTomaInventario. If no row has that folio, reading RowState fails
    ''' and the error is rewrapped with the configuration message.
    ''' </summary>
    Private Sub AfectaBD(ByVal accion As uTipoActualizacion, ByVal folioListado As String, ByVal codigoSucursal As Integer, ByVal descripcionListado As String, ByVal fecha As Date, ByVal tipoListado As String, ByVal precioInicial As Double, ByVal precioFinal As Double, ByVal codigoDepartamento As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal cantidadArticulosMostrar As Short, ByVal estatus As String)
        Try
            Dim row As InventariosDS.invListadoTomaInventarioCabDTRow
            row = Me.ldtListadoTomaInventarioCab.FindByfolioListado(folioListado)

            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    ' The article count travels as SmallMoney and estatus as Char with no explicit
                    ' length, so the parameter's size is taken from the value sent.
                    .Add("@cantidadArticulosMostrar", SqlDbType.SmallMoney).Value = cantidadArticulosMostrar
                    .Add("@estatus", SqlDbType.Char).Value = estatus
                    .Add("@folioListado", SqlDbType.Char, 10).Value = folioListado
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@descripcionListado", SqlDbType.VarChar, 80).Value = descripcionListado
                    .Add("@fecha", SqlDbType.DateTime).Value = fecha
                    .Add("@tipoListado", SqlDbType.Char, 1).Value = tipoListado

                    ' tipoListado decides which criterion carries values: P sends the price range,
                    ' D the department, V the date range and T none; the others of these five
                    ' parameters go as DBNull. A letter outside these four adds none of the five
                    ' parameters at all.
                    Select Case tipoListado
                        Case "P"
                            .Add("@precioInicial", SqlDbType.Money).Value = precioInicial
                            .Add("@precioFinal", SqlDbType.Money).Value = precioFinal
                            .Add("@codigoDepartamento", SqlDbType.Int).Value = DBNull.Value
                            .Add("@fechaInicial", SqlDbType.DateTime).Value = DBNull.Value
                            .Add("@fechaFinal", SqlDbType.DateTime).Value = DBNull.Value
                        Case "D"
                            .Add("@precioInicial", SqlDbType.Money).Value = DBNull.Value
                            .Add("@precioFinal", SqlDbType.Money).Value = DBNull.Value
                            .Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                            .Add("@fechaInicial", SqlDbType.DateTime).Value = DBNull.Value
                            .Add("@fechaFinal", SqlDbType.DateTime).Value = DBNull.Value
                        Case "V"
                            .Add("@precioInicial", SqlDbType.Money).Value = DBNull.Value
                            .Add("@precioFinal", SqlDbType.Money).Value = DBNull.Value
                            .Add("@codigoDepartamento", SqlDbType.Int).Value = DBNull.Value
                            .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                            .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        Case "T"
                            .Add("@precioInicial", SqlDbType.Money).Value = DBNull.Value
                            .Add("@precioFinal", SqlDbType.Money).Value = DBNull.Value
                            .Add("@codigoDepartamento", SqlDbType.Int).Value = DBNull.Value
                            .Add("@fechaInicial", SqlDbType.DateTime).Value = DBNull.Value
                            .Add("@fechaFinal", SqlDbType.DateTime).Value = DBNull.Value
                    End Select
                End With

                ' The procedure name is set only after the parameters are built. Only Added and
                ' Modified are handled here, which are the only states afectarBD sends to this
                ' method.
                Select Case row.RowState
                    Case DataRowState.Added
                        .CommandText = "dbo.upIListadoTomaInventario"
                    Case DataRowState.Modified
                        .CommandText = "dbo.upMListadoTomaInventario"
                End Select

            End With

            Dim retorno As Integer

            retorno = lcnConexion.ExecSPNonQuery()

            ' After an insert the header table's folio column is set writable, matching what
            ' traeDatos does after a load.
            If row.RowState = DataRowState.Added Then
                ldtListadoTomaInventarioCab.folioListadoColumn.ReadOnly = False
            End If

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one detail line as a full parameter set, converted by the caller to the SQL types used
    ''' here: stocks as Money, lot as VarChar(15), expiry as DateTime. The procedure it runs is
    ''' chosen below from accion.
    ''' </summary>
    Private Sub afectarBDDet(ByVal accion As uTipoActualizacion, ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Integer, ByVal existenciaTeorica As Double, ByVal existenciaFisica As Double, ByVal capturaAbortada As Boolean, ByVal numeroLote As String, ByVal fechaCaducidad As Date)
        Try
            With lcnConexion.Command

                ' Every detail row goes through the insert procedure, including rows in Modified
                ' state. Only Baja sends the same parameters to the delete procedure, which removes
                ' the line with this product and lot.
                .CommandText = If(accion = uTipoActualizacion.Baja, "dbo.upEListadoTomaInventarioDet", "dbo.upIListadoTomaInventarioDet")
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioListado", System.Data.SqlDbType.Char, 10).Value = folioListado
                    .Add("@codigoProducto", System.Data.SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoRelacionado", System.Data.SqlDbType.Char, 13).Value = codigoRelacionado
                    .Add("@renglon", System.Data.SqlDbType.Int).Value = renglon
                    .Add("@existenciaTeorica", System.Data.SqlDbType.Money).Value = existenciaTeorica
                    .Add("@existenciaFisica", System.Data.SqlDbType.Money).Value = existenciaFisica
                    .Add("@capturaAbortada", System.Data.SqlDbType.Bit).Value = capturaAbortada
                    .Add("@numeroLote", System.Data.SqlDbType.VarChar, 15).Value = numeroLote
                    .Add("@fechaCaducidad", System.Data.SqlDbType.DateTime).Value = fechaCaducidad
                End With

            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks a detail table from the listing dataset and sends each Added or Modified row to
    ''' upMListadoTomaInventarioDet through AfectaListadosDet; Unchanged and Deleted rows are
    ''' skipped. Any exception stops the walk and returns False instead of throwing, and rows sent
    ''' before the failure stay sent unless the caller wraps the call in a transaction. Lot and
    ''' expiry are normalized in place, so the caller's table also shows the cleared values
    ''' afterwards.
    ''' </summary>
    Public Function AfectaListadoDet(ByVal accion As uTipoActualizacion, ByVal opcion As Integer, ByVal DTinvListadoTomaInventarioDet As InventarioSelectivoDS.invListadosInventarioDetDTDataTable) As Boolean
        Dim x As InventarioSelectivoDS.invListadosInventarioDetDTRow
        Try
            For Each x In DTinvListadoTomaInventarioDet.Rows
                With x
                    If x.RowState = DataRowState.Modified Or x.RowState = DataRowState.Added Then
                        ' A row keeps its lot and expiry only when caducidad is set, it has a
                        ' non-empty lot number and its fechaCaducidad is not null. Any other row
                        ' has its lot cleared and its date set to the marker below. Every added
                        ' or modified row is sent.
                        If Not CBool(.caducidad) OrElse .numeroLote = "" OrElse .IsfechaCaducidadNull Then
                            .numeroLote = ""
                            .fechaCaducidad = "1900-01-01"
                        End If
                        ' capturaAbortada <> 0 turns the numeric column into the Boolean the
                        ' parameter expects; opcion is passed through unchanged to the procedure.
                        AfectaListadosDet(uTipoActualizacion.Modificacion, .folioListado, .codigoProducto, .codigoRelacionado, .renglon, .existenciaTeorica, .existenciaFisica, .Ajuste, .tipoAjuste, .NoLeido, .capturaAbortada <> 0, .codigoRelacionadoAnterior, .codigoRelacionadoSiguiente, .costoArchivo, .numeroLote, .fechaCaducidad, opcion)
                    End If
                End With
            Next
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills every detail parameter for upMListadoTomaInventarioDet, including the adjustment, the
    ''' unread flag, the neighbouring codes and the file cost that the insert path does not send.
    ''' fechaCaducidad arrives as text: the exact text 1900-01-01 is sent as SQL NULL, and any other
    ''' text is handed to the DateTime parameter as it is.
    ''' </summary>
    Private Sub AfectaListadosDet(ByVal accion As uTipoActualizacion, ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Integer, ByVal existenciaTeorica As Double, ByVal existenciaFisica As Double, ByVal Ajuste As Integer, ByVal tipoAjuste As String, ByVal noLeido As Byte, ByVal capturaAbortada As Boolean, ByVal codigoRelacionadoAnterior As String, ByVal codigoRelacionadoSiguiente As String, ByVal costoArchivo As Decimal, ByVal numeroLote As String, ByVal fechaCaducidad As String, ByVal opcion As Integer)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upMListadoTomaInventarioDet"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioListado", System.Data.SqlDbType.Char, 10).Value = folioListado
                    .Add("@codigoProducto", System.Data.SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoRelacionado", System.Data.SqlDbType.Char, 13).Value = codigoRelacionado
                    .Add("@renglon", System.Data.SqlDbType.Int).Value = renglon
                    .Add("@existenciaTeorica", System.Data.SqlDbType.Money).Value = existenciaTeorica
                    .Add("@existenciaFisica", System.Data.SqlDbType.Money).Value = existenciaFisica
                    .Add("@Ajuste", System.Data.SqlDbType.Int).Value = Ajuste
                    .Add("@tipoAjuste", System.Data.SqlDbType.Char, 7).Value = tipoAjuste
                    .Add("@noLeido", System.Data.SqlDbType.Bit).Value = noLeido
                    .Add("@capturaAbortada", System.Data.SqlDbType.Bit).Value = capturaAbortada
                    .Add("@codigoRelacionadoAnterior", System.Data.SqlDbType.Char, 13).Value = codigoRelacionadoAnterior
                    .Add("@codigoRelacionadoSiguiente", System.Data.SqlDbType.Char, 13).Value = codigoRelacionadoSiguiente
                    .Add("@costoArchivo", System.Data.SqlDbType.SmallMoney).Value = costoArchivo
                    .Add("@numeroLote", System.Data.SqlDbType.VarChar, 15).Value = numeroLote
                    If fechaCaducidad = "1900-01-01" Then
                        .Add("@fechaCaducidad", System.Data.SqlDbType.DateTime).Value = SqlTypes.SqlDateTime.Null
                    Else
                        .Add("@fechaCaducidad", System.Data.SqlDbType.DateTime).Value = fechaCaducidad

                    End If

                    .Add("@opcion", System.Data.SqlDbType.Int).Value = opcion
                End With
            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As System.Exception
            Throw New System.Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces a listing's detail in bulk: every detail line of the folio is first deleted through
    ''' eliminarDetalle, then dtListadoDet is copied into invListadoTomaInventarioDet in batches of
    ''' 100 rows. The bulk copy is given the connection's current transaction, so running this after
    ''' BeginTran lets the delete and the copy commit or roll back together. With no column mappings
    ''' SqlBulkCopy matches columns by position, so dtListadoDet must list the table's columns in
    ''' the table's order.
    ''' </summary>
    Public Function sobreescribirListadoDet(ByVal folioListado As String, ByVal dtListadoDet As InventarioSelectivoDS.ListadoTomaInventarioDetDTDataTable) As Boolean
        Dim sqlBulk As SqlClient.SqlBulkCopy = Nothing
        Try
            sqlBulk = New SqlClient.SqlBulkCopy(lcnConexion.Conection, SqlClient.SqlBulkCopyOptions.Default, lcnConexion.Transaccion)
            eliminarDetalle(folioListado)

            sqlBulk.BatchSize = 100
            sqlBulk.DestinationTableName = "invListadoTomaInventarioDet"
            ' WriteToServer needs an open connection, so a closed one is opened before the copy
            ' starts.
            If lcnConexion.Conection.State = ConnectionState.Closed Then lcnConexion.Conection.Open()
            sqlBulk.WriteToServer(dtListadoDet)
            Return True
        Catch ex As System.Exception
            Throw New System.Exception("Error al tratar de sobreescribir el listado det", ex)
        Finally
            ' The bulk copy is closed here whether the delete, the open or the copy succeeded or
            ' failed.
            If sqlBulk IsNot Nothing Then sqlBulk.Close()
        End Try
    End Function

    ''' <summary>
    ''' Deletes a whole listing through EliminaListados and reports the outcome as a Boolean: any
    ''' error gives False and its details are dropped, so callers that need the cause should use
    ''' eliminarListados.
    ''' </summary>
    Public Function EliminaListado(ByVal folioListado As String) As Boolean
        Try
            EliminaListados(folioListado)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends only the folio to upEListadoTomaInventario; afectarBD uses it for deleted header rows
    ''' and for a save run requested as Baja.
    ''' </summary>
    Private Sub EliminaListados(ByVal folioListado As String)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upEListadoTomaInventario"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@folioListado", SqlDbType.Char, 10).Value = folioListado
                End With
            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes all detail lines of a folio by calling upEListadoTomaInventarioDet with the folio
    ''' alone. afectarBDDet calls the same procedure with a full line, product and lot included, to
    ''' delete one line.
    ''' </summary>
    Public Sub eliminarDetalle(ByVal folioListado As String)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upEListadoTomaInventarioDet"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioListado", SqlDbType.Char, 10).Value = folioListado
                End With

            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de eliminar el detalle.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same header delete as EliminaListados and throws on failure, keeping the cause as
    ''' inner exception, instead of turning the error into False like EliminaListado.
    ''' </summary>
    Public Sub eliminarListados(ByVal folioListado As String)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upEListadoTomaInventario"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioListado", SqlDbType.Char, 10).Value = folioListado
                End With

            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de eliminar el detalle.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one folio's detail lines into a new untyped DataTable, whose columns come from the
    ''' query's result set, and returns it.
    ''' </summary>
    Private Function TraeDatosDet(ByVal folioListado As String) As DataTable
        Try
            Dim dtListadosDet As New DataTable
            With lcnConexion.Command
                .CommandText = "dbo.upCListadoTomaInventariosDet"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@folioListado", SqlDbType.Char, 10).Value = folioListado
                End With
            End With

            lcnConexion.ExecSPQuery(dtListadosDet, True, SchemaType.Source, True)

            Return dtListadosDet
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el detalle.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sends every pending header change; Unchanged and Detached rows are skipped. The folio is
    ''' read from the current version of an Added row and from the original version otherwise,
    ''' because a Deleted row has no current values and a Modified row may have had its folio
    ''' edited. Row states are not accepted afterwards, so running the save again resends the same
    ''' rows.
    ''' </summary>
    Private Sub afectarBD(ByVal accion As uTipoActualizacion)
        Dim folios As String
        Try
            For Each row As InventariosDS.invListadoTomaInventarioCabDTRow In Me.ldtListadoTomaInventarioCab.Rows
                With row

                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Modified Then

                        If .RowState = DataRowState.Added Then
                            folios = .folioListado
                        Else
                            folios = CStr(.Item(ldtListadoTomaInventarioCab.folioListadoColumn.ColumnName, DataRowVersion.Original))
                        End If

                        ' A deleted row, or a run requested as Baja, sends only the folio to the
                        ' delete procedure.
                        If .RowState = DataRowState.Deleted OrElse accion = uTipoActualizacion.Baja Then
                            EliminaListados(folios)
                        Else
                            ' AfectaBD looks the row up again by folio and picks the insert or
                            ' modify procedure from its state.
                            AfectaBD(uTipoActualizacion.Modificacion, folios, .codigoSucursal, .descripcionListado, .fecha, .tipoListado, .precioInicial, .precioFinal, .codigoDepartamento, .fechaInicial, .fechaFinal, .cantidadArticulosMostrar, .estatus)
                        End If
                    End If

                End With
            Next
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de guardar", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Detail counterpart of afectarBD over the detail table, with the same state filter and folio
    ''' rule. Each line goes to the parameter-level afectarBDDet, with Baja for deleted rows or a
    ''' Baja run and Modificacion otherwise; row states are not accepted afterwards either.
    ''' </summary>
    Private Sub afectarBDDet(ByVal accion As uTipoActualizacion)
        Dim folios As String
        Try
            For Each row As InventariosDS.invListadoTomaInventarioDetDTRow In Me.ldtListadoTomaInventarioDet.Rows
                With row

                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Modified Then

                        If .RowState = DataRowState.Added Then
                            folios = .folioListado
                        Else
                            folios = CStr(.Item(ldtListadoTomaInventarioDet.folioListadoColumn.ColumnName, DataRowVersion.Original))
                        End If

                        If .RowState = DataRowState.Deleted OrElse accion = uTipoActualizacion.Baja Then
                            ' As with the folio, a row that is not new is read in its original
                            ' version; a deleted row has no current one.
                            Dim version As DataRowVersion = If(.RowState = DataRowState.Added, DataRowVersion.Current, DataRowVersion.Original)
                            afectarBDDet(uTipoActualizacion.Baja, folios, CInt(.Item("codigoProducto", version)), CStr(.Item("codigoRelacionado", version)), CInt(.Item("renglon", version)), CDbl(.Item("existenciaTeorica", version)), CDbl(.Item("existenciaFisica", version)), CBool(.Item("capturaAbortada", version)), CStr(.Item("numeroLote", version)), CDate(.Item("fechaCaducidad", version)))
                        Else
                            afectarBDDet(uTipoActualizacion.Modificacion, folios, .codigoProducto, .codigoRelacionado, .renglon, .existenciaTeorica, .existenciaFisica, .capturaAbortada, .numeroLote, .fechaCaducidad)
                        End If
                    End If

                End With
            Next
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de guardar", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the header table only; detail rows need GuardarDetalle. With usaTransaccioninterna
    ''' True the whole walk runs in one transaction: commit after every row is sent, rollback and
    ''' rethrow on the first failure. With False the caller owns the transaction, so header and
    ''' detail saves can be combined under one BeginTran; errors still propagate, and whenever it
    ''' returns the value is True.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccioninterna As Boolean) As Boolean
        Try
            Dim retorno As Boolean = True
            If usaTransaccioninterna = True Then
                lcnConexion.BeginTran()
            End If

            afectarBD(uTipoActualizacion.Modificacion)

            retorno = True

            If usaTransaccioninterna = True Then
                lcnConexion.CommitTran()
            End If

            Return retorno

        Catch ex As Exception
            If usaTransaccioninterna = True Then
                lcnConexion.RollbackTran()
            End If
            Throw New System.Exception("Error al tratar de guardar", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction rule as Guardar, applied to the detail table through afectarBDDet; whenever
    ''' it returns the value is True, and any failure is rethrown after the optional rollback.
    ''' </summary>
    Public Function GuardarDetalle(ByVal usaTransaccionInterna As Boolean) As Boolean
        Try
            Dim retorno As Boolean = True
            If usaTransaccionInterna = True Then
                lcnConexion.BeginTran()
            End If

            afectarBDDet(uTipoActualizacion.Modificacion)

            retorno = True

            If usaTransaccionInterna = True Then
                lcnConexion.CommitTran()
            End If

            Return retorno

        Catch ex As Exception
            If usaTransaccionInterna = True Then
                lcnConexion.RollbackTran()
            End If
            Throw New System.Exception("Error al tratar de guardar", ex)
        End Try
    End Function

    ''' <summary>
    ''' Empties the header, detail and selection tables; the related-codes, print and movement
    ''' tables keep their rows.
    ''' </summary>
    Public Sub limpiarDatos()
        Try
            Me.ldtListadoTomaInventarioCab.Clear()
            Me.ldtListadoTomaInventarioDet.Clear()
            Me.pdtListadoSeleccionados.Clear()
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de limpiar los datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a comma-separated count file into the typed ConteoDT table, one row per line, and
    ''' returns True only when every line was accepted. The first two fields of each line fill the
    ''' same two slots on every row and a literal 1 fills another; no numeric check is made here. On
    ''' the first bad line the function returns False, but rows added for earlier lines stay in
    ''' dtLecturaDatos. A missing file or any other exception also gives False.
    ''' </summary>
    Public Function leerArchivoElectronico(ByVal ruta As String, ByRef dtLecturaDatos As InventarioSelectivoDS.ConteoDTDataTable) As Boolean
        Try
            Dim strLineas As String() = IO.File.ReadAllLines(ruta)
            Dim strDetalles() As String
            If strLineas.Length = 0 Then
                Return False
            End If


            For i As Integer = 0 To strLineas.Length - 1
                strDetalles = strLineas(i).Split(CChar(","))
                ' A blank line splits into one field and a line with five or more commas gives six
                ' or more fields; both fail this test and end the read with False.
                If strDetalles.Length <> 2 And strDetalles.Length <> 3 And strDetalles.Length <> 4 And strDetalles.Length <> 5 Then
                    Return False
                End If

                ' Trailing fields are placed by the line's field count: with 3 fields the third
                ' goes into the slot that a 5-field line fills from its third field; with 4 fields
                ' the third and fourth fill the two slots after that one; with 5 fields all three
                ' trailing slots are filled. For example 12345,3,A1,202412 has 4 fields, so the
                ' first trailing slot stays empty.
                Select Case strDetalles.Length
                    Case 2
                        dtLecturaDatos.AddConteoDTRow(0, strDetalles(0).Trim, "", strDetalles(1).Trim, 1, "", "", "", CShort(0))
                    Case 3
                        dtLecturaDatos.AddConteoDTRow(0, strDetalles(0).Trim, "", strDetalles(1).Trim, 1, strDetalles(2).Trim, "", "", CShort(0))
                    Case 4
                        dtLecturaDatos.AddConteoDTRow(0, strDetalles(0).Trim, "", strDetalles(1).Trim, 1, "", strDetalles(2).Trim, strDetalles(3).Trim, CShort(0))
                    Case 5
                        dtLecturaDatos.AddConteoDTRow(0, strDetalles(0).Trim, "", strDetalles(1).Trim, 1, strDetalles(2).Trim, strDetalles(3).Trim, strDetalles(4).Trim, CShort(0))
                End Select

            Next

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Reads the same count-file format into an untyped table in two passes: it validates the lines
    ''' first, returning False at the first violation, then adds the columns Codigo, Cantidad,
    ''' Costo, Lote and FechaCaducidad and loads the rows. Because the columns are added here, a
    ''' table that already has them makes the add fail, and the function returns False. Any
    ''' exception gives False.
    ''' </summary>
    Public Function leerArchivoElectronico_Old(ByVal ruta As String, ByRef dtLecturaDatos As DataTable) As Boolean
        Try
            Dim strLineas As String() = IO.File.ReadAllLines(ruta)
            Dim strDetalles() As String
            Dim valor As Integer
            If strLineas.Length = 0 Then
                Return False
            End If

            ' Only the first line's field count is checked against 2 to 5; later lines are
            ' validated field by field, and only when they have more than one field.
            valor = strLineas(0).Split(CChar(",")).Length
            If valor <> 2 And valor <> 3 And valor <> 4 And valor <> 5 Then
                Return False
            End If

            For i As Integer = 0 To strLineas.Length - 1
                strDetalles = strLineas(i).Split(CChar(","))
                If strDetalles.Length > 1 Then
                    ' First field: empty or numeric, and at most 13 characters. Second field:
                    ' empty or numeric.
                    If Not (IsNumeric(strDetalles(0).Trim) Or strDetalles(0).Trim.Length <= 0) Then
                        Return False
                    End If
                    If strDetalles(0).Trim.Length > 13 AndAlso strDetalles(0).Trim.Length > 0 Then
                        Return False
                    End If
                    If Not (IsNumeric(strDetalles(1).Trim) Or strDetalles(1).Trim.Length <= 0) Then
                        Return False
                    End If
                    ' Trailing fields by count: 3 fields means a numeric value of up to 8
                    ' characters; 4 means text up to 15 characters, then a numeric value up to 6;
                    ' 5 means numeric up to 8, text up to 15, numeric up to 6. An empty field
                    ' passes each of these checks.
                    If strDetalles.Length > 2 Then
                        If strDetalles.Length = 3 Then
                            If strDetalles(2).Trim.Length > 8 AndAlso strDetalles(2).Trim.Length > 0 Then
                                Return False
                            End If
                            If Not (IsNumeric(strDetalles(2).Trim)) Then
                                If strDetalles(2).Trim.Length > 0 Then
                                    Return False
                                End If
                            End If
                        ElseIf strDetalles.Length = 4 Then
                            If strDetalles(2).Trim.Length > 15 AndAlso strDetalles(2).Trim.Length > 0 Then
                                Return False
                            End If
                            If strDetalles(3).Trim.Length > 6 AndAlso strDetalles(3).Trim.Length > 0 Then
                                Return False
                            End If
                            If Not (IsNumeric(strDetalles(3).Trim)) Then
                                If strDetalles(3).Trim.Length > 0 Then
                                    Return False
                                End If
                            End If
                        ElseIf strDetalles.Length = 5 Then
                            If strDetalles(2).Trim.Length > 8 AndAlso strDetalles(2).Trim.Length > 0 Then
                                Return False
                            End If
                            If Not (IsNumeric(strDetalles(2).Trim) Or strDetalles(2).Trim.Length <= 0) Then
                                Return False
                            End If
                            If strDetalles(3).Trim.Length > 15 AndAlso strDetalles(3).Trim.Length > 0 Then
                                Return False
                            End If
                            If strDetalles(4).Trim.Length > 6 AndAlso strDetalles(4).Trim.Length > 0 Then
                                Return False
                            End If
                            If Not (IsNumeric(strDetalles(4).Trim) Or strDetalles(4).Trim.Length <= 0) Then
                                Return False
                            End If
                        End If

                    End If
                End If
            Next
            Dim dc As DataColumn

            dc = New DataColumn("Codigo", Type.GetType("System.String"))
            dtLecturaDatos.Columns.Add(dc)
            dc = New DataColumn("Cantidad", Type.GetType("System.Decimal"))
            dtLecturaDatos.Columns.Add(dc)
            dc = New DataColumn("Costo", Type.GetType("System.Decimal"))
            dtLecturaDatos.Columns.Add(dc)
            dc = New DataColumn("Lote", Type.GetType("System.String"))
            dtLecturaDatos.Columns.Add(dc)
            dc = New DataColumn("FechaCaducidad", Type.GetType("System.DateTime"))
            dtLecturaDatos.Columns.Add(dc)

            Dim dr As DataRow
            Dim codigo As String
            Dim cantidad As Decimal
            Dim costo As Decimal
            Dim Lote As String
            Dim FechaCaducidad As Date

            ' Blank lines are skipped in the load pass. A code that is empty, longer than 13
            ' characters or not numeric becomes 0; the quantity is the absolute value of the
            ' second field, or 0 when missing or not numeric. A row is added only when the code is
            ' not 0 and the quantity is above 0, so the line  123 , -4  loads code 123 with
            ' quantity 4.
            For i As Integer = 0 To strLineas.Length - 1
                If strLineas(i).Trim.Length > 0 Then
                    strDetalles = strLineas(i).Trim.Split(CChar(","))
                    codigo = ""
                    cantidad = 0
                    costo = 0
                    Lote = ""
                    If strDetalles.Length > 0 Then
                        If strDetalles(0).Trim.Length <= 13 And strDetalles(0).Trim.Length > 0 Then
                            If IsNumeric(strDetalles(0).Trim) Then
                                codigo = strDetalles(0).Trim
                            Else
                                codigo = "0"
                            End If
                        Else
                            codigo = "0"
                        End If
                        If strDetalles.Length > 1 Then
                            If strDetalles(1).Trim.Length > 0 Then
                                If IsNumeric(strDetalles(1).Trim) Then
                                    cantidad = Math.Abs(Decimal.Parse(strDetalles(1).Trim))
                                Else
                                    cantidad = 0
                                End If
                            Else
                                cantidad = 0
                            End If
                        Else
                            cantidad = 0
                        End If
                        ' Trailing fields are read by position as in the validation pass: 3 fields
                        ' give the cost, 4 give lot and expiry, 5 give cost, lot and expiry. The
                        ' expiry text holds the year in its first four characters and the month in
                        ' the next two, with the day fixed at 01, so 202412 becomes 01/12/2024
                        ' before CDate parses it with the current culture. Expiry text shorter
                        ' than six characters, empty included, makes Substring throw and the
                        ' function return False.
                        If strDetalles.Length = 3 Then
                            costo = CDec(strDetalles(2))

                        ElseIf strDetalles.Length = 4 Then
                            Lote = strDetalles(2)
                            FechaCaducidad = CDate("01" + "/" + strDetalles(3).Substring(4, 2) + "/" + strDetalles(3).Substring(0, 4))
                        ElseIf strDetalles.Length = 5 Then
                            costo = CDec(strDetalles(2))
                            Lote = strDetalles(3)
                            FechaCaducidad = CDate("01" + "/" + strDetalles(4).Substring(4, 2) + "/" + strDetalles(4).Substring(0, 4))
                        End If

                        If codigo.Trim <> "0" And cantidad > 0 Then
                            dr = dtLecturaDatos.NewRow
                            dr("Codigo") = codigo.Trim
                            dr("Cantidad") = cantidad
                            If strDetalles.Length = 3 Then
                                ' The cost is stored rounded to two decimals, so 12.345 is kept as
                                ' 12.34 under Math.Round's default rounding to even.
                                dr("Costo") = Math.Round(costo, 2)
                            ElseIf strDetalles.Length = 4 Then
                                dr("Lote") = Lote
                                dr("FechaCaducidad") = FechaCaducidad
                            ElseIf strDetalles.Length = 5 Then
                                dr("Costo") = Math.Round(costo, 2)
                                dr("Lote") = Lote
                                dr("FechaCaducidad") = FechaCaducidad
                            End If

                            dtLecturaDatos.Rows.Add(dr)
                        End If
                    End If
                End If
            Next

            'Agrupa los codigos
            For n As Integer = dtLecturaDatos.Rows.Count - 1 To 0 Step -1
                ' Rows are walked from the end, so deleting row n never shifts the earlier rows
                ' still to be visited; a row whose code is empty or zero is removed outright.
                ' Delete followed by AcceptChanges takes the row out of the collection at once, so
                ' the indices close up immediately.
                If dtLecturaDatos.Rows(n)("Codigo").ToString.Trim = "" Or dtLecturaDatos.Rows(n)("Codigo") = 0 Then
                    dtLecturaDatos.Rows(n).Delete()
                    dtLecturaDatos.AcceptChanges()
                    Continue For
                End If
                ' Each row is compared with every earlier row of the same code; when the later row
                ' has no lot, its quantity is added onto the earlier row and the later row is
                ' removed, so 123,2 and 123,3 without lots end as one row with quantity 5. A later
                ' row that has a lot is left as its own row. Quantities are summed through
                ' Integer.Parse of their text, so a quantity such as 2.5 makes the parse throw and
                ' the function returns False.
                For i As Integer = n - 1 To 0 Step -1
                    If dtLecturaDatos.Rows(n)("Codigo").ToString.Trim = dtLecturaDatos.Rows(i)("Codigo").ToString.Trim Then
                        If dtLecturaDatos.Rows(n)("Lote").ToString.Trim.Length <= 0 Then
                            dtLecturaDatos.Rows(i)("Cantidad") = Integer.Parse(dtLecturaDatos.Rows(n)("Cantidad").ToString) + Integer.Parse(dtLecturaDatos.Rows(i)("Cantidad").ToString)

                            dtLecturaDatos.Rows(n).Delete()
                            dtLecturaDatos.AcceptChanges()
                            If (i > 0) Then
                                n = n - 1
                            End If

                        End If

                    End If

                Next
            Next

            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fills the caller's table from upCProductosIncidentesOSinLectura for one related code and a
    ''' one-character incidence type; the table is not cleared here, so the caller decides whether
    ''' results accumulate.
    ''' </summary>
    Public Sub llenaIncidentesyNoLeidos(ByVal codigoRelacionado As String, ByVal tipoIncidencia As String, ByVal dtIncidentesyNoLeidos As DataTable)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCProductosIncidentesOSinLectura"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .Parameters.Add("@codigoRelacionado", System.Data.SqlDbType.Char, 13).Value = codigoRelacionado
                .Parameters.Add("@tipoIncidencia", System.Data.SqlDbType.Char, 1).Value = tipoIncidencia
            End With

            lcnConexion.ExecSPQuery(dtIncidentesyNoLeidos, False, SchemaType.Source, True)


        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the raw movements of one product at one branch between two dates and then collapses
    ''' them into a summary row appended to ldtListadoArticulosConMovimiento. The raw table is
    ''' cleared first, so the count in the summary reflects this call only.
    ''' </summary>
    Public Sub fillArticulosConMovimientos(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaActual As Date)
        Try
            ldtListadoArticulosConMovimientosEnBruto.Clear()
            llenaArticulosConMovimientos(codigoProducto, codigoSucursal, fechaInicial, fechaActual, ldtListadoArticulosConMovimientosEnBruto)
            llenaDataTable()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Summarizes the raw result as one row: code, description, last movement date and folio come
    ''' from the first raw row returned, and Cantidad is the number of raw rows. Three raw rows, for
    ''' example, give one summary row with Cantidad 3 carrying the first row's details. With no raw
    ''' rows nothing is added.
    ''' </summary>
    Private Sub llenaDataTable()
        Try

            Dim rowBruto As InventarioSelectivoDS.ArticulosConMovimientosDTRow

            Dim row As InventarioSelectivoDS.ArticulosConMovimientosDTRow

            If ldtListadoArticulosConMovimientosEnBruto.Rows.Count > 0 Then
                rowBruto = CType(ldtListadoArticulosConMovimientosEnBruto.Rows(0), InventarioSelectivoDS.ArticulosConMovimientosDTRow)
                row = ldtListadoArticulosConMovimiento.NewArticulosConMovimientosDTRow
                With row
                    .codigoRelacionado = rowBruto.codigoRelacionado
                    .DescripcionProducto = rowBruto.DescripcionProducto
                    .fechaUltimoMovimiento = rowBruto.fechaUltimoMovimiento
                    .FolioUltimoMovimiento = rowBruto.FolioUltimoMovimiento
                    .Cantidad = ldtListadoArticulosConMovimientosEnBruto.Rows.Count
                    ldtListadoArticulosConMovimiento.AddArticulosConMovimientosDTRow(row)
                End With
            End If

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try

    End Sub

    Public Sub limpiarDatosArticulosConMovimientos()
        Try
            ldtListadoArticulosConMovimiento.Clear()
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de limpiar el objeto.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs upCListadoArticulosConMovimiento with product, branch and both dates exactly as given;
    ''' unlike the selection query, the dates are not widened to whole days.
    ''' </summary>
    Private Sub llenaArticulosConMovimientos(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaActual As Date, ByVal dtArticulos As InventarioSelectivoDS.ArticulosConMovimientosDTDataTable)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCListadoArticulosConMovimiento"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                .Parameters.Add("@codigoProducto", System.Data.SqlDbType.Int).Value = codigoProducto
                .Parameters.Add("@codigoSucursal", System.Data.SqlDbType.Int).Value = codigoSucursal
                .Parameters.Add("@fechaInicial", System.Data.SqlDbType.DateTime).Value = fechaInicial
                .Parameters.Add("@fechaActual", System.Data.SqlDbType.DateTime).Value = fechaActual
            End With

            lcnConexion.ExecSPQuery(dtArticulos, True, SchemaType.Source, True)


        Catch ex As Exception
            Throw New System.Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub


    Public Function fnReporteListadoGenerado(ByVal objFormMDI As System.Windows.Forms.Form, ByVal fecha As Date, ByVal nombreAplicacion As String, ByVal tipoListado As String, ByVal descripcionListado As String, ByVal sucursal As String, ByVal modulo As String, ByVal folio As String, ByVal descripcionLaboratorio As String) As Boolean
        Try

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de generar el reporte")
        End Try
    End Function

    ''' <summary>
    ''' Wraps TraeListadosVigentes and returns its result; a failure is rethrown as a new exception
    ''' that does not carry the original one.
    ''' </summary>
    Public Function fnFillDataListados(ByVal folioListado As String, ByVal codigoSucursal As Integer, ByVal codigoDepartamento As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal periodo As String, ByVal opcion As Integer, ByRef InventarioSelectivoDS As InventarioSelectivoDS) As Boolean
        Try
            Return TraeListadosVigentes(folioListado, codigoSucursal, codigoDepartamento, fechaInicial, fechaFinal, periodo, opcion, InventarioSelectivoDS)
        Catch ex As Exception
            Throw New Exception("Error en sbFillDataActividades." & vbNewLine & " Clase clsActividades")
        End Try

    End Function

    ''' <summary>
    ''' Runs upCTomaInventario and fills the caller's dataset through the shared DataAdapter. The
    ''' dataset is cleared first, then the adapter's table mappings route result sets by position to
    ''' typed tables: option 1 maps three result sets to header, detail and products, options 2 and
    ''' 3 map only the first to the header table, option 4 maps only the first to the detail table.
    ''' The mappings are cleared on every call, so one option's routing never carries into the next.
    ''' </summary>
    Private Function TraeListadosVigentes(ByVal folioListado As String, ByVal codigoSucursal As Integer, ByVal codigoDepartamento As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal periodo As String, ByVal opcion As Integer, ByRef InventarioSelectivoDS As InventarioSelectivoDS) As Boolean
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCTomaInventario"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioListado", SqlDbType.VarChar, 10).Value = folioListado
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                    .Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                    .Add("@opcion", SqlDbType.Int).Value = opcion

                End With
            End With

            InventarioSelectivoDS.Clear()
            With lcnConexion
                .DataAdapter.SelectCommand = .Command
                With .DataAdapter.TableMappings
                    .Clear()
                    If opcion = 1 Then
                        .Add(New System.Data.Common.DataTableMapping("Table", InventarioSelectivoDS.invListadosInventarioCabDT.TableName))
                        .Add(New System.Data.Common.DataTableMapping("Table1", InventarioSelectivoDS.invListadosInventarioDetDT.TableName))
                        .Add(New System.Data.Common.DataTableMapping("Table2", InventarioSelectivoDS.invListadoProductosDT.TableName))
                    ElseIf opcion = 2 Then
                        .Add(New System.Data.Common.DataTableMapping("Table", InventarioSelectivoDS.invListadosInventarioCabDT.TableName))
                    ElseIf opcion = 3 Then
                        .Add(New System.Data.Common.DataTableMapping("Table", InventarioSelectivoDS.invListadosInventarioCabDT.TableName))
                    ElseIf opcion = 4 Then
                        .Add(New System.Data.Common.DataTableMapping("Table", InventarioSelectivoDS.invListadosInventarioDetDT.TableName))
                    End If
                End With
                .ExecSPQuery(InventarioSelectivoDS, False, True)
            End With

            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla solicitada.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Prints a listing ticket in a fixed order: load rows, header, detail lines (which count the
    ''' products), totals with that count, barcode, then print. With an empty folio it adds four
    ''' sample products and uses folioListadoDefault for the barcode; with a folio it loads that
    ''' listing's print rows. The print table is replaced by a new empty one after the totals, so
    ''' the sample rows, which are added without clearing, never reach a later print.
    ''' </summary>
    Public Sub TicketListadoInventario(ByVal folioListado As String, ByVal reimpresion As Boolean, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral)
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            Dim totalProductos As Int32 = 0
            Dim folioListadoDefault As String = "L000000001"
            If folioListado <> "" Then
                Me.fillProductosSeleccionadosImprimir(folioListado)
            Else
                Me.ldtListadoTomaInventarioImpresion.AddListadoTomaInvImpresionDTRow("0000000000001", "PRODUCTO DE PRUEBA UNO", "")
                Me.ldtListadoTomaInventarioImpresion.AddListadoTomaInvImpresionDTRow("0000000000002", "PRODUCTO DE PRUEBA DOS", "")
                Me.ldtListadoTomaInventarioImpresion.AddListadoTomaInvImpresionDTRow("0000000000003", "PRODUCTO DE PRUEBA TRES", "")
                Me.ldtListadoTomaInventarioImpresion.AddListadoTomaInvImpresionDTRow("0000000000004", "PRODUCTO DE PRUEBA CUATRO", "")
            End If

            EncabezadoTicketListadoInventario(clsTicket, folioListado, reimpresion)
            DetalleTicketListadoInventario(clsTicket, totalProductos, ldtListadoTomaInventarioImpresion)
            TotalesTicketListadoInventario(clsTicket, totalProductos)
            Me.ldtListadoTomaInventarioImpresion = New InventarioSelectivoDS.ListadoTomaInvImpresionDTDataTable
            If folioListado <> "" Then
                clsTicket.AnadirCodigoBarras(folioListado)
            Else
                clsTicket.AnadirCodigoBarras(folioListadoDefault)
            End If
            clsTicket.ImprimirTicket()
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de imprimir el ticket de listado de inventario.", ex)
        End Try
    End Sub

    Public Sub EncabezadoTicketListadoInventario(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal folioListado As String, ByVal reimpresion As Boolean)
        Try
            Dim lSucursales As New ModuloCatalogos.Sucursales(Me.lcnConexion)
            Dim fechaTexto As String = ""
            Dim dtInvListadoInventarioCabDTDataTable As New InventariosDS.invListadoTomaInventarioCabDTDataTable
            Dim FechaImpresion As Date
            ' The ticket header receives the reprint flag and True when no folio is given.
            clsTicket.EncabezadoTicketGeneral(reimpresion, folioListado = "")

            If folioListado <> "" Then
                traeDatos(folioListado, dtInvListadoInventarioCabDTDataTable, 1)
                ' The header date comes from row 0 of the folio's header query; a folio with no
                ' header row makes this index fail, and the header error is thrown.
                FechaImpresion = dtInvListadoInventarioCabDTDataTable(0).fecha
            Else
                ' Without a folio, the current date and time from the base class are printed
                ' instead.
                FechaImpresion = Me.FechaActual(uTipoFecha.FechaHora)
            End If

            clsTicket.AnadirLineaCabeza("  ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto(("LISTADO DE TOMA DE INVENTARIO")))

            ' The date prints as day, abbreviated month and year in upper case followed by the
            ' short time; the month abbreviation and the time pattern follow the current culture.
            fechaTexto = FechaImpresion.Date.ToString("dd/MMM/yyyy").ToUpper + " " + String.Format("{0:t}", (FechaImpresion)).ToUpper
            clsTicket.AnadirLineaCabeza("  ")
            clsTicket.AnadirLineaCabeza("  ")
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(fechaTexto))

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de imprimir el encabezado del ticket de Listado de Inventario.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one line per print row and returns the count through totalProductos, which is reset
    ''' to 0 first, so TotalesTicketListadoInventario can print it. The line width is the ticket's
    ''' column count capped at 47.
    ''' </summary>
    Public Sub DetalleTicketListadoInventario(ByVal clsTicket As ModuloCatalogos.Ticket, ByRef totalProductos As Integer, ByVal DTListado As InventarioSelectivoDS.ListadoTomaInvImpresionDTDataTable)
        Try
            Dim row As InventarioSelectivoDS.ListadoTomaInvImpresionDTRow
            Dim TextoImpresion As String = ""
            Dim maximoColumnas As Integer = clsTicket.prColumnasTicket
            If maximoColumnas > 47 Then
                maximoColumnas = 47
            End If

            clsTicket.AnadirLineaSubcabeza(" ")

            clsTicket.AnadirLineaSubcabeza("CODIGO        DESCRIPCION")
            clsTicket.AnadirLineaSubcabeza(StrDup(maximoColumnas, "-"))
            totalProductos = 0

            For Each row In DTListado
                With row
                    ' Each line is a 13-character code, a space, the description cut or padded to
                    ' maximoColumnas - 21 characters, a space and six underscores, which adds up
                    ' to exactly maximoColumnas: at 47 columns that is 13 + 1 + 26 + 1 + 6. A
                    ' ticket narrower than 21 columns gives a negative width and Space throws,
                    ' surfacing as the detail error.
                    TextoImpresion = Microsoft.VisualBasic.Left(.codigoEan.Trim + Space(13), 13) + " " +
                    Microsoft.VisualBasic.Left(.Descripcion.Trim + Space(maximoColumnas - 21), maximoColumnas - 21) + " " +
                    "______"
                    TextoImpresion = TextoImpresion.ToUpper
                    ' The upper-cased line is passed through the ticket class's character
                    ' replacement before it is added.
                    TextoImpresion = ModuloCatalogos.Ticket.cambiarCaracteres(TextoImpresion)
                    clsTicket.AnadirElemento(TextoImpresion)
                    totalProductos = totalProductos + 1
                End With
            Next

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de imprimir el detalle del ticket de listado de inventario.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints a separator as wide as the detail lines, then the product count right-aligned in 13
    ''' characters after its label. For example 1234 is formatted with ###,###,##0 as 1,234, using
    ''' the current culture's group separator, and padded on the left to 13 characters; the whole
    ''' text is then right-aligned on the ticket.
    ''' </summary>
    Public Sub TotalesTicketListadoInventario(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal totalProductos As Integer)
        Try
            Dim maximoColumnas As Integer = clsTicket.prColumnasTicket

            If maximoColumnas > 47 Then
                maximoColumnas = 47
            End If

            clsTicket.AnadirTotal(StrDup(maximoColumnas, "-"))
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("Total productos: " + Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(13) + totalProductos.ToString("###,###,##0"), 13)))
            clsTicket.AnadirTotal("")


        Catch ex As Exception
            Throw New System.Exception("Error al tratar de imprimir los totales del ticket de listado.", ex)
        End Try
    End Sub

#End Region

End Class
