' Loads, edits and saves a credit-note bonus made of header rows in ldtGeneral and detail rows in
' ldtBonificacionesNCDet, and fetches a filtered report through a stored procedure. Each load
' first calls limpiarDatos, fetches the header through the base traeDatos, and fetches details
' only if a header row came back. Guardar optionally opens a transaction on the shared lcnConexion
' and calls the private afectarBD. afectarBD saves headers first, then details, and picks an
' insert, delete or modify procedure from each row's RowState. The default property reads and
' writes fields of the first header row.
Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class BonificacionesNC
    Inherits ClaseBase

#Region "Metodos"
    ''' <summary>
    ''' Looks up by bonus folio, using option 1 for both header and detail. Any pending edits in
    ''' either table are discarded by limpiarDatos before the fetch.
    ''' </summary>
    Public Function fillData(ByVal folioBonificacion As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            Call limpiarDatos()
            traeDatos("comBonificacionesNCCab", "upCBonificacionesNCCab", ldtGeneral, 1, "folioBonificacion", folioBonificacion, "codigoSucursal", codigoSucursal)
            ' If no header is found, the detail table stays the fresh empty one created by
            ' limpiarDatos.
            If Me.ldtGeneral.Rows.Count > 0 Then
                Call traeDatos("comBonificacionesNCDet", "upCBonificacionesNCDet", ldtBonificacionesNCDet, 1, "folioBonificacion", folioBonificacion, "codigoSucursal", codigoSucursal)
            End If
            ' Returns True only when at least one header row was found. An unknown folio gives
            ' False rather than an exception.
            Return (Me.ldtGeneral.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de la BonificacionNC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Differs from the other overload only in parameter order: passing the sucursal first selects
    ''' the lookup by purchase folio. The header fetch uses option 2 keyed on folioCompra.
    ''' </summary>
    Public Function fillData(ByVal codigoSucursal As Integer, ByVal folioCompra As String) As Boolean
        Try
            Call limpiarDatos()
            traeDatos("comBonificacionesNCCab", "upCBonificacionesNCCab", ldtGeneral, 2, "folioCompra", folioCompra, "codigoSucursal", codigoSucursal)
            If Me.ldtGeneral.Rows.Count > 0 Then
                ' The detail fetch uses option 4 and sends the purchase folio under the
                ' "folioBonificacion" parameter name.
                Call traeDatos("comBonificacionesNCDet", "upCBonificacionesNCDet", ldtBonificacionesNCDet, 4, "folioBonificacion", folioCompra, "codigoSucursal", codigoSucursal)
            End If
            Return (Me.ldtGeneral.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de la BonificacionNC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same header lookup as the folio overload of fillData, but details go into the caller's
    ''' report table with option 3. ldtBonificacionesNCDet is left empty.
    ''' </summary>
    Public Function fillDataReporte(ByVal folioBonificacion As String, ByVal codigoSucursal As Integer, ByVal dtBonificacionNCReporte As BonificacionesNCDS.BonificacionNCReporteDTDataTable) As Boolean
        Try
            Call limpiarDatos()
            traeDatos("comBonificacionesNCCab", "upCBonificacionesNCCab", ldtGeneral, 1, "folioBonificacion", folioBonificacion, "codigoSucursal", codigoSucursal)
            If Me.ldtGeneral.Rows.Count > 0 Then
                Call traeDatos("comBonificacionesNCDet", "upCBonificacionesNCDet", dtBonificacionNCReporte, 3, "folioBonificacion", folioBonificacion, "codigoSucursal", codigoSucursal)
            End If
            Return (Me.ldtGeneral.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de la BonificacionNC", ex)
        End Try
    End Function

    ''' <summary>
    ''' When UsaTransaccionInterna is False, no transaction is begun, committed or rolled back here,
    ''' so the caller owns any transaction on lcnConexion. The result is whatever afectarBD returns.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean, ByVal codigoUsuario As String) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If
            Dim resultado As Boolean = afectarBD(codigoUsuario)
            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If
            Return resultado
        Catch ex As Exception
            ' Rolls back only a transaction this method began. An outer transaction is left for
            ' the caller to handle after the rethrown exception.
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la Bonificacion de NC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Appends a blank header row with empty strings, zeros and the current time. Because the row
    ''' is in the Added state, afectarBD will insert it and stamp it with a newly generated folio.
    ''' The cast fails if ldtGeneral is not the typed header table.
    ''' </summary>
    Public Sub addItem()
        Try
            CType(ldtGeneral, BonificacionesNCDS.BonificacionesNCCabDTDataTable).AddBonificacionesNCCabDTRow("", 0, 0, Now, "", "", 0D, "", "", 0D, "")
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overloads hides the base version. Replacing the detail table means any table previously
    ''' taken from prBonificacionesNCDet is no longer the one afectarBD saves.
    ''' </summary>
    Public Overloads Sub limpiarDatos()
        Try
            MyBase.limpiarDatos()
            Me.ldtBonificacionesNCDet = New BonificacionesNCDS.BonificacionesNCDetDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos de las BonificacionesNC", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caller's table through the shared lcnConexion command. Clearing the parameters
    ''' first removes any left over from an earlier call on the same command.
    ''' </summary>
    Public Sub TraeDatosReporteBonificacionesVista(ByVal codigoSucursal As Integer, _
    ByVal fechaInicial As Date, ByVal fechaFinal As Date, _
    ByRef DTReporteBonificaciones As BonificacionesNCDS.ReporteBonificacionesVistaDTDataTable, _
    ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, _
    ByVal codigoProveedor As Integer, ByVal codigodepartamento As Integer, ByVal gravaIVA As Integer, _
    ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String, _
    ByVal codigousuario As String, ByVal caducidad As Integer, ByVal opcion As Integer)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCReporteBonificacionesVista"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                    ' From here through @codigoProducto, plus @seguimiento and @caducidad, the
                    ' values are sent as SmallInt, so each must lie between -32768 and 32767.
                    .Add("@agrupador1", SqlDbType.SmallInt).Value = agrupador1
                    .Add("@agrupador2", SqlDbType.SmallInt).Value = agrupador2
                    .Add("@agrupador3", SqlDbType.SmallInt).Value = agrupador3
                    .Add("@codigoProveedor", SqlDbType.SmallInt).Value = codigoProveedor
                    .Add("@codigoDepartamento", SqlDbType.SmallInt).Value = codigodepartamento
                    .Add("@gravaIVA", SqlDbType.SmallInt).Value = gravaIVA
                    .Add("@codigoProducto", SqlDbType.SmallInt).Value = codigoproducto
                    .Add("@seguimiento", SqlDbType.SmallInt).Value = seguimiento
                    ' These VarChar parameters are declared with sizes 3 and 5, and longer strings
                    ' are cut to that size when sent.
                    .Add("@tipoProducto", SqlDbType.VarChar, 3).Value = tipoproducto
                    .Add("@codigoUsuario", SqlDbType.VarChar, 5).Value = codigousuario
                    .Add("@caducidad", SqlDbType.SmallInt).Value = caducidad
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(DTReporteBonificaciones, False, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer la información del reporte de devoluciones.", ex)
        End Try
    End Sub

#Region "Funciones Privadas"
    ''' <summary>
    ''' Returns True whenever it finishes. Any failure surfaces as an exception, so Guardar's False
    ''' result is never produced from here.
    ''' </summary>
    Private Function afectarBD(ByVal codigoUsuario As String) As Boolean
        Try
            Dim folio As New ModuloCatalogos.Folios(lcnConexion)
            Dim combo As String = ""
            Dim tipoComando As Integer
            ' A new folio is generated on every save and stamped on new headers; an existing header
            ' keeps its folio, which is stamped on the detail rows below, so they share one key.
            Dim folioBonificacion As String = folio.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.FolioBonificacionNotaCredito)
            For Each registro As BonificacionesNCDS.BonificacionesNCCabDTRow In ldtGeneral.Rows
                With registro
                    ' RowState is checked before reading the field because reading a deleted row's
                    ' current values throws. Example: a Modified header with folio "A" sets
                    ' folioBonificacion to "A", and the generated folio goes unused. An Added
                    ' header instead keeps the generated folio.
                    If .RowState <> DataRowState.Added AndAlso .RowState <> DataRowState.Deleted Then folioBonificacion = .folioBonificacion
                    If .RowState <> DataRowState.Deleted Then
                        .folioBonificacion = folioBonificacion
                        .codigoUsuario = codigoUsuario
                    End If
                    ' No branch matches an Unchanged row, so combo and tipoComando keep the
                    ' previous row's values, or "" and 0 for the first row. MyBase.afectarBD is
                    ' still called with them.
                    If .RowState = DataRowState.Added Then
                        combo = "upIBonificacionesNCCab" : tipoComando = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        combo = "upEBonificacionesNCCab" : tipoComando = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        combo = "upMBonificacionesNCCab" : tipoComando = 1
                    End If
                    ' A deleted row exposes only its Original version, so every field is read
                    ' through valorOriginal.
                    If .RowState = DataRowState.Deleted Then
                        MyBase.afectarBD("comBonificacionesNCCab", combo, "", tipoComando, _
                        "folioBonificacion", valorOriginal(registro, "folioBonificacion"), "codigoSucursal", valorOriginal(registro, "codigoSucursal"), "codigoProveedor", valorOriginal(registro, "codigoProveedor"), _
                        "fechaBonificacion", valorOriginal(registro, "fechaBonificacion"), "folioCompra", valorOriginal(registro, "folioCompra"), "documento", valorOriginal(registro, "documento"), _
                        "importeBonificacion", valorOriginal(registro, "importeBonificacion"), "estatus", valorOriginal(registro, "estatus"), "folioNota", valorOriginal(registro, "folioNota"), _
                        "importeIVA", valorOriginal(registro, "importeIVA"), "codigoUsuario", valorOriginal(registro, "codigoUsuario"))
                    Else
                    MyBase.afectarBD("comBonificacionesNCCab", combo, "", tipoComando, _
                    "folioBonificacion", .folioBonificacion, "codigoSucursal", .codigoSucursal, "codigoProveedor", .codigoProveedor, _
                    "fechaBonificacion", .fechaBonificacion, "folioCompra", .folioCompra, "documento", .documento, _
                    "importeBonificacion", .importeBonificacion, "estatus", .estatus, "folioNota", .folioNota, _
                    "importeIVA", .importeIVA, "codigoUsuario", .codigoUsuario)
                    End If
                End With
            Next

            ' Detail rows are saved after the headers, all under the header's folio set above.
            For Each registro As BonificacionesNCDS.BonificacionesNCDetDTRow In ldtBonificacionesNCDet
                With registro
                    ' Deleted detail rows keep their original folio. All other detail rows take
                    ' the folio last set by the header loop, so with several headers they share
                    ' the last header's folio.
                    If .RowState <> DataRowState.Deleted Then .folioBonificacion = folioBonificacion
                    If .RowState = DataRowState.Added Then
                        combo = "upIBonificacionesNCDet" : tipoComando = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        combo = "upEBonificacionesNCDet" : tipoComando = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        combo = "upMBonificacionesNCDet" : tipoComando = 1
                    End If
                    ' As with headers, deleted details send their Original values because their
                    ' current values cannot be read.
                    If .RowState = DataRowState.Deleted Then
                        MyBase.afectarBD("comBonificacionesNCDet", combo, "", tipoComando, _
                        "folioBonificacion", valorOriginal(registro, "folioBonificacion"), "codigoSucursal", valorOriginal(registro, "codigoSucursal"), "codigoProducto", valorOriginal(registro, "codigoProducto"), _
                        "renglon", valorOriginal(registro, "renglon"), "codigoRelacionado", valorOriginal(registro, "codigoRelacionado"), "cantidad", valorOriginal(registro, "cantidad"), _
                        "importeBonificacion", valorOriginal(registro, "importeBonificacion"), "porcentajeBonificacion", valorOriginal(registro, "porcentajeBonificacion"), _
                        "porcentajeTasaIVA", valorOriginal(registro, "porcentajeTasaIVA"), "importeTasaIVA", valorOriginal(registro, "importeTasaIVA"))
                    Else
                    MyBase.afectarBD("comBonificacionesNCDet", combo, "", tipoComando, _
                    "folioBonificacion", .folioBonificacion, "codigoSucursal", .codigoSucursal, "codigoProducto", .codigoProducto, _
                    "renglon", .renglon, "codigoRelacionado", .codigoRelacionado, "cantidad", .cantidad, _
                    "importeBonificacion", .importeBonificacion, "porcentajeBonificacion", .porcentajeBonificacion, _
                    "porcentajeTasaIVA", .porcentajeTasaIVA, "importeTasaIVA", .importeTasaIVA)
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de Afectar la DB de BonificacionesNCCab y det", ex)
        End Try
    End Function

    ''' <summary>
    ''' Only called for Deleted rows here. An Added row has no Original version and would throw.
    ''' </summary>
    Private Function valorOriginal(ByVal registro As DataRow, ByVal campo As String) As Object
        Return registro(campo, DataRowVersion.Original)
    End Function
#End Region
#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Every read and write targets Rows(0). With no header loaded, that index throws, and the
    ''' error is wrapped with a Spanish message.
    ''' </summary>
    Default Public Property prUnRegistro(ByVal dato As BonificacionesNC.campo) As Object
        Set(ByVal value As Object)
            Try
                Me.ldtGeneral.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return Me.ldtGeneral.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Hands out and accepts the detail table by reference. A table assigned here is the one
    ''' afectarBD saves, until the next limpiarDatos replaces it.
    ''' </summary>
    Public Property prBonificacionesNCDet() As BonificacionesNCDS.BonificacionesNCDetDTDataTable
        Set(ByVal value As BonificacionesNCDS.BonificacionesNCDetDTDataTable)
            Try
                ldtBonificacionesNCDet = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtBonificacionesNCDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
#End Region
End Class
