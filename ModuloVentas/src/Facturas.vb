' Loads, edits and saves a branch's invoices: headers, detail lines, electronic invoice records
' and cash-sale customers, each held in a typed DataTable field. Queries run stored procedures
' through the connection's single shared Command, and the indexed properties read and write row 0
' of the single-record tables. The query mode chosen in the constructor decides which fill and add
' methods may run: single-record mode allows one row per table, while the date-based fillDataCab
' overloads need multi-record mode. Changes build up as row states until Guardar sends them,
' optionally inside its own transaction, in the order headers, details, customers, then electronic
' records. Other methods total a global invoice by VAT rate, mark sales as invoiced, derive
' payment codes and draw the QR code image.
Imports Torvavan.ConexionSQL

''' <summary>
''' Clase donde se maneja la logica de guardado y consulta de la Facturacion
''' </summary>
Public Class Facturas
    Inherits ProyectoBase.ClaseBase

    ''' <summary>
    ''' Header rows. In single-record mode row 0 is the invoice that the default property reads and
    ''' writes, and afectarBD saves every row according to its RowState.
    ''' </summary>
    Private ldtFacturasCab As New FacturasDS.FacturasCabDTDataTable
    ''' <summary>
    ''' Detail lines, handed out whole through prFacturasDetDT; replacing the table through that
    ''' property changes which table afectarBD saves.
    ''' </summary>
    Private ldtFacturasDet As New FacturasDS.FacturasDetDTDataTable
    ''' <summary>
    ''' Electronic invoice records, read and written through prFacturasElectronicas on row 0.
    ''' </summary>
    Private ldtFacturasElectronicas As New FacturasDS.FacturasElectronicasDTDataTable
    ''' <summary>
    ''' Cash-sale customer data, read and written through prClientesContado on row 0.
    ''' </summary>
    Private ldtClientesContado As New FacturasDS.ClientesFacturasContadoDTDataTable

#Region "Enumeraciones"
    ''' <summary>
    ''' Each member's value is a column ordinal, because the properties pass the enum straight to
    ''' Rows(0).Item. The order here must therefore follow the column order of FacturasCabDT,
    ''' counting from 0.
    ''' </summary>
    Enum facturasCab
        folioFactura
        codigoSucursal
        fechaFactura
        RFC
        tipoFactura
        subTotal
        importeDescuento
        importeIVA
        importeCopago
        importeRedondeo
        estatus
        fechaCancelacion
        observaciones
        ' Otros nombres con que las pantallas piden las mismas columnas; la retención no tiene columna propia
        numeroFactura = folioFactura : fechaHora = fechaFactura : tipoComprobante = tipoFactura : prcCaptura = RFC
        descuento = importeDescuento : importeImpuesto = importeIVA : importeRetencion = importeRedondeo
        estado = estatus : observacion = observaciones
    End Enum
    ''' <summary>
    ''' Ordinals from 0, listed in the same order as the columns that guardarFacturaDet and
    ''' afectarBD send for a detail line.
    ''' </summary>
    Enum facturasDet
        folioFactura
        codigoSucursal
        codigoProducto
        renglon
        codigoRelacionado
        cantidad
        precioUnitario
        importeDescuento
        porcentajeDescuento
        codigoTasaIVA
        porcentajeTasaIVA
        importeTasaIVA
        importeCopago
    End Enum
    ''' <summary>
    ''' Ordinals of the electronic-invoice table used by prFacturasElectronicas. The aliases let
    ''' callers use their own names, and they all fall onto five columns: folio, XML text, date,
    ''' user and status.
    ''' </summary>
    Enum facturasEletronicas
        folioFactura
        codigoSucursal
        factura
        fechaFactura
        estatus
        codigoUsuario
        fechaCancelacion
        codigousuarioCancelacion
        observaciones
        numeroFactura = folioFactura : folioFacturacion = folioFactura : prcFolio = folioFactura
        fechaHora = fechaFactura : fechaCertificacion = fechaFactura : usuario = codigoUsuario
        tipoComprobante = estatus : tipoTrans = estatus : prcStatus = estatus : Estado = estatus
        ' El XML del comprobante
        codigoBidimencional = factura : comprobanteXML = factura : prcComprobante = factura : XMLSat = factura : facturaElectronica = factura
    End Enum
    ''' <summary>
    ''' Ordinals of the cash-customer table read through prClientesContado; nombre and razonSocial
    ''' both reach the customer name column.
    ''' </summary>
    Enum clientesContado
        RFC
        nombreCliente
        direccion
        colonia
        codigoPostal
        ciudad
        estado
        municipioDelegacion
        nombre = nombreCliente : razonSocial = nombreCliente
        municipio = municipioDelegacion : delegacionMunicipio = municipioDelegacion
    End Enum

    ''' <summary>
    ''' Cliente con que se factura lo vendido en la caja: el cliente general (código 1)
    ''' </summary>
    Public Enum tipoCliente
        caja = 1
    End Enum

#End Region

    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    ''' <param name="cn">Conexion abierta</param>
    Public Sub New(ByVal cn As Conexion)
        ' The connection is handed to the base class. Every query below goes through lcnConexion
        ' and its shared Command.
        MyBase.New(cn)

        Try
            ' Without a mode argument the object works in single-record mode, so the date and RFC
            ' overloads of fillDataCab refuse to run.
            muTipoConsulta = uTipoConsulta.uno
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase Facturacion")
        End Try
    End Sub

    Public Sub New(ByVal cn As Conexion, ByVal tipoConsulta As uTipoConsulta)
        MyBase.New(cn)

        Try
            ' The value is stored as given; the methods below test only for uno and muchos.
            muTipoConsulta = tipoConsulta
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase Facturacion")
        End Try
    End Sub

    ''' <summary>
    ''' Friend aliases of the two query modes, equal in value to uno and muchos.
    ''' </summary>
    Friend Enum Consulta As Integer

        ''' <summary>
        ''' Consulta de un solo registro del catalogo
        ''' </summary>
        Catalogo = uTipoConsulta.uno

        ''' <summary>
        ''' Consulta multiple del catalogo
        ''' </summary>
        Reportes = uTipoConsulta.muchos

    End Enum

    ''' <summary>
    ''' Default property: obj(facturasCab.subTotal) reads column 5 of the first header row. With no
    ''' row loaded or added, Rows(0) fails and the error comes back wrapped. Set needs a row too, so
    ''' call fillDataCab or AddItemCab first.
    ''' </summary>
    Default Public Property prFacturasCab(ByVal dato As facturasCab)
        Get
            Try
                Return ldtFacturasCab.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get

        Set(ByVal value)
            Try
                ' Assigning to an Unchanged row makes it Modified, so afectarBD sends it to
                ' upMFacturasCab; a row that is still Added stays Added.
                ldtFacturasCab.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same row-0 access for the electronic-invoice table; fillDataElectronica or
    ''' AddItemFacturaElectronica must have put a row there first.
    ''' </summary>
    Public Property prFacturasElectronicas(ByVal dato As facturasEletronicas)
        Get
            Try
                Return ldtFacturasElectronicas.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get

        Set(ByVal value)
            Try
                ldtFacturasElectronicas.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Returns the field itself, so rows that callers add, edit or delete in it are the rows
    ''' Guardar writes.
    ''' </summary>
    Public Property prFacturasDetDT() As FacturasDS.FacturasDetDTDataTable
        Get
            Try
                Return ldtFacturasDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get

        Set(ByVal value As FacturasDS.FacturasDetDTDataTable)
            Try
                ldtFacturasDet = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Row-0 access to the cash customer; fillDataClientesFacturasContado or AddItemClientesContado
    ''' must have put a row there first.
    ''' </summary>
    Public Property prClientesContado(ByVal dato As clientesContado)
        Get
            Try
                Return ldtClientesContado.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get

        Set(ByVal value)
            Try
                ldtClientesContado.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

#Region "Fill Data"

    ''' <summary>
    ''' Reads a header by folio through dbo.upCFacturaCab, with the option number passed as given.
    ''' The folio is sent as Char(13), so the server pads shorter folios to 13 characters.
    ''' </summary>
    Private Function traeDatosCab(ByVal folioFactura As String, ByVal opcion As Byte) As FacturasDS.FacturasCabDTDataTable

        Try

            Dim dtFacturasCab As New FacturasDS.FacturasCabDTDataTable

            ' lcnConexion.Command is one object shared by every query in this class. Its
            ' parameters are cleared before new ones are added so none are left over from the
            ' previous call.
            With lcnConexion.Command
                .CommandText = "dbo.upCFacturaCab"
                .CommandType = Data.CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioFactura", Data.SqlDbType.Char, 13).Value = folioFactura
                    .Add("@opcion", Data.SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtFacturasCab, True)

            Return dtFacturasCab
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as traeDatosCab, applied to the detail lines through dbo.upCFacturaDet.
    ''' </summary>
    Private Function traeDatosDet(ByVal folioFactura As String, ByVal opcion As Byte) As FacturasDS.FacturasDetDTDataTable

        Try

            Dim dtFacturasDet As New FacturasDS.FacturasDetDTDataTable

            With lcnConexion.Command
                .CommandText = "dbo.upCFacturaDet"
                .CommandType = Data.CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioFactura", Data.SqlDbType.Char, 13).Value = folioFactura
                    .Add("@opcion", Data.SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtFacturasDet, True)

            Return dtFacturasDet
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try

    End Function

    ''' <summary>
    ''' Looks up a sale by its 10-character folio in dbo.upCVentasCab. It returns an untyped table
    ''' whose columns are whatever the procedure yields for the option.
    ''' </summary>
    Public Function traeFolioFactura(ByVal folioVenta As String, ByVal opcion As Byte) As DataTable

        Try

            Dim dtFolio As New DataTable

            With lcnConexion.Command
                .CommandText = "dbo.upCVentasCab"
                .CommandType = Data.CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@folioVenta", Data.SqlDbType.Char, 10).Value = folioVenta
                    .Add("@opcion", Data.SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtFolio, True)

            Return dtFolio
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try

    End Function

    ''' <summary>
    ''' Builds one row per VAT rate for a daily or monthly global invoice. Three queries return rows
    ''' by rate under options 7, 8 and 9. The option-7 rows supply the starting amounts, and rates
    ''' found only in the other two get zero rows. Matching option-8 amounts are then subtracted and
    ''' option-9 amounts added.
    ''' </summary>
    Public Function fillDataFacturaGlobal(ByVal fechaFactura As Date, ByVal codigoSucursal As Integer, ByVal tipoFactura As uTipoFacturaGlobal, ByRef dtFacturaDetalle As FacturasDS.FacturaGlobalDTDataTable) As Boolean

        Try

            ' The ByRef argument is always replaced by a new table, so the table object the caller
            ' passed in is neither filled nor cleared.
            dtFacturaDetalle = New FacturasDS.FacturaGlobalDTDataTable

            Dim dtTasaGrabada As New FacturasDS.FacturaGlobalDTDataTable


            Dim dtTasaExenta As New FacturasDS.FacturaGlobalDTDataTable
            Dim dtTasa0 As New FacturasDS.FacturaGlobalDTDataTable
            Dim drsFilaFactura() As FacturasDS.FacturaGlobalDTRow

            Dim fechaInicial As Date
            Dim fechaFinal As Date

            ' Any value other than diaria, including mensual, takes the month branch.
            If tipoFactura = uTipoFacturaGlobal.diaria Then
                fechaInicial = fechaFactura
                fechaFinal = fechaFactura
            Else
                fechaInicial = New Date(fechaFactura.Year, fechaFactura.Month, 1)

                ' The month runs from day 1 to the day before the first of the next month. A date
                ' in February of a leap year gives days 1 to 29. A December date rolls into
                ' January of the next year, and stepping back one day gives the 31st.
                fechaFinal = New Date(fechaFactura.AddMonths(1).Year, fechaFactura.AddMonths(1).Month, 1)
                fechaFinal = fechaFinal.AddDays(-1)
            End If


            ' The end of the range travels in the parameter named fechaCancelacion. All three
            ' queries get the same dates and branch and differ only in the option.
            traeDatos("venFacturasCab", "upCFacturasCab", dtTasaGrabada, 7, "fechaFactura", fechaInicial, "codigoSucursal", codigoSucursal, "fechaCancelacion", fechaFinal)
            traeDatos("venFacturasCab", "upCFacturasCab", dtTasaExenta, 8, "fechaFactura", fechaInicial, "codigoSucursal", codigoSucursal, "fechaCancelacion", fechaFinal)
            traeDatos("venFacturasCab", "upCFacturasCab", dtTasa0, 9, "fechaFactura", fechaInicial, "codigoSucursal", codigoSucursal, "fechaCancelacion", fechaFinal)

            For iFila = 0 To dtTasaGrabada.Rows.Count - 1

                ' Only the first row for each rate is kept; a later option-7 row with a rate
                ' already present is skipped, not summed.
                If dtFacturaDetalle.Select("porcentajeTasaIVA=" + dtTasaGrabada(iFila).porcentajeTasaIVA.ToString).Length = 0 Then
                    dtFacturaDetalle.AddFacturaGlobalDTRow(dtTasaGrabada(iFila).porcentajeTasaIVA, dtTasaGrabada(iFila).subTotal, dtTasaGrabada(iFila).importeDescuento, dtTasaGrabada(iFila).importeIVA)
                End If

            Next

            For iFila = 0 To dtTasaExenta.Rows.Count - 1

                ' A rate seen only among the option-8 or option-9 rows gets a zero row here, so
                ' the adjustment loops below have a row to change.
                If dtFacturaDetalle.Select("porcentajeTasaIVA=" + dtTasaExenta(iFila).porcentajeTasaIVA.ToString).Length = 0 Then
                    dtFacturaDetalle.AddFacturaGlobalDTRow(dtTasaExenta(iFila).porcentajeTasaIVA, 0, 0, 0)
                End If

            Next

            For iFila = 0 To dtTasa0.Rows.Count - 1

                If dtFacturaDetalle.Select("porcentajeTasaIVA=" + dtTasa0(iFila).porcentajeTasaIVA.ToString).Length = 0 Then
                    dtFacturaDetalle.AddFacturaGlobalDTRow(dtTasa0(iFila).porcentajeTasaIVA, 0, 0, 0)
                End If

            Next


            For iFila = 0 To dtFacturaDetalle.Rows.Count - 1

                ' Example: option 7 gives rate 16 with subtotal 1000 and option 8 gives rate 16
                ' with subtotal 200, so that row ends at 800. A rate that came only from option 8
                ' starts at 0 and goes negative by its amount. Only the first matching row is
                ' used.
                drsFilaFactura = dtTasaExenta.Select("porcentajeTasaIVA=" + dtFacturaDetalle(iFila).porcentajeTasaIVA.ToString)

                If drsFilaFactura.Length > 0 Then
                    dtFacturaDetalle(iFila).subTotal = dtFacturaDetalle(iFila).subTotal - drsFilaFactura(0).subTotal
                    dtFacturaDetalle(iFila).importeDescuento = dtFacturaDetalle(iFila).importeDescuento - drsFilaFactura(0).importeDescuento
                    dtFacturaDetalle(iFila).importeIVA = dtFacturaDetalle(iFila).importeIVA - drsFilaFactura(0).importeIVA

                End If

            Next

            For iFila = 0 To dtFacturaDetalle.Rows.Count - 1

                ' The option-9 amounts at the same rate are then added: with 150 at rate 16, the
                ' 800 above becomes 950.
                drsFilaFactura = dtTasa0.Select("porcentajeTasaIVA=" + dtFacturaDetalle(iFila).porcentajeTasaIVA.ToString)

                If drsFilaFactura.Length > 0 Then
                    dtFacturaDetalle(iFila).subTotal = dtFacturaDetalle(iFila).subTotal + drsFilaFactura(0).subTotal
                    dtFacturaDetalle(iFila).importeDescuento = dtFacturaDetalle(iFila).importeDescuento + drsFilaFactura(0).importeDescuento
                    dtFacturaDetalle(iFila).importeIVA = dtFacturaDetalle(iFila).importeIVA + drsFilaFactura(0).importeIVA

                End If

            Next

            ' Leaves every row Unchanged, so the caller receives the totals without pending edits.
            dtFacturaDetalle.AcceptChanges()

            ' False when none of the three queries returned a rate.
            Return dtFacturaDetalle.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de la Factura", ex)
        End Try

    End Function

    ''' <summary>
    ''' Consulta de un registro
    ''' </summary>
    ''' <param name="folioFactura">Cadena a buscar</param>
    ''' <param name="codigoSucursal">Codigo de la sucursal</param>
    Public Function fillDataCab(ByVal folioFactura As String, ByVal codigoSucursal As Integer) As Boolean

        Try
            ' Single-record mode only. The found rows replace whatever ldtFacturasCab held, so the
            ' properties then read this invoice. If the folio and branch match nothing, the table
            ' is left empty and the method returns False.
            If muTipoConsulta = uTipoConsulta.muchos Then
                Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If

            ldtFacturasCab.Rows.Clear()

            traeDatos("venFacturasCab", "upCFacturasCab", ldtFacturasCab, 1, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal)

            Return ldtFacturasCab.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos cab", ex)
        End Try

    End Function

    ''' <summary>
    ''' Fills the caller's table with the branch's invoices for one date under option 6. It needs
    ''' multi-record mode and clears the table first, so the table must not be Nothing.
    ''' </summary>
    Public Function fillDataCab(ByVal fechaFactura As Date, ByVal codigoSucursal As Integer, ByVal dtFacturasCab As FacturasDS.FacturasCabDTDataTable) As Boolean

        Try
            If muTipoConsulta = uTipoConsulta.uno Then
                Throw New Exception("No se puede consultar varios registros si se selecciono la consulta de uno")
            End If

            dtFacturasCab.Rows.Clear()

            traeDatos("venFacturasCab", "upCFacturasCab", dtFacturasCab, 6, "codigoSucursal", codigoSucursal, "fechaFactura", fechaFactura)

            Return dtFacturasCab.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos cab", ex)
        End Try

    End Function

    ''' <summary>
    ''' Date range plus RFC under option 10; as in the global invoice, the end date travels as
    ''' fechaCancelacion.
    ''' </summary>
    Public Function fillDataCab(ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal RFC As String, ByVal codigoSucursal As Integer, ByVal dtFacturasCab As FacturasDS.FacturasCabDTDataTable) As Boolean

        Try
            If muTipoConsulta = uTipoConsulta.uno Then
                Throw New Exception("No se puede consultar varios registros si se selecciono la consulta de uno")
            End If

            dtFacturasCab.Rows.Clear()

            traeDatos("venFacturasCab", "upCFacturasCab", dtFacturasCab, 10, "codigoSucursal", codigoSucursal, "fechaFactura", fechaInicial, "fechaCancelacion", fechaFinal, "RFC", RFC)

            Return dtFacturasCab.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos cab", ex)
        End Try

    End Function

    ''' <summary>
    ''' Consulta de un registro
    ''' </summary>
    ''' <param name="folioFactura">Cadena a buscar</param>
    Public Function fillDataElectronica(ByVal folioFactura As String, ByVal codigoSucursal As Integer) As Boolean

        Try
            If muTipoConsulta = uTipoConsulta.muchos Then
                Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If

            ' Replaces the held electronic record with the one found for the folio and branch, so
            ' prFacturasElectronicas then reads it.
            ldtFacturasElectronicas.Rows.Clear()

            traeDatos("venFacturasElectronicas", "upCFacturasElectronicas", ldtFacturasElectronicas, 1, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal)

            Return ldtFacturasElectronicas.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos Factura Electronica", ex)
        End Try

    End Function

    ''' <summary>
    ''' Monthly listing of a branch's electronic invoices under option 2. The mes date is sent as
    ''' fechaFactura unchanged, so the procedure decides which days belong to the month. No mode
    ''' check is made.
    ''' </summary>
    Public Function fillDataReporteMensual(ByVal codigoSucursal As Integer, ByVal mes As Date, ByRef dtFacturasElectronicas As FacturasDS.FacturasElectronicasDTDataTable) As Boolean

        Try

            dtFacturasElectronicas = New FacturasDS.FacturasElectronicasDTDataTable

            ' Dropping the typed table's constraints lets rows that would otherwise break them,
            ' such as repeated keys, load without an error.
            dtFacturasElectronicas.Constraints.Clear()

            traeDatos("venFacturasElectronicas", "upCFacturasElectronicas", dtFacturasElectronicas, 2, "codigoSucursal", codigoSucursal, "fechaFactura", mes)

            Return dtFacturasElectronicas.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos Factura Electronica", ex)
        End Try

    End Function

    Public Function fillDataListado(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByRef dtFacturasListado As FacturasDS.FacturasListadoDTDataTable) As Boolean

        Dim opcion As Short
        Try
            ' An empty folio selects option 3 and a non-empty one option 4; both options receive
            ' all four parameters. A Nothing folio fails on Length and is reported as a load
            ' error.
            If folioFactura.Length = 0 Then
                opcion = 3
            Else
                opcion = 4
            End If


            ' The caller's table must already exist; its old rows are discarded before the merge.
            dtFacturasListado.Rows.Clear()

            ' The rows are read into a table of their own and then added to the caller's: a grid
            ' bound to it reacts to its first row (the invoice list loads that invoice's XML on
            ' the same connection) only once the reader is closed.
            Dim ldtLeidas As New FacturasDS.FacturasListadoDTDataTable
            traeDatos("venFacturasCab", "upCFacturasCab", ldtLeidas, opcion, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal, "fechaFactura", fechaInicial, "fechaCancelacion", fechaFinal)
            ' Because the table was just cleared, Merge adds every row that was read.
            dtFacturasListado.Merge(ldtLeidas)

            Return dtFacturasListado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos listado", ex)
        End Try

    End Function

    ''' <summary>
    ''' Loads every line of one invoice into ldtFacturasDet, replacing the lines held before.
    ''' Single-record mode only.
    ''' </summary>
    Public Function fillDataDet(ByVal folioFactura As String, ByVal codigoSucursal As Integer) As Boolean

        Try
            If muTipoConsulta = uTipoConsulta.muchos Then
                Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If

            ldtFacturasDet.Rows.Clear()

            traeDatos("venFacturasDet", "upCFacturasDet", ldtFacturasDet, 1, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal)

            Return ldtFacturasDet.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos det", ex)
        End Try

    End Function

    ''' <summary>
    ''' Runs the same query as fillDataDet, fills the same field and applies the same mode rule.
    ''' </summary>
    Public Function fillDataDetVentas(ByVal folioFactura As String, ByVal codigoSucursal As Integer) As Boolean

        Try
            If muTipoConsulta = uTipoConsulta.muchos Then
                Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If

            ldtFacturasDet.Rows.Clear()

            traeDatos("venFacturasDet", "upCFacturasDet", ldtFacturasDet, 1, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal)

            Return ldtFacturasDet.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos det", ex)
        End Try

    End Function

    ''' <summary>
    ''' Option 5 of the header procedure fills the caller's table. No mode check is made, and a
    ''' Nothing table fails on Rows.Clear.
    ''' </summary>
    Public Function fillDataVentasFacturas(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByRef dtVentasFactura As FacturasDS.VentasFacturacionDTDataTable) As Boolean

        Try

            dtVentasFactura.Rows.Clear()

            traeDatos("venFacturasCab", "upCFacturasCab", dtVentasFactura, 5, "folioFactura", folioFactura, "codigoSucursal", codigoSucursal)

            Return dtVentasFactura.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de la Factura", ex)
        End Try

    End Function
    ''' <summary>
    ''' Rows.Clear removes rows outright instead of marking them Deleted, so a later Guardar sends
    ''' nothing for the cleared rows.
    ''' </summary>
    Public Sub limpiarDatos()

        Try

            ldtFacturasCab.Rows.Clear()
            ldtFacturasDet.Rows.Clear()
            ldtClientesContado.Rows.Clear()
            ldtFacturasElectronicas.Rows.Clear()

        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try

    End Sub


    ''' <summary>
    ''' True when a header row is present, which is what the default property needs before it can be
    ''' read or set.
    ''' </summary>
    Public Function hayDatosCab() As Boolean
        Try
            Return ldtFacturasCab.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try

    End Function

    Public Function hayDatosFacturaElectronica() As Boolean
        Try
            Return ldtFacturasElectronicas.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try

    End Function

    ''' <summary>
    ''' True when a cash customer has been loaded or added, so prClientesContado can be used.
    ''' </summary>
    Public Function hayDatosClientesContado() As Boolean
        Try
            Return ldtClientesContado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try

    End Function

    ''' <summary>
    ''' Carga los datos del Catalogo
    ''' </summary>
    ''' <param name="RFC">RFC a buscar</param>
    ''' <returns>Si hay datos que mostrar en la consulta</returns>
    Public Function fillDataClientesFacturasContado(ByVal RFC As String) As Boolean

        Try
            Dim dtClientesFacturasContado As New FacturasDS.ClientesFacturasContadoDTDataTable
            If muTipoConsulta = uTipoConsulta.muchos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If

            ' Looks up a customer by RFC under option 1. On no match the table stays empty and
            ' False comes back; a new customer can then be added with AddItemClientesContado and
            ' saved as an insert.
            ldtClientesContado.Rows.Clear()

            traeDatos("catClientesFacturasContado", "upCClientesFacturasContado", ldtClientesContado, 1, "RFC", RFC)

            Return ldtClientesContado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' fillDataFacturaGlobal treats diaria as the single day and every other value as the whole
    ''' month.
    ''' </summary>
    Public Enum uTipoFacturaGlobal
        diaria
        mensual
    End Enum

#End Region

#Region "Add Item"

    ''' <summary>
    ''' Adds a header row in Added state. In single-record mode a second row is refused; in
    ''' multi-record mode any number may be added. The typed table is keyed by folio and branch, so
    ''' it can still reject a duplicate pair.
    ''' </summary>
    Public Sub AddItemCab(ByVal folioFactura As String, ByVal codigoSucursal As Short, ByVal fechaFactura As Date, ByVal RFC As String, ByVal tipoFactura As String, ByVal subtotal As Double, ByVal importeDescuento As Double, ByVal importeIVA As Double, ByVal importeCopago As Double, ByVal importeRedondeo As Double, ByVal estatus As String, ByVal fechaCancelacion As Date, ByVal observaciones As String)

        Try

            If muTipoConsulta = uTipoConsulta.uno Then
                If ldtFacturasCab.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un solo registro a la vez")
                End If
            End If


            ldtFacturasCab.AddFacturasCabDTRow(folioFactura, codigoSucursal, fechaFactura, RFC, tipoFactura, subtotal, importeDescuento, importeIVA, importeCopago, importeRedondeo, estatus, fechaCancelacion, observaciones)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de FacturacionCab", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Adds an electronic record in Added state, with the same one-row rule in single-record mode;
    ''' the XML text goes in factura.
    ''' </summary>
    Public Sub AddItemFacturaElectronica(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal factura As String, ByVal fechaFactura As Date, ByVal estatus As String, ByVal codigoUsuario As String, ByVal fechaCancelacion As Date, ByVal codigousuarioCancelacion As String, ByVal observaciones As String)

        Try

            If muTipoConsulta = uTipoConsulta.uno Then
                If ldtFacturasElectronicas.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un solo registro a la vez")
                End If
            End If


            ldtFacturasElectronicas.AddFacturasElectronicasDTRow(folioFactura, codigoSucursal, factura, fechaFactura, estatus, codigoUsuario, fechaCancelacion, codigousuarioCancelacion, observaciones)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de FacturasElectronicas", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a cash customer in Added state, which afectarBD later sends to
    ''' upIClientesFacturasContado.
    ''' </summary>
    Public Sub AddItemClientesContado(ByVal RFC As String, ByVal nombreCliente As String, ByVal direccion As String, ByVal colonia As String, ByVal codigoPostal As String, ByVal ciudad As String, ByVal estado As String, ByVal municipioDelegacion As String)

        Try

            If muTipoConsulta = uTipoConsulta.uno Then
                If ldtClientesContado.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un solo registro a la vez")
                End If
            End If


            ldtClientesContado.AddClientesFacturasContadoDTRow(RFC, nombreCliente, direccion, colonia, codigoPostal, ciudad, estado, municipioDelegacion)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de Clientes", ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Runs option 1 of dbo.upCFacturacionVentaDetalles with all the sale folios in one string of
    ''' up to 300 characters, and returns the untyped result.
    ''' </summary>
    Public Function obtenerDatosVenta(ByVal foliosVenta As String) As DataTable

        Try

            Dim dtDatosVenta As New DataTable

            With lcnConexion.Command
                .CommandText = "dbo.upCFacturacionVentaDetalles"
                .CommandType = Data.CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@foliosVenta", SqlDbType.VarChar, 300).Value = foliosVenta
                    .Add("@opcion", SqlDbType.TinyInt).Value = 1
                End With

            End With

            lcnConexion.ExecSPQuery(dtDatosVenta, True)

            Return dtDatosVenta

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener los Datos de los detalles de la Facturacion", ex)
        End Try

    End Function


    ''' <summary>
    ''' Same procedure under option 2, with the folio string sent as NVarChar(500); the result comes
    ''' back as an untyped table.
    ''' </summary>
    Public Function calcularImporteRedondeo(ByVal foliosVenta As String) As DataTable

        Try

            Dim dtImporteRedondeo As New DataTable

            With lcnConexion.Command
                .CommandText = "dbo.upCFacturacionVentaDetalles"
                .CommandType = Data.CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@foliosVenta", SqlDbType.NVarChar, 500).Value = foliosVenta
                    .Add("@opcion", SqlDbType.TinyInt).Value = 2
                End With

            End With

            lcnConexion.ExecSPQuery(dtImporteRedondeo, True)

            Return dtImporteRedondeo

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener los Datos de los detalles de la Facturacion", ex)
        End Try

    End Function

    ''' <summary>
    ''' Marks one sale header as invoiced through option 2 of dbo.upMVentasCab. Only the folio,
    ''' branch and facturado = 1 carry data; every other parameter is zero, an empty string or
    ''' today's date. The branch string goes into an Int parameter, so it must hold digits.
    ''' </summary>
    Public Sub afectaVentasCab(ByVal folioVenta As String, ByVal codigoSucursal As String)

        Try
            Dim dtVentasCab As New DataTable

            With lcnConexion
                With .Command
                    .CommandText = "dbo.upMVentasCab"
                    .CommandType = Data.CommandType.StoredProcedure

                    With .Parameters
                        .Clear()
                        .Add("@folioVenta", Data.SqlDbType.Char, 10).Value = folioVenta
                        .Add("@codigoSucursal", Data.SqlDbType.Int).Value = codigoSucursal
                        .Add("@fechaVenta", Data.SqlDbType.DateTime).Value = Today.Date
                        .Add("@fechaVentaSinHora", Data.SqlDbType.DateTime).Value = Today.Date
                        .Add("@tipoVenta", Data.SqlDbType.Char, 1).Value = ""
                        .Add("@codigoCliente", Data.SqlDbType.Int).Value = 0
                        .Add("@codigoEmpleado", Data.SqlDbType.Int).Value = 0
                        .Add("@codigoBeneficiario", Data.SqlDbType.Int).Value = 0
                        .Add("@codigoUsuarioVendedor", Data.SqlDbType.Char, 5).Value = ""
                        .Add("@codigoUsuarioCajero", Data.SqlDbType.Char, 5).Value = ""
                        .Add("@codigoCaja", Data.SqlDbType.SmallInt).Value = 0
                        .Add("@subTotal", Data.SqlDbType.Money).Value = 0
                        .Add("@importeDescuento", Data.SqlDbType.Money).Value = 0
                        .Add("@importeIVA", Data.SqlDbType.Money).Value = 0
                        .Add("@importeCopago", Data.SqlDbType.Money).Value = 0
                        .Add("@importeRedondeo", Data.SqlDbType.Money).Value = 0
                        .Add("@importeCambioEfectivo", Data.SqlDbType.Money).Value = 0
                        .Add("@importeCambioDolares", Data.SqlDbType.Money).Value = 0
                        .Add("@tipoPrecio", Data.SqlDbType.Char, 1).Value = ""
                        .Add("@facturado", Data.SqlDbType.Bit).Value = 1
                        .Add("@opcion", Data.SqlDbType.TinyInt).Value = 2

                    End With

                End With

                .ExecSPNonQuery()
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar las Ventas Cab", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the invoice folio onto a sale line, identified by sale folio, branch and product,
    ''' through option 2 of dbo.upMVentasDet. renglon is sent as 0 and the remaining values as zero
    ''' or empty.
    ''' </summary>
    Public Sub afectaVentasDet(ByVal folioventa As String, ByVal codigoProducto As Integer, ByVal folioFactura As String, ByVal codigoSucursal As String)

        Try
            With lcnConexion
                With .Command
                    .CommandType = Data.CommandType.StoredProcedure
                    .CommandText = "dbo.upMVentasDet"

                    With .Parameters
                        .Clear()
                        .Add("@folioVenta", Data.SqlDbType.Char, 10).Value = folioventa
                        .Add("@codigoSucursal", Data.SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProducto", Data.SqlDbType.Int).Value = codigoProducto
                        .Add("@renglon", Data.SqlDbType.SmallInt).Value = 0
                        .Add("@codigoRelacionado", Data.SqlDbType.Char, 13).Value = ""
                        .Add("@cantidad", Data.SqlDbType.SmallMoney).Value = 0
                        .Add("@precioUnitario", Data.SqlDbType.Money).Value = 0
                        .Add("@porcentajeDescuento", Data.SqlDbType.SmallMoney).Value = 0
                        .Add("@importeDescuento", Data.SqlDbType.Money).Value = 0
                        .Add("@importeCopago", Data.SqlDbType.Money).Value = 0
                        .Add("@codigoTasaIVA", Data.SqlDbType.SmallInt).Value = 0
                        .Add("@porcentajeTasaIVA", Data.SqlDbType.SmallMoney).Value = 0
                        .Add("@importeTasaIVA", Data.SqlDbType.Money).Value = 0
                        .Add("@costoUnitario", Data.SqlDbType.Money).Value = 0
                        .Add("@tiempoAire", Data.SqlDbType.Bit).Value = 0
                        .Add("@NIPNatural", Data.SqlDbType.Bit).Value = 0
                        .Add("@folioFactura", Data.SqlDbType.VarChar, 20).Value = folioFactura
                        .Add("@importeComision", Data.SqlDbType.Money).Value = 0
                        .Add("@opcion", Data.SqlDbType.TinyInt).Value = 2

                    End With

                End With

                .ExecSPNonQuery()
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar las Ventas Det", ex)
        End Try

    End Sub

#Region "Guardar"

    ''' <summary>
    ''' Guarda los Cambios en la Base de Datos
    ''' </summary>
    ''' <param name="UsaTransaccionInterna">Indica si se va a manejar una tansaccion en el guardado de cambio</param>
    ''' <returns>True o False</returns>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean) As Boolean

        Try
            Dim res As Boolean = True

            ' With UsaTransaccionInterna False, the writes run under whatever transaction the
            ' caller already holds on lcnConexion, or under none.
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Me.afectarBD()

            res = True

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return res

        Catch ex As Exception
            ' Rolls back only when this method began the transaction; a caller's own transaction
            ' is left for the caller to undo.
            If UsaTransaccionInterna Then lcnConexion.RollbackTran()

            Throw New Exception("Error al tratar de guardar la Factura", ex)
        End Try

    End Function

    ''' <summary>
    ''' Sends the pending changes of the four tables through the base afectarBD, one procedure call
    ''' per row, in the order headers, details, cash customers, electronic records. Unchanged rows
    ''' are skipped.
    ''' </summary>
    Private Sub afectarBD()
        Try
            Dim filaFacturaCab As FacturasDS.FacturasCabDTRow
            Dim filaFacturaDet As FacturasDS.FacturasDetDTRow
            Dim filaFacturaElectronica As FacturasDS.FacturasElectronicasDTRow
            Dim accion As Integer
            Dim spEjecutar As String = ""

            For Each filaFacturaCab In ldtFacturasCab
                With filaFacturaCab
                    ' accion is 0 for inserts and 1 for deletes and updates. The procedure name is
                    ' taken from the row's state; unchanged rows have nothing to write.
                    If .RowState = Data.DataRowState.Added Then
                        spEjecutar = "upIFacturasCab"
                        accion = 0
                    ElseIf .RowState = Data.DataRowState.Deleted Then
                        spEjecutar = "upEFacturasCab"
                        accion = 1
                        ' A deleted row can only be read in its original version, and upEFacturasCab
                        ' needs only the key.
                        MyBase.afectarBD("venFacturasCab", spEjecutar, "", accion, "folioFactura", .Item("folioFactura", DataRowVersion.Original), "codigoSucursal", .Item("codigoSucursal", DataRowVersion.Original))
                        Continue For
                    ElseIf .RowState = Data.DataRowState.Modified Then
                        spEjecutar = "upMFacturasCab"
                        accion = 1
                    Else
                        Continue For
                    End If

                    ' Added and modified headers send every column from the row's current version.
                    MyBase.afectarBD("venFacturasCab", spEjecutar, "", accion, "folioFactura", .folioFactura, "codigoSucursal", .codigoSucursal, "fechaFactura", .fechaFactura, "RFC", .RFC, "tipoFactura", .tipoFactura, "subTotal", .subTotal, "importeDescuento", .importeDescuento, "importeIVA", .importeIVA, "ImporteCopago", .ImporteCopago, "importeRedondeo", .importeRedondeo, "estatus", .estatus, "fechaCancelacion", .fechaCancelacion, "observaciones", .observaciones)

                End With
            Next

            For Each filaFacturaDet In ldtFacturasDet
                With filaFacturaDet
                    If .RowState = Data.DataRowState.Added Then
                        spEjecutar = "upIFacturasDet"
                        accion = 0
                    ElseIf .RowState = Data.DataRowState.Deleted Then
                        spEjecutar = "upEFacturasDet"
                        accion = 1
                        ' As with the header, a deleted line is read in its original version.
                        MyBase.afectarBD("venFacturasDet", spEjecutar, "", accion, "folioFactura", .Item("folioFactura", DataRowVersion.Original), "codigoSucursal", .Item("codigoSucursal", DataRowVersion.Original), "codigoProducto", .Item("codigoProducto", DataRowVersion.Original), "renglon", .Item("renglon", DataRowVersion.Original))
                        Continue For
                    ElseIf .RowState = Data.DataRowState.Modified Then
                        spEjecutar = "upMFacturasDet"
                        accion = 1
                    Else
                        Continue For
                    End If

                    ' Added and modified lines send every column from the current version, keyed
                    ' by folio, branch, product and line number.
                    MyBase.afectarBD("venFacturasDet", spEjecutar, "", accion, "folioFactura", .folioFactura, "codigoSucursal", .codigoSucursal, "codigoProducto", .codigoProducto, "renglon", .renglon, "codigoRelacionado", .codigoRelacionado, "cantidad", .cantidad, "precioUnitario", .precioUnitario, "importeDescuento", .importeDescuento, "porcentajeDescuento", .porcentajeDescuento, "codigoTasaIVA", .codigoTasaIVA, "porcentajeTasaIVA", .porcentajeTasaIVA, "importeTasaIVA", .importeTasaIVA, "importeCopago", .importeCopago)

                End With
            Next

            ' accion stays 0 for both inserted and modified customers, and Deleted customer rows
            ' are not sent.
            accion = 0
            For Each FilaCliente As FacturasDS.ClientesFacturasContadoDTRow In ldtClientesContado

                With FilaCliente
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Modified Then

                        If .RowState = DataRowState.Added Then
                            spEjecutar = "upIClientesFacturasContado"
                        ElseIf .RowState = DataRowState.Modified Then
                            spEjecutar = "upMClientesFacturasContado"

                        End If

                        MyBase.afectarBD("catClientesFacturasContado", spEjecutar, "", accion, "RFC", .RFC, "nombreCliente", .nombreCliente, "direccion", .direccion, "colonia", .colonia, "codigoPostal", .codigoPostal, "ciudad", .ciudad, "estado", .estado, "municipioDelegacion", .municipioDelegacion)

                    End If
                End With
            Next

            For Each filaFacturaElectronica In ldtFacturasElectronicas

                With filaFacturaElectronica
                    ' Only added and modified electronic rows are written, with six columns each;
                    ' Deleted rows are skipped.
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Modified Then

                        If .RowState = DataRowState.Added Then
                            spEjecutar = "upIFacturasElectronicas"
                            accion = 0
                        ElseIf .RowState = DataRowState.Modified Then
                            spEjecutar = "upMFacturasElectronicas"
                            accion = 1
                        End If

                        MyBase.afectarBD("venFacturasElectronicas", spEjecutar, "", accion, "folioFactura", .folioFactura, "codigoSucursal", .codigoSucursal, "factura", .factura, "fechaFactura", .fechaFactura, "estatus", .estatus, "codigoUsuario", .codigoUsuario)

                    End If
                End With
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la Factura", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Guardar un registro de FacturasCab
    ''' </summary>
    Private Sub guardarFacturaCab(ByVal folioFactura As String, ByVal codigoSucursal As Short, ByVal fechaFactura As Date, ByVal RFC As String, ByVal tipoFactura As String, ByVal subtotal As Double, ByVal importeDescuento As Double, ByVal importeIVA As Double, ByVal importeCopago As Double, ByVal importeRedondeo As Double, ByVal estatus As String, ByVal fechaCancelacion As Date)
        ' Inserts one header directly through upIFacturaCab using the values given, not the
        ' table's row states; the folio is sent as Char(10).
        Try

            Dim drFilaFacturaCab As FacturasDS.FacturasCabDTRow

            drFilaFacturaCab = ldtFacturasCab.FindByfolioFacturacodigoSucursal(folioFactura, codigoSucursal)

            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "upIFacturaCab"

                With .Parameters
                    .Clear()
                    .Add("@folioFactura", SqlDbType.Char, 10).Value = folioFactura
                    .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                    .Add("@fechaFactura", SqlDbType.DateTime).Value = fechaFactura
                    .Add("@RFC", SqlDbType.Char, 13).Value = RFC
                    .Add("@tipoFactura", SqlDbType.Char, 1).Value = tipoFactura
                    .Add("@subTotal", SqlDbType.Money).Value = subtotal
                    .Add("@importeDescuento", SqlDbType.Money).Value = importeDescuento
                    .Add("@importeIVA", SqlDbType.Money).Value = importeIVA
                    .Add("@importeCopago", SqlDbType.Money).Value = importeCopago
                    .Add("@importeRedondeo", SqlDbType.SmallMoney).Value = importeRedondeo
                    .Add("@estatus", SqlDbType.Char, 1).Value = estatus

                End With
            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la Factura Cab", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Guardar un registro de FacturasDet
    ''' </summary>
    Private Sub guardarFacturaDet(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Short, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal precioUnitario As Double, ByVal importeDescuento As Double, ByVal porcentajeDescuento As Double, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal importeCopago As Double)
        ' Inserts one detail line directly through upIFacturaDet using the values given, not the
        ' table's row states.
        Try

            Dim drFilaFacturaDet As FacturasDS.FacturasDetDTRow

            drFilaFacturaDet = ldtFacturasDet.FindByfolioFacturacodigoSucursalcodigoProductorenglon(folioFactura, codigoSucursal, codigoProducto, renglon)

            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "upIFacturaDet"

                With .Parameters
                    .Clear()
                    .Add("@folioFactura", SqlDbType.Char, 10).Value = folioFactura
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@renglon", SqlDbType.SmallInt).Value = renglon
                    .Add("@codigoRelacionado", SqlDbType.Char, 13).Value = codigoRelacionado
                    .Add("@cantidad", SqlDbType.SmallMoney).Value = cantidad
                    .Add("@precioUnitario", SqlDbType.Money).Value = precioUnitario
                    .Add("@importeDescuento", SqlDbType.Money).Value = importeDescuento
                    .Add("@porcentajeDescuento", SqlDbType.SmallMoney).Value = porcentajeDescuento
                    .Add("@codigoTasaIVA", SqlDbType.SmallInt).Value = codigoTasaIVA
                    .Add("@porcentajeTasaIVA", SqlDbType.SmallMoney).Value = porcentajeTasaIVA
                    .Add("@importeTasaIVA", SqlDbType.Money).Value = importeTasaIVA
                    .Add("@importeCopago", SqlDbType.Money).Value = importeCopago

                End With
            End With

            lcnConexion.ExecSPNonQuery()

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la Factura Det", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Sends every row of the given table, whatever its RowState. accion 1 runs upIClientesContado
    ''' and any other value runs upMClientesContado. Note that here 1 means insert, whereas
    ''' afectarBD uses 0 for inserts.
    ''' </summary>
    Public Sub guardarClienteContado(ByVal dtClienteContado As FacturasDS.ClientesFacturasContadoDTDataTable, ByVal accion As Byte)

        Try
            ' The command text and parameters are rebuilt on the shared Command for each row, so
            ' each row becomes its own procedure call.
            For Each FilaCliente As FacturasDS.ClientesFacturasContadoDTRow In dtClienteContado

                With lcnConexion.Command

                    If accion = 1 Then
                        .CommandText = "upIClientesContado"
                    Else
                        .CommandText = "upMClientesContado"
                    End If

                    .CommandType = Data.CommandType.StoredProcedure

                    With .Parameters
                        .Clear()
                        .Add("@RFC", SqlDbType.VarChar, 13).Value = FilaCliente.RFC
                        .Add("@nombreCliente", SqlDbType.VarChar, 100).Value = FilaCliente.nombreCliente
                        .Add("@direccion", SqlDbType.VarChar, 80).Value = FilaCliente.direccion
                        .Add("@colonia", SqlDbType.VarChar, 40).Value = FilaCliente.colonia
                        .Add("@codigoPostal", SqlDbType.VarChar, 6).Value = FilaCliente.codigoPostal
                        .Add("@ciudad", SqlDbType.VarChar, 40).Value = FilaCliente.ciudad
                        .Add("@estado", SqlDbType.VarChar, 40).Value = FilaCliente.estado
                        .Add("@municipioDelegacion", SqlDbType.VarChar, 40).Value = FilaCliente.municipioDelegacion

                    End With

                End With

                lcnConexion.ExecSPNonQuery()

            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar al cliente de Contado", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Cancels an invoice with one call to upMFacturacionCancelar, recording the date and user. The
    ''' tables held by this object are not touched, so reload them to see the new status.
    ''' </summary>
    Public Sub cancelarFactura(ByVal folioFactura As String, ByVal codigoSucursal As Integer, ByVal fecha As Date, ByVal codigoUsuario As String)

        Try

            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "upMFacturacionCancelar"

                    With .Parameters
                        .Clear()
                        .Add("@folioFactura", SqlDbType.VarChar, 20).Value = folioFactura
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@fechaCancelacion", SqlDbType.DateTime).Value = fecha
                        .Add("@codigousuarioCancelacion", SqlDbType.VarChar, 5).Value = codigoUsuario
                    End With
                End With
                .ExecSPNonQuery()

            End With


        Catch ex As Exception
            Throw New Exception("Error al tratar de cancelar la Factura", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds comma-separated payment codes for a set of sales. The payment rows of each folio are
    ''' summed by codigoFormaPago, and a credit payment (form 4) is swapped for the customer's
    ''' codigoTarjeta. The totals are then ordered by amount, largest first, and the second column
    ''' of each is mapped to a code.
    ''' </summary>
    Public Function obtenerMetodoDePago(ByVal foliosVenta As String, ByVal codigoCliente As Integer) As String
        Try

            Dim metodoPago As String
            Dim idMetodoPagoNumero As String
            Dim arrMetodoPago As String()
            Dim StrMetodoPago As String
            Dim objClientes As ModuloCatalogos.Clientes
            Dim objVentas As Ventas
            Dim codigoTarjeta As Integer
            objVentas = New Ventas(lcnConexion)
            objClientes = New ModuloCatalogos.Clientes(lcnConexion)

            Dim dtFormasDePagoConsultadas As VentasDS.IngresosCajaDTDataTable
            Dim dtFormasDePagoTotales As New VentasDS.IngresosCajaDTDataTable
            Dim dtFormasDePagoOrdenDesc As DataTable
            Dim dvFormasDePago As DataView
            Dim clientePagaCredito As Boolean
            Dim strFormaDePago As String
            Dim arrFormasDePago As String()
            Dim drFila() As VentasDS.IngresosCajaDTRow

            ' Each single space starts a new folio, so two spaces in a row give an empty folio,
            ' which is queried as well.
            arrMetodoPago = foliosVenta.Split(" ")

            For i = 0 To arrMetodoPago.Length - 1

                dtFormasDePagoConsultadas = New VentasDS.IngresosCajaDTDataTable

                objVentas.fillDataIngresosFormaDePago(arrMetodoPago(i), dtFormasDePagoConsultadas)

                For iFila = 0 To dtFormasDePagoConsultadas.Rows.Count - 1
                    ' Example: folios A and B each paid 100 with form 1 and 50 with form 6. The
                    ' first row of each form is imported and later ones are added to it, giving
                    ' form 1 = 200 and form 6 = 100.
                    drFila = dtFormasDePagoTotales.Select("codigoFormaPago=" + dtFormasDePagoConsultadas(iFila).codigoFormaPago.ToString)

                    If drFila.Length = 0 Then
                        dtFormasDePagoTotales.ImportRow(dtFormasDePagoConsultadas(iFila))
                    Else
                        drFila(0).importePago = drFila(0).importePago + dtFormasDePagoConsultadas(iFila).importePago
                    End If
                Next

            Next

            ' Becomes True as soon as any total uses form 4.
            clientePagaCredito = False

            For iFila = 0 To dtFormasDePagoTotales.Rows.Count - 1
                If dtFormasDePagoTotales(iFila).codigoFormaPago = 4 Then 'Cuenta por Cliente
                    clientePagaCredito = True
                    Exit For
                End If
            Next

            If clientePagaCredito Then

                ' The customer is loaded only in the credit case, and its codigoTarjeta replaces
                ' form 4 on every total row that uses it.
                objClientes.FillData(codigoCliente, ModuloCatalogos.Clientes.Consulta.Catalogo)

                codigoTarjeta = objClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.codigoTarjeta)

                For Each fila As VentasDS.IngresosCajaDTRow In dtFormasDePagoTotales
                    With fila
                        If fila.codigoFormaPago = 4 Then

                            fila.codigoFormaPago = codigoTarjeta

                        End If

                    End With
                Next
            End If

            dtFormasDePagoOrdenDesc = New DataTable
            dvFormasDePago = New DataView(dtFormasDePagoTotales)
            ' Sorting puts the largest payment first, so the first code in the result belongs to
            ' the biggest amount.
            dvFormasDePago.Sort = "importePago DESC"

            dtFormasDePagoOrdenDesc = dvFormasDePago.ToTable

            StrMetodoPago = ""

            For i = 0 To dtFormasDePagoOrdenDesc.Rows.Count - 1


                If StrMetodoPago.ToString.Trim.Length = 0 Then
                    ' Column 1 of each sorted row is what gets joined, for example "1,6".
                    StrMetodoPago = dtFormasDePagoOrdenDesc.Rows(i)(1).ToString
                Else
                    StrMetodoPago = StrMetodoPago + "," + dtFormasDePagoOrdenDesc.Rows(i)(1).ToString
                End If
            Next

            ' With no payment rows the string is empty, Split yields one empty element, no case
            ' matches, and the result is an empty string.
            arrFormasDePago = StrMetodoPago.Split(",")
            metodoPago = ""
            StrMetodoPago = ""
            For Each strFormaDePago In arrFormasDePago


                ' Each value goes through this table. A value with no case, including 4, leaves
                ' metodoPago as it was, so the previous code is appended again; an unmatched first
                ' value adds nothing. Values 1 and 6 give "01,02".
                Select Case strFormaDePago
                    Case "1"
                        metodoPago = "01"
                    Case "2"
                        metodoPago = "04"
                    Case "3"
                        metodoPago = "28"
                    Case "4"

                    Case "6"
                        metodoPago = "02"
                    Case "7"
                        metodoPago = "03"
                    Case "8"
                        metodoPago = "05"
                    Case "9"
                        metodoPago = "06"
                    Case "10"
                        metodoPago = "08"
                    Case "99"
                        metodoPago = "99"
                    Case "100"
                        metodoPago = "NA"
                End Select
                If StrMetodoPago.ToString.Trim.Length = 0 Then
                    StrMetodoPago = metodoPago
                Else
                    StrMetodoPago = StrMetodoPago + "," + metodoPago
                End If
            Next

            idMetodoPagoNumero = StrMetodoPago

            Return idMetodoPagoNumero
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el metodo de pago", ex)
        End Try
    End Function

    ''' <summary>
    ''' Encodes the issuer RFC, receiver RFC, total and UUID as a query string in a QR image, and
    ''' writes it as JPEG into the caller's stream. The stream is not closed or rewound.
    ''' </summary>
    Public Function GenerarCodigoBidimensional(ByVal rfcEmisor As String, ByVal rfcReceptor As String, ByVal total As Decimal, ByVal uuid As String, ByRef stream As System.IO.Stream) As Boolean
        Try
            Dim codigoBidimensional As String = ""
            ' The total always carries six decimals under the current culture: 1234.5 becomes
            ' 1234.500000.
            codigoBidimensional = "?re=" + rfcEmisor + "&rr=" + rfcReceptor + "&tt=" + String.Format("{0:0.000000}", total) + "&id=" + uuid

            Dim qrCodeEncoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder() 'initialize a new qrcode encoder
            qrCodeEncoder.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            ' Each module is drawn 4 pixels wide. Error correction is level M, and the text is
            ' encoded in byte mode as UTF-8.
            qrCodeEncoder.QRCodeScale = 4
            qrCodeEncoder.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
            qrCodeEncoder.QRCodeVersion = 0
            qrCodeEncoder.QRCodeBackgroundColor = System.Drawing.Color.White
            qrCodeEncoder.QRCodeForegroundColor = System.Drawing.Color.Black
            Dim img As Drawing.Bitmap = qrCodeEncoder.Encode(codigoBidimensional, System.Text.Encoding.UTF8)

            img.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)

            Return True
        Catch ex As Exception
            Throw New Exception("Error al generar el codigo bidimensional", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same image, written to a file instead of a stream.
    ''' </summary>
    Public Function GenerarCodigoBidimensional(ByVal rfcEmisor As String, ByVal rfcReceptor As String, ByVal total As Decimal, ByVal uuid As String, ByVal filename As String) As Boolean
        Try
            Dim codigoBidimensional As String = ""
            codigoBidimensional = "?re=" + rfcEmisor + "&rr=" + rfcReceptor + "&tt=" + String.Format("{0:0.000000}", total) + "&id=" + uuid

            Dim qrCodeEncoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder() 'initialize a new qrcode encoder
            qrCodeEncoder.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            qrCodeEncoder.QRCodeScale = 4
            qrCodeEncoder.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
            qrCodeEncoder.QRCodeVersion = 0
            qrCodeEncoder.QRCodeBackgroundColor = System.Drawing.Color.White
            qrCodeEncoder.QRCodeForegroundColor = System.Drawing.Color.Black
            Dim img As Drawing.Bitmap = qrCodeEncoder.Encode(codigoBidimensional, System.Text.Encoding.UTF8)

            ' FileMode.Create overwrites an existing file, and the Using block closes the file
            ' even when Save fails.
            Using archivo As New IO.FileStream(filename, IO.FileMode.Create)
                img.Save(archivo, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using

            Return True
        Catch ex As Exception
            Throw New Exception("Error al generar el codigo bidimensional", ex)
        End Try
    End Function

#End Region


End Class
