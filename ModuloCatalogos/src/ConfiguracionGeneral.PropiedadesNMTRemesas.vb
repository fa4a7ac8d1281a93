' Exposes columns of a one-row configuration table as typed read/write properties of
' ConfiguracionGeneral, so callers can use prX instead of indexing a DataRow. Every getter and
' setter follows the same steps on the shared field ldtConfiguracionGeneral: refuse a table with
' more than one row, take Rows(0) as a ConfiguracionGeneralDS.ConfiguracionGeneralDTRow, then read
' or assign one column. Any failure is rethrown as a new Exception that carries a read or write
' message and keeps the cause as InnerException. The table must already hold exactly one row
' before any property here is used; setters change only that in-memory row.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

    ''' <summary>
    ''' Boolean flag backed by the column usuarioOperativoRecibirAbonos. It is the first of many
    ''' properties built on the same single-row pattern, so the notes on its getter and setter apply
    ''' to all properties that follow.
    ''' </summary>
    Public Property prUsuarioOperativoRecibirAbonos() As Boolean
        Get
            Try
                ' The guard rejects only counts above one. With 1 row the getter continues, and
                ' with 2 rows it throws. With 0 rows it passes the guard and fails on Rows(0)
                ' instead, so an empty table is also an error, just a different one.
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    ' Because this Throw sits inside the Try, the Catch below catches it at once.
                    ' The caller never sees this message directly: it arrives as the
                    ' InnerException of "Error al tratar de leer esta propiedad".
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ' Rows(0) returns a plain DataRow, which is assigned to the typed row variable. On
                ' an empty table, DataRowCollection throws IndexOutOfRangeException here, and that
                ' exception is then wrapped like every other failure.
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' The value comes straight from the cached row in memory. No query runs here, so
                ' the getter reflects whatever the table held when it was filled, plus any changes
                ' made since through the setters.
                Return ldrConfiguracionGeneral.usuarioOperativoRecibirAbonos
            Catch ex As Exception
                ' Every failure path ends here: the guard, an empty table, and any exception from
                ' the typed column accessor. Code that must tell these cases apart has to inspect
                ' InnerException, because the outer type and message are always the same.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                ' Setters use the same guard as getters. A write is therefore refused when several
                ' rows are loaded, so it cannot silently change only the first one.
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' Assigning through the typed row edits the DataTable in memory and, by ADO.NET
                ' rules, marks an unchanged row as Modified. This code does not send the new value
                ' to the database.
                ldrConfiguracionGeneral.usuarioOperativoRecibirAbonos = value
            Catch ex As Exception
                ' Mirrors the getter's wrapping, but with a write message. A caller can tell
                ' whether a read or a write failed only by the outer message text.
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to the column resumenDiarioTicket. It reads and writes Rows(0) in the
    ''' same way and follows the same error rules, including the failure on an empty table.
    ''' </summary>
    Public Property prResumenDiarioTicket() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.resumenDiarioTicket
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' A later read of prResumenDiarioTicket returns this value at once, because getter
                ' and setter share the same row object rather than separate copies.
                ldrConfiguracionGeneral.resumenDiarioTicket = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to habilitarNoMasTickets. It uses the same guard, so it fails if the
    ''' configuration table was filled with more than one record.
    ''' </summary>
    Public Property prHabilitarNoMasTickets() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.habilitarNoMasTickets
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.habilitarNoMasTickets = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to the column CIFNMT. The getter returns the column value unchanged,
    ''' with no trimming or validation, and the setter stores whatever string it is given.
    ''' </summary>
    Public Property prCIFNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' Unlike prTimeOut3VDigital, this value needs no conversion, because the property
                ' type and the column accessor are both String.
                Return ldrConfiguracionGeneral.CIFNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.CIFNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to storeCodeNMT. Reads and writes go through Rows(0) under the same
    ''' single-row rule as the other properties.
    ''' </summary>
    Public Property prStoreCodeNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.storeCodeNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.storeCodeNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to userNMT. A value assigned here stays only in the in-memory row
    ''' until other code persists the table.
    ''' </summary>
    Public Property prUserNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.userNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.userNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to passwordNMT. It is held as a plain string in the DataRow, and the
    ''' getter returns it as stored.
    ''' </summary>
    Public Property prPassWordNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.passwordNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.passwordNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to extrasNMT. Any format inside the string is not checked here: the
    ''' setter accepts any string value.
    ''' </summary>
    Public Property prExtrasNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.extrasNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.extrasNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to imprimirTicketNMT, following the same read and write pattern as the
    ''' other Boolean properties.
    ''' </summary>
    Public Property prImprimirTicketNMT() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.imprimirTicketNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.imprimirTicketNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to storeSerialNumberNMT. Like the other string properties, it does no
    ''' parsing and no length check before assignment.
    ''' </summary>
    Public Property prStoreSerialNumberNMT() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.storeSerialNumberNMT
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.storeSerialNumberNMT = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Integer setting mapped to proveedorTimbrado. It is the only Integer property in this group.
    ''' The getter returns the column as it is and the setter assigns the Integer directly, with no
    ''' range check.
    ''' </summary>
    Public Property prProveedorTimbrado() As Integer
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.proveedorTimbrado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Integer)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' Any Integer is accepted, including zero and negative numbers. Only the column
                ' definition can reject a value, and such a rejection would surface as the wrapped
                ' write error.
                ldrConfiguracionGeneral.proveedorTimbrado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to usuarioOperativoResumenDiario. It uses the same guard and wrapping,
    ''' so an empty or multi-row table makes both the read and the write throw.
    ''' </summary>
    Public Property prUsuarioOperativoResumenDiario() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.usuarioOperativoResumenDiario
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.usuarioOperativoResumenDiario = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to pagoServiciosDatalogic. The property name matches the column apart
    ''' from the pr prefix and its casing, which Visual Basic ignores.
    ''' </summary>
    Public Property prPagoServiciosDatalogic() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.pagoServiciosDatalogic
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.pagoServiciosDatalogic = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to remesasPrepagoIntegral. Its companion string properties below use
    ''' column names that differ from the property names.
    ''' </summary>
    Public Property prRemesasPrepagoIntegral() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.remesasPrepagoIntegral
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.remesasPrepagoIntegral = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' The property name differs from its column: prUsuarioRemesasPrepagoIntegral reads and writes
    ''' the column usuarioPI. Searching for the property name will not find the column in the
    ''' dataset.
    ''' </summary>
    Public Property prUsuarioRemesasPrepagoIntegral() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' Returns usuarioPI, not a column named after the property. A rename in the
                ' dataset must be mirrored here and in the setter.
                Return ldrConfiguracionGeneral.usuarioPI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.usuarioPI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Maps to the column contrasenaPI, whose name also differs from the property name. The value
    ''' is stored and returned as a plain string.
    ''' </summary>
    Public Property prContrasenaRemesasPrepagoIntegral() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' Reads contrasenaPI from the same Rows(0) as every other property, so the whole
                ' configuration shares a single record.
                Return ldrConfiguracionGeneral.contrasenaPI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.contrasenaPI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Maps to idPuntoVentaPI. Although the name suggests an identifier, the property and the
    ''' column accessor are String, so no numeric conversion happens.
    ''' </summary>
    Public Property prIDPuntoVentaRemesasPrepagoIntegral() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.idPuntoVentaPI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.idPuntoVentaPI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag mapped to ventaTAE3VDigital. It appears to be the switch for the group of
    ''' string settings that follows, but nothing here links them: each property is read and written
    ''' on its own.
    ''' </summary>
    Public Property prVentaTAE3VDigital() As Boolean
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.ventaTAE3VDigital
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As Boolean)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.ventaTAE3VDigital = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to url3VDigital. The setter stores the text as given and does not
    ''' check that it is a well-formed address.
    ''' </summary>
    Public Property prURL3VDigital() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.url3VDigital
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.url3VDigital = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to usuario3VDigital, with the same single-row rule as the other
    ''' properties.
    ''' </summary>
    Public Property prUsuario3VDigital() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.usuario3VDigital
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.usuario3VDigital = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' String setting mapped to password3VDigital, stored and returned as a plain string in the
    ''' cached row.
    ''' </summary>
    Public Property prPassword3VDigital() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                Return ldrConfiguracionGeneral.password3VDigital
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ldrConfiguracionGeneral.password3VDigital = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Exposes the column timeOut3VDigital as a String even though the setter stores it through
    ''' CInt. Each read and write converts between text and number, and a failed conversion surfaces
    ''' as the wrapped property error.
    ''' </summary>
    Public Property prTimeOut3VDigital() As String
        Get
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' CStr turns the stored number into text. For example, a stored 30 is returned as
                ' "30".
                Return CStr(ldrConfiguracionGeneral.timeOut3VDigital)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(ByVal value As String)
            Try
                If (ldtConfiguracionGeneral.Rows.Count > 1) Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim ldrConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ldrConfiguracionGeneral = ldtConfiguracionGeneral.Rows(0)
                ' CInt parses the text before storing it. "30" becomes 30, and "2.5" becomes 2,
                ' because CInt rounds halves to the nearest even number. A non-numeric string such
                ' as "abc" throws InvalidCastException, which the Catch wraps as a write error,
                ' and the row is left unchanged.
                ldrConfiguracionGeneral.timeOut3VDigital = CInt(value)
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

End Class
