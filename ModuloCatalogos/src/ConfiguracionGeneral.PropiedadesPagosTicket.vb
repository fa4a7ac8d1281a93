' Exposes each column of a single configuration record as a typed read/write property, covering
' string and flag settings for external services, printer and cash drawer options, and sale and
' quote limits. Every accessor follows the same path: it checks the shared table
' ldtConfiguracionGeneral, takes its first row as a ConfiguracionGeneralDTRow, and reads or writes
' one column on it. The table must already hold exactly one row when any property is touched; more
' than one row is refused, and an empty table fails at the index. Any failure, including the
' guard's own, reaches the caller wrapped in an exception carrying a read or write message.
Imports ProyectoBase
Partial Public Class ConfiguracionGeneral

    Inherits ClaseBase

    'agregados para parametros de cdpservice

    Public Property prCompaniaCDP() As String
        Get
            ' The Try also covers the guard, so the exception thrown just below is caught by this
            ' same block and rethrown wrapped. Callers see the generic read message, with the
            ' guard's message as InnerException.
            Try
                ' Only more than one row is refused. Example: Count = 2 throws here, Count = 1
                ' continues to the read, and Count = 0 passes this check but fails one line later
                ' when Rows(0) raises an IndexOutOfRangeException, which is then wrapped as well.
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                ' The DataRow from Rows(0) is converted to the typed row so the column can be
                ' reached by name. If the row is not a ConfiguracionGeneralDTRow, the conversion
                ' fails and is wrapped like any other error.
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.companiaCDP
            Catch ex As Exception
                ' The original exception is kept as InnerException. Only the outer message is
                ' generic, so logs must walk the inner chain to learn whether the row guard, the
                ' index or the column access failed.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            ' The setter repeats the getter's guard instead of sharing it. A change to the
            ' single-row rule must be made in both accessors of every property in this file.
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Assigning through the typed row writes into the DataRow held by the table. As
                ' with any DataRow edit, an Unchanged row becomes Modified, and nothing in this
                ' accessor saves it.
                _Fila.companiaCDP = value
            Catch ex As Exception
                ' Write failures come back with the write message and the cause as InnerException.
                ' This includes a value the column rejects as well as the row guard.
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same single-row pattern as prCompaniaCDP, bound to the branchCDP column. All of these
    ''' properties read the same first row, so together they describe one record.
    ''' </summary>
    Public Property prBranchCDP() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.branchCDP
            Catch ex As Exception
                ' A read error on branchCDP is reported with the same text as every other read.
                ' The column name appears only through the inner exception, if at all.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The new value replaces branchCDP on the single loaded row. Other columns on that
                ' row are left as they are.
                _Fila.branchCDP = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes usuarioCDP on the first row. The string is returned and stored exactly as
    ''' given, with no trimming or validation in either accessor.
    ''' </summary>
    Public Property prUsuarioCDP() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Whatever the row holds is returned unchanged, so an empty string from the row
                ' reaches the caller as is.
                Return _Fila.usuarioCDP
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.usuarioCDP = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Bound to contrasenaCDP on the first row. Neither accessor transforms the value, so callers
    ''' get exactly the form the column stores and must supply the value in that same form.
    ''' </summary>
    Public Property prContrasenaCDP() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.contrasenaCDP
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The value is written into the in-memory row as given. Any conversion the column
                ' needs happens only inside the typed row's setter.
                _Fila.contrasenaCDP = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Bound to merchantCDP with the same guard. With two rows loaded, both the getter and the
    ''' setter refuse rather than pick one.
    ''' </summary>
    Public Property prMerchantCDP() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.merchantCDP
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Writes merchantCDP on Rows(0). With zero rows, the index fails before this line
                ' and nothing is changed.
                _Fila.merchantCDP = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag stored in pagoConTarjetaLDI. The typed row returns it directly, so the
    ''' property reflects the one loaded record at the moment of the call.
    ''' </summary>
    Public Property prPagoConTarjetaLDI() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.pagoConTarjetaLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Setting the flag changes only the in-memory row. Code that reads
                ' pagoConTarjetaLDI again before any reload sees the new value.
                _Fila.pagoConTarjetaLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on ventaTAELDI, read and written through the same first-row access as the
    ''' other properties.
    ''' </summary>
    Public Property prVentaTAELDI() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.ventaTAELDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.ventaTAELDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A string setting kept in servidorLDI. It is returned as stored, with no format check on
    ''' either side.
    ''' </summary>
    Public Property prServidorLDI() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.servidorLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.servidorLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The port is held and returned as a String rather than a number. Callers that need an integer
    ''' must parse it themselves and deal with text that does not parse.
    ''' </summary>
    Public Property prPuertoLDI() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.puertoLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Any text is accepted here, including non-numeric text. Whether it is rejected
                ' depends only on the column's own type.
                _Fila.puertoLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A string setting in empresaLDI, read and written through the same single-row guard as the
    ''' other service properties.
    ''' </summary>
    Public Property prEmpresaLDI() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.empresaLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.empresaLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on ventaTAEPagaTodo. The property spells Pagatodo while the column spells
    ''' PagaTodo, so search for both forms when tracing it.
    ''' </summary>
    Public Property prVentaTAEPagatodo() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.ventaTAEPagaTodo
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.ventaTAEPagaTodo = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on pagoEmpresasPagaTodo. This is a separate column from pagoEmpresasLDI
    ''' below, so each flag is set on its own.
    ''' </summary>
    Public Property prPagoEmpresasPagatodo() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.pagoEmpresasPagaTodo
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.pagoEmpresasPagaTodo = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on pagoEmpresasLDI. It is independent of pagoEmpresasPagaTodo, and the code
    ''' does not stop both from being true together.
    ''' </summary>
    Public Property prPagoEmpresasLDI() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.pagoEmpresasLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.pagoEmpresasLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String in numeroAfiliacionLDI. Leading zeros or non-digit characters survive
    ''' because no numeric conversion is made.
    ''' </summary>
    Public Property prNumeroAfiliacionLDI() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.numeroAfiliacionLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.numeroAfiliacionLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The property is named for a voucher but is bound to the imprimirTicketEnPinPadLDI column. A
    ''' search for the column name will not find the property, and the reverse is also true.
    ''' </summary>
    Public Property prImprimirVoucherEnPinPadLDI() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.imprimirTicketEnPinPadLDI
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The write goes to imprimirTicketEnPinPadLDI, not to any column named after the
                ' property.
                _Fila.imprimirTicketEnPinPadLDI = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on respaldarAutomaticamente, with the same first-row access and the same
    ''' error wrapping.
    ''' </summary>
    Public Property prRespaldarAutomaticamente() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.respaldarAutomaticamente
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.respaldarAutomaticamente = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' An Integer code in codigoImpresora. No range or lookup check is made, so any Integer,
    ''' including zero or a negative value, is written as given.
    ''' </summary>
    Public Property prCodigoImpresora() As Integer
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.codigoImpresora
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.codigoImpresora = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A printer path string in rutaImpresora. It is not checked for existence or format by either
    ''' accessor.
    ''' </summary>
    Public Property prRutaImpresora() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.rutaImpresora
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The path is stored exactly as passed. An empty string is written like any other
                ' value.
                _Fila.rutaImpresora = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag on utilizarCajonDinero, read from and written to the single loaded row.
    ''' </summary>
    Public Property prUtilizarCajonDinero() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.utilizarCajonDinero
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                _Fila.utilizarCajonDinero = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' An Integer day count on diasVenta. There is no range check, so zero or negative counts are
    ''' stored as given, and any limit has to come from the column or from callers.
    ''' </summary>
    Public Property prDiasVenta() As Integer
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.diasVenta
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The value replaces diasVenta on Rows(0) only. No other row is touched, because
                ' the guard ensures there is at most one.
                _Fila.diasVenta = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Typed as Short, so callers cannot pass a value above 32767 or below -32768 to the setter.
    ''' Within that range, no further check is made here.
    ''' </summary>
    Public Property prColumnasTicket() As Short
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.columnasTicket
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The Short value is assigned to columnasTicket on the single row. Any widening or
                ' narrowing happens in the typed row's setter.
                _Fila.columnasTicket = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' An Integer count of hours on hrsVigenciaCotizaciones, using the same single-row guard as
    ''' every other property in this class.
    ''' </summary>
    Public Property prHrsVigenciaCotizaciones() As Integer
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                Return _Fila.hrsVigenciaCotizaciones
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Writes the hours to the in-memory row. As in the other setters, the change stays
                ' in ldtConfiguracionGeneral until other code persists it.
                _Fila.hrsVigenciaCotizaciones = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

End Class
