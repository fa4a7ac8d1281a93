' Reads and saves general configuration through stored procedures: supplier layouts, an expense
' catalogue with per-branch monthly amounts, electronic-service and carrier settings, product
' registration and a printer path kept in the local machine registry. Every database method reuses
' the one command object on lcnConexion, so each sets its own CommandText and CommandType and
' clears Parameters before adding its own. Layout data flows one way through FillDataLayOut, which
' loads eight result sets into a ConfiguracionGeneralDS. The other way, AfectarBDLayOuts walks
' that dataset and hands each table to its own save method. Errors are rewrapped with a Spanish
' message and the original exception as the inner one.
#Region "Imports"
Imports ProyectoBase
Imports Torvavan.TI.CalleRo
Imports Torvavan.ConexionSQL
#End Region

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

#Region "Funciones privadas"
#Region "Carga tablas"
    ''' <summary>
    ''' Fills the caller's combo table from dbo.upCProgramasBeneficios with the program code fixed
    ''' at 0, so the option alone selects which rows come back.
    ''' </summary>
    Private Sub TraeProgramasBeneficiosCombo(ByRef dtComboProgramaBenecifios As ProgramasBeneficiosDS.comboProgramasDTDataTable, ByVal Opcion As Integer)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCProgramasBeneficios"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoPrograma", SqlDbType.Int).Value = 0
                    ' The option goes out as TinyInt, so only values from 0 to 255 fit; a larger
                    ' Integer fails when the command runs and surfaces as the wrapped exception.
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtComboProgramaBenecifios)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads every layout table for one branch and supplier in a single stored procedure call, then
    ''' maps the unnamed result sets onto the typed dataset's tables by position.
    ''' </summary>
    Private Function TraeDatosLayOutProveedores(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByRef ldsConfiguracion As ConfiguracionGeneralDS, ByVal opcion As Integer) As Boolean
        Try
            With lcnConexion.Command()
                .CommandText = "dbo.upCLayOutsProveedores"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@Opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            ' Clears the dataset before the fill so rows from an earlier branch or supplier are
            ' not merged with the new ones.
            ldsConfiguracion.Clear()

            With lcnConexion
                ' The shared adapter is pointed at the command configured above; without this it
                ' would select with whatever command it last held.
                .DataAdapter.SelectCommand = .Command

                With .DataAdapter.TableMappings
                    'Se limpian las tablas mapeadas

                    .Clear()
                    ' Result sets arrive named Table, Table1, Table2 and so on, so the procedure
                    ' must return them in exactly this order: the first is supplier layouts and
                    ' the eighth is orders. These mappings stay on the shared adapter after the
                    ' call.
                    .Add(New System.Data.Common.DataTableMapping("Table", ldsConfiguracion.LayOutProveedoresDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table1", ldsConfiguracion.LayOutCambioPreciosDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table2", ldsConfiguracion.LayOutPreciosPedidosDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table3", ldsConfiguracion.LayOutPreciosOfertasDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table4", ldsConfiguracion.LayOutFacturasDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table5", ldsConfiguracion.LayOutCatalogoDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table6", ldsConfiguracion.LayOutBonificacionNCDT.TableName))
                    .Add(New System.Data.Common.DataTableMapping("Table7", ldsConfiguracion.LayOutPedidosDT.TableName))

                End With

                .ExecSPQuery(ldsConfiguracion, False, True)
            End With

            ' The result is True whenever the fill completes, even when no rows come back;
            ' failures leave by the exception instead.
            Return True

        Catch ex As Exception
            Throw New Exception("Error", ex)
        End Try
    End Function

#End Region

#Region "Afecta BD"
    ''' <summary>
    ''' Saves a layout dataset. Each supplier row goes through GuardarLayOutProveedores, then each
    ''' of the seven other layout tables goes whole to its own save method, always with option 1.
    ''' Nothing here rolls back, so when one step throws, the calls that already ran stay applied
    ''' and the rest are skipped.
    ''' </summary>
    Private Sub AfectarBDLayOuts(ByVal accion As uTipoActualizacion, ByVal ldsLayOut As ConfiguracionGeneralDS)
        Try
            Dim codigoSucursal As Integer
            Dim version As DataRowVersion

            For Each reng As ConfiguracionGeneralDS.LayOutProveedoresDTRow In ldsLayOut.LayOutProveedoresDT
                With reng
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Modified Then
                        version = DataRowVersion.Current
                    Else
                        ' Added and modified rows take their fields from the current version.
                        ' Every other state reads the original version, because a deleted row
                        ' keeps only that one.
                        version = DataRowVersion.Original
                    End If
                    ' The indexer with an explicit version is used instead of the typed
                    ' properties, which read only the current version and cannot read a deleted
                    ' row.
                    codigoSucursal = reng(ldsLayOut.LayOutProveedoresDT.codigoSucursalColumn, version)

                    With ldsLayOut.LayOutProveedoresDT
                        ' Every row is sent, whatever its state, unchanged ones included. The
                        ' untyped values convert implicitly to the Integer and String parameters,
                        ' so these columns must be non-null for the call to succeed.
                        GuardarLayOutProveedores(codigoSucursal, reng(.codigoProveedorColumn, version), reng(.codigoZonaProveedorColumn, version), reng(.codigoPrincipalProveedorColumn, version), reng(.codigoAlternoProveedorColumn, version), reng(.codigoGrupoProveedorColumn, version), 1)
                    End With
                End With
            Next

            ' The seven remaining tables are saved in the same order that
            ' TraeDatosLayOutProveedores maps them.
            GuardarLayOutCambioPrecios(1, ldsLayOut.LayOutCambioPreciosDT)

            GuardarLayOutPreciosPedidos(1, ldsLayOut.LayOutPreciosPedidosDT)

            GuardarLayOutOfertasPedidos(1, ldsLayOut.LayOutPreciosOfertasDT)

            GuardarLayOutFacturas(1, ldsLayOut.LayOutFacturasDT)

            GuardarLayOutCatalogo(1, ldsLayOut.LayOutCatalogoDT)

            GuardarLayOutBonificacionNC(1, ldsLayOut.LayOutBonificacionNCDT)

            GuardarLayOutPedidos(1, ldsLayOut.LayOutPedidosDT)


        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en la configuración", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one supplier's layout codes to dbo.upILayOutsProveedores. The option is passed through
    ''' unchanged as a SmallInt.
    ''' </summary>
    Public Sub GuardarLayOutProveedores(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal codigoZonaProveedor As String, ByVal codigoPrincipalProveedor As String, ByVal codigoAlternoProveedor As String, ByVal codigoGrupoProveedor As String, ByVal opcion As Integer)
        Try

            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    ' Parameters are cleared first because the command is shared, and parameters
                    ' left by an earlier call would otherwise be sent as well.
                    .Parameters.Clear()

                    .CommandText = "dbo.upILayOutsProveedores"

                    With .Parameters
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                        ' The four supplier codes are declared as VarChar of size 10.
                        .Add("@codigoZonaProveedor", SqlDbType.VarChar, 10).Value = codigoZonaProveedor
                        .Add("@codigoPrincipalProveedor", SqlDbType.VarChar, 10).Value = codigoPrincipalProveedor
                        .Add("@codigoAlternoProveedor", SqlDbType.VarChar, 10).Value = codigoAlternoProveedor
                        .Add("@codigoGrupoProveedor", SqlDbType.VarChar, 10).Value = codigoGrupoProveedor
                        .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                    End With
                End With
                .ExecSPNonQuery()
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub
#End Region


#End Region

#Region "Funciones Públicas"

#Region "Carga tablas"


    ''' <summary>
    ''' Public entry point for loading layouts. It delegates directly and adds its own error message
    ''' around any failure.
    ''' </summary>
    Public Function FillDataLayOut(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByRef lds As ConfiguracionGeneralDS, ByVal Opcion As Integer) As Boolean
        Try
            Return TraeDatosLayOutProveedores(codigoSucursal, codigoProveedor, lds, Opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar la informacion del proveedor.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the carrier list through TraeDatosServicios with fixed arguments. The result is True
    ''' only when at least one row came back.
    ''' </summary>
    Public Function FillDataTelefonicasLDI(ByRef dtServicios As ConfiguracionGeneralDS.telefonicasLDI_DTDataTable) As Boolean
        Try
            TraeDatosServicios(0, 0, 2, dtServicios, 9)
            Return dtServicios.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el listado servicios", ex)
        End Try
    End Function

#End Region

#Region "Catalago de gastos"
    ''' <summary>
    ''' Loads the whole expense catalogue into the given table. The result reports whether it has
    ''' any rows.
    ''' </summary>
    Public Function FillDataCatalagoGastos(ByRef dtCatalagoGastos As ConfiguracionGeneralDS.catalagoGastosDTDataTable) As Boolean
        Try
            TraeDatosCatalagoGastos(0, 0, dtCatalagoGastos, 1)
            Return dtCatalagoGastos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener  el catálago de gastos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads the expense amounts for one branch, period and month. The result reports whether any
    ''' rows came back.
    ''' </summary>
    Public Function FillDataConfiguracionGastos(ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal mesPeriodo As Integer, ByRef dtConfiguracionGastos As ConfiguracionGeneralDS.configuracionGastosDTDataTable, ByVal Opcion As Integer) As Boolean
        Try
            TraeDatosConfiguracionGastos(codigoSucursal, periodo, mesPeriodo, dtConfiguracionGastos, 0)
            Return dtConfiguracionGastos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener  el catálago de gastos", ex)
        End Try
    End Function

#End Region

#Region "Facturas Electrónicas"

    ''' <summary>
    ''' Replaces the caller's table with a new instance before filling it, so the caller's variable
    ''' ends up pointing at the new table rather than at the one it passed in.
    ''' </summary>
    Public Function FillDataFacturasElectronicas(ByRef dtConfiguracionFacturaElectronica As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable) As Boolean
        Try
            dtConfiguracionFacturaElectronica = New ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
            traeDatos("cnfConfiguracionFacturaElectronicaCnf", "upCConfiguracionFacturaElectronica", dtConfiguracionFacturaElectronica, 1)
            Return dtConfiguracionFacturaElectronica.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener los datos de configuración de la factura electrónica", ex)
        End Try
    End Function

    ''' <summary>
    ''' Advances the electronic invoice consecutive number through the base class's afectarBD with
    ''' option 2, passing a one-byte placeholder array as imagenCBB.
    ''' </summary>
    Public Function actualizaConsecutivoFacturaElectronica() As Boolean
        Dim filasAfectadas As Integer
        Dim imagenCBB() As Byte
        Try
            filasAfectadas = 0

            ' ReDim with an upper bound of 0 gives an array of length 1, not an empty one.
            ReDim imagenCBB(0)

            filasAfectadas = MyBase.afectarBD("cnfConfiguracionFacturaElectronicaCnf", "upMConfiguracionFacturaElectronica", "", 2, "imagenCBB", imagenCBB)

            ' CBool turns any nonzero count into True, so 1 gives True, 0 gives False and -1 also
            ' gives True.
            Return CBool(filasAfectadas)
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el consecutivo de la factura electrónica", ex)
        End Try
    End Function

    ''' <summary>
    ''' Only modified rows reach GuardarDatos. Added and deleted rows pass the outer test but cause
    ''' no call.
    ''' </summary>
    Public Sub AfectaBD(ByVal serviciosDT As ConfiguracionGeneralDS.serviciosDTDataTable)
        Dim row As ConfiguracionGeneralDS.serviciosDTRow
        Try
            For Each row In serviciosDT
                With row
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Deleted Or .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Modified Then
                            ' The status is narrowed to a Byte with CByte, so a value outside 0 to
                            ' 255 throws here.
                            GuardarDatos(.codigoServicioElectronico, .proveedor, .proveedorServicio, CByte(.status))
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Added rows are inserted and modified rows are updated. Deleted rows pass the outer test but
    ''' are not sent anywhere.
    ''' </summary>
    Public Sub AfectaBDCatalagoGastos(ByVal catalagoGastosDT As ConfiguracionGeneralDS.catalagoGastosDTDataTable)
        Dim row As ConfiguracionGeneralDS.catalagoGastosDTRow
        Try
            For Each row In catalagoGastosDT
                With row
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Deleted Or .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Added Then
                            GuardarDatosCatalagoGastos(.idGasto, .descripcionGasto, "I")
                        ElseIf .RowState = DataRowState.Modified Then
                            GuardarDatosCatalagoGastos(.idGasto, .descripcionGasto, "M")
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the procedure from the flag: only "M" selects the modify procedure, and any other
    ''' value selects insert. For example, "X" runs dbo.upICatalagoGastos. Setting parameters before
    ''' CommandText is harmless, because both are in place before execution.
    ''' </summary>
    Public Sub GuardarDatosCatalagoGastos(ByVal idGasto As Integer, ByVal descripcionGasto As String, Optional ByVal store As String = "I")
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .Parameters.Add("@idGasto", SqlDbType.Int).Value = idGasto
                    .Parameters.Add("@descripcionGasto", SqlDbType.VarChar, 50).Value = descripcionGasto
                    If store = "M" Then
                        .CommandText = "dbo.upMCatalagoGastos"
                    Else
                        .CommandText = "dbo.upICatalagoGastos"
                    End If
                End With
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same state dispatch as the catalogue save, keyed by branch, period, month and expense id.
    ''' Deleted rows are not sent.
    ''' </summary>
    Public Sub AfectaBDConfiguracionGastos(ByVal configuracionGastosDT As ConfiguracionGeneralDS.configuracionGastosDTDataTable)
        Dim row As ConfiguracionGeneralDS.configuracionGastosDTRow
        Try
            For Each row In configuracionGastosDT
                With row
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Deleted Or .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Added Then
                            ' The typed columns are converted with CInt before the call, so a
                            ' non-numeric or out-of-range value throws and stops the remaining
                            ' rows.
                            GuardarDatosConfiguracionGastos(CInt(.codigoSucursal), .periodo, CInt(.mesPeriodo), CInt(.idGasto), .monto, "I")
                        ElseIf .RowState = DataRowState.Modified Then
                            GuardarDatosConfiguracionGastos(CInt(.codigoSucursal), .periodo, CInt(.mesPeriodo), CInt(.idGasto), .monto, "M")
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts or updates one monthly amount. As with the catalogue, only "M" selects the update
    ''' procedure. The period is a four-character VarChar, and the Double amount is sent as Decimal.
    ''' </summary>
    Public Sub GuardarDatosConfiguracionGastos(ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal mesPeriodo As Integer, ByVal idGasto As Integer, ByVal monto As Double, Optional ByVal store As String = "I")
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    If store = "M" Then
                        .CommandText = "dbo.upMConfiguracionGastos"
                    Else
                        .CommandText = "dbo.upIConfiguracionGastos"
                    End If
                    .Parameters.Clear()
                    .Parameters.Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Parameters.Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                    .Parameters.Add("@mesPeriodo", SqlDbType.Int).Value = mesPeriodo
                    .Parameters.Add("@idGasto", SqlDbType.Int).Value = idGasto
                    .Parameters.Add("@monto", SqlDbType.Decimal).Value = monto
                End With
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates one electronic service's provider, provider service and status through
    ''' dbo.upMcatServiciosElectronicos.
    ''' </summary>
    Private Sub GuardarDatos(ByVal codigoServicioElectronico As Integer, ByVal proveedor As Integer, ByVal proveedorServicio As Integer, ByVal estatus As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure

                    .CommandText = "dbo.upMcatServiciosElectronicos"
                    .Parameters.Clear()
                    .Parameters.Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Parameters.Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Parameters.Add("@proveedorServicio", SqlDbType.Int).Value = proveedorServicio
                    .Parameters.Add("@estatus", SqlDbType.Bit).Value = estatus
                End With
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex)
        End Try
    End Sub

#End Region

#Region "Registo del producto"
    ''' <summary>
    ''' Creates a new untyped table for the caller and fills it with the registration data through
    ''' the base class's traeDatos.
    ''' </summary>
    Public Function FillDataRegistroProducto(ByRef dtNumeroLicencia As DataTable) As Boolean
        Try
            dtNumeroLicencia = New DataTable
            traeDatos("cnfRegistroProducto", "upCRegistroProducto", dtNumeroLicencia, 1)
            Return dtNumeroLicencia.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el numero de licencia", ex)
        End Try
    End Function

    Public Function GuardarRegistroProducto(ByVal numeroLicencia As String, ByVal actualizarDatosCliente As Boolean, ByVal IDActualizacion As Integer) As Boolean
        Dim resultado As Integer
        Try
            resultado = 0
            resultado = MyBase.afectarBD("cnfRegistroProducto", "upIRegistroProducto", "", 0, "numeroLicencia", numeroLicencia, "actualizarDatosCliente", actualizarDatosCliente, "IDActualizacion", IDActualizacion)
            ' Unlike the invoice consecutive, only a positive count is success here, so 0 and -1
            ' both give False.
            Return resultado > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el numero de licencia", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sets only the update-client-data flag, through option 2 of the modify procedure.
    ''' </summary>
    Public Function ActualizarDatosCliente(ByVal actualizar As Boolean) As Boolean
        Dim resultado As Integer
        Try
            resultado = 0
            resultado = MyBase.afectarBD("cnfRegistroProducto", "upMRegistroProducto", "", 2, "actualizarDatosCliente", actualizar)
            Return resultado > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar los datos del cliente", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Sends one insert call per row, with the same option for every row. Each row supplies only
    ''' the carrier code, IP address and port; every other parameter is a fixed zero or empty value.
    ''' </summary>
    Public Function GuardarConfiguracionTelefonicas(ByVal opcion As Integer, ByVal DTTabla As DataTable) As Boolean
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upICatServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                ' Parameters are cleared inside the loop so each row starts with a fresh set.
                ' CommandText and CommandType are set once above, because nothing inside the loop
                ' changes them.
                For Each dr As DataRow In DTTabla.Rows
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoServicioElectronico", SqlDbType.Int).Value = 0
                        .Add("@SKU", SqlDbType.VarChar, 13).Value = ""
                        .Add("@descripcion", SqlDbType.NVarChar, 50).Value = ""
                        .Add("@tipoServicioTAE", SqlDbType.Bit).Value = 0
                        ' The source table must have the columns codigoTelefonica, direccionIP and
                        ' numeroPuerto, or the indexer throws.
                        .Add("@telefonica", SqlDbType.TinyInt).Value = dr("codigoTelefonica")
                        .Add("@proveedor", SqlDbType.TinyInt).Value = 0
                        .Add("@importe", SqlDbType.Money).Value = 0
                        .Add("@tasaIVA", SqlDbType.SmallMoney).Value = 0
                        .Add("@cobrarComision", SqlDbType.Bit).Value = 0
                        .Add("@importeComision", SqlDbType.Money).Value = 0
                        .Add("@tasaIVAComision", SqlDbType.SmallMoney).Value = 0
                        .Add("@longitudReferencia", SqlDbType.TinyInt).Value = 0
                        .Add("@caracteresPermitidosReferencia", SqlDbType.NVarChar, 100).Value = ""
                        .Add("@status", SqlDbType.Char, 1).Value = ""
                        .Add("@proveedorServicio", SqlDbType.Int).Value = 0
                        .Add("@direccionIP", SqlDbType.VarChar, 15).Value = dr("direccionIP")
                        .Add("@numeroPuerto", SqlDbType.Int).Value = dr("numeroPuerto")
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next
            End With
            Return True
        Catch
            ' Any failure, including a missing column, returns False instead of throwing. Rows
            ' sent before the failure are not undone here.
            Return False
        End Try
    End Function

#Region "Impresoras"
    ''' <summary>
    ''' Reads the printer path from the local machine registry. A missing key, a missing value or
    ''' any exception all give an empty string, so the caller cannot tell these cases apart.
    ''' </summary>
    Private Function TraerRutaImpresora() As String
        Try
            Dim regstro As Microsoft.Win32.RegistryKey
            regstro = Microsoft.Win32.Registry.LocalMachine

            regstro = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\RutaImpresora", False)
            If regstro Is Nothing Then
                Return ""
            End If

            If regstro.GetValue("Ruta_Impresora") Is Nothing Then
                Return ""
            End If
            ' The Object from the registry is converted implicitly to the String result.
            Return regstro.GetValue("Ruta_Impresora")

        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Creates the key if it is absent, then reopens it for writing and stores the path. Writing
    ''' under the local machine hive needs matching permissions, and a denial comes back as the
    ''' wrapped exception.
    ''' </summary>
    Private Function GuardarRutaImpresora(ByVal rutaImpresora As String) As Boolean
        Try
            Dim iDProducto As String = ""
            Dim registroPC As Microsoft.Win32.RegistryKey
            registroPC = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)

            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\RutaImpresora", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            registroPC = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\RutaImpresora\", True)
            registroPC.SetValue("Ruta_Impresora", rutaImpresora)
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la ruta de la impresora.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Compares the configured printer path with each installed printer name and returns True on
    ''' the first exact match. The configured value is used only when HayDatos returns true.
    ''' </summary>
    Public Function existeImpresora() As Boolean
        Try
            Dim impresora As String = ""
            If HayDatos() Then
                impresora = prRutaImpresora
            End If

            ' Each installed printer name is converted with CStr and compared with the whole
            ' stored path, so a partial name never matches.
            For Each Linea In Drawing.Printing.PrinterSettings.InstalledPrinters
                If impresora = CStr(Linea) Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si existe la impresora", ex)
        End Try
    End Function
#End Region


#End Region

End Class
