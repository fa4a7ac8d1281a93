' Exposes one general-configuration record and one printer-configuration record as read/write
' properties on a ClaseBase subclass. Most properties follow the same path. Each one first rejects
' a backing DataTable that holds more than one row, then takes row 0 and reads or writes one of
' its columns. General settings go through named columns of the typed ConfiguracionGeneralDTRow,
' while printer control sequences go through fixed column positions 2 to 8 of an untyped DataRow.
' Both tables must therefore be filled before these properties are touched, and setters only
' change the in-memory row. The session user, branch name and register code keep plain fields
' instead and need no row.
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports System.Data.SqlClient
Imports Torvavan.TI.CalleRo
Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

#Region "Propiedades Privadas"
    ''' <summary>
    ''' Typed table holding the general configuration. Every property backed by a
    ''' ConfiguracionGeneralDTRow reads row 0 of it, so it must carry exactly one row when those
    ''' properties are used.
    ''' </summary>
    Private ldtConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
    Private ldtConfiguracionFacturaElectronica As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
    ''' <summary>
    ''' Untyped table with no named column accessors, unlike the typed tables declared around it.
    ''' </summary>
    Private ldtNumeroAplicacion As DataTable
    Private ldtConfiguracionFTP As DataTable
    Private ldtComboProgramas As ProgramasBeneficiosDS.comboProgramasDTDataTable
    Private ldtProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTDataTable
#End Region

    ''' <summary>
    ''' Branch code of the configuration record. The getter and setter turn every failure into a new
    ''' Exception whose InnerException holds the real cause. That includes the failure from their
    ''' own "more than one row" check. Callers must therefore inspect InnerException to tell an
    ''' empty table from a multi-row one.
    ''' </summary>
    Public Property prCodigoSucursal As Short
        Get
            Try
                ' Only more than one row is rejected. With zero rows the test passes and Rows(0)
                ' below fails instead. Example: Count = 0, so 0 > 1 is False, Rows(0) throws
                ' IndexOutOfRangeException, and the Catch rethrows it as "Error al tratar de leer
                ' esta propiedad".
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ' DirectCast performs no conversion. It only succeeds because rows of the typed
                ' table are created as ConfiguracionGeneralDTRow instances.
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                ' The typed accessor reads the codigoSucursal column. In a generated typed
                ' dataset, a DBNull value there raises an exception, which the Catch below also
                ' wraps.
                Return lDR.codigoSucursal
            Catch ex As Exception
                ' The new Exception hides the original type (IndexOutOfRangeException, the guard's
                ' own Exception, or a DBNull error) behind a plain Exception. The original stays
                ' reachable through InnerException.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Short)
            Try

                ' Same one-row guard as the getter, so a write cannot silently land in the first
                ' of several records.
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                ' Assigning a column of an Unchanged row marks it Modified in the DataTable.
                ' Nothing is sent to the database here, so the new value exists only in memory
                ' until the table is saved by other code.
                lDR.codigoSucursal = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Level of the record, stored as Short. Under implicit conversion, assigning an Integer
    ''' outside -32768 to 32767 overflows at the call site, before this setter runs.
    ''' </summary>
    Public Property prNivel As Short
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.nivel
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Short)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.nivel = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Boolean flag read and written through the same row-0 path as prCodigoSucursal. An empty or
    ''' multi-row table therefore makes both the getter and the setter throw.
    ''' </summary>
    Public Property prPermitirMultiplesSesiones As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.permitirMultiplesSesiones
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.permitirMultiplesSesiones = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in the imprimirLogoEnFactura column. Setting it changes no other state of the
    ''' class.
    ''' </summary>
    Public Property prImprimirLogoEnFactura As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.imprimirLogoEnFactura
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.imprimirLogoEnFactura = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in restringirMargen. This class applies no rule linking it to
    ''' prPorcentajeUtilidadMinima; it only stores both values side by side.
    ''' </summary>
    Public Property prRestringirMargen As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.restringirMargen
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.restringirMargen = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in permitirDevolucionesCredito. It uses the same guard, then row 0, then column
    ''' pattern as the other record properties.
    ''' </summary>
    Public Property prPermitirDevolucionesCredito As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.permitirDevolucionesCredito
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer en esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.permitirDevolucionesCredito = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property


    ''' <summary>
    ''' Double value for porcentajeUtilidadMinima. The setter performs no range check, so any
    ''' Double, including a negative one, reaches the row unchanged.
    ''' </summary>
    Public Property prPorcentajeUtilidadMinima As Double
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.porcentajeUtilidadMinima
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Double)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.porcentajeUtilidadMinima = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Rounding setting kept as a Double. No rounding is performed here; the property only moves
    ''' the number between the caller and the redondeo column.
    ''' </summary>
    Public Property prRedondeo As Double
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.redondeo
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Double)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.redondeo = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in imprimirTicketVenta. It is passed through without validation, like the other
    ''' Boolean properties.
    ''' </summary>
    Public Property prImprimirTicketVenta As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.imprimirTicketVenta
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.imprimirTicketVenta = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in pedidosReposicionVenta. Its name starts in lower case after the pr prefix,
    ''' unlike its siblings, which matters when searching for it.
    ''' </summary>
    Public Property prpedidosReposicionVenta As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.pedidosReposicionVenta
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.pedidosReposicionVenta = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in existenciaNegativo. Reads and writes go only to row 0 of the general table.
    ''' </summary>
    Public Property prExistenciaNegativo As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.existenciaNegativo
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.existenciaNegativo = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Printer control sequence read from ldtConfiguracionImpresora rather than the general table.
    ''' This group of properties therefore needs that second table loaded, with at most one row, as
    ''' well.
    ''' </summary>
    Public Property prSecuenciaAbrirCajon As String
        Get
            Try
                ' Same guard as the general properties. An empty printer table still passes it and
                ' fails at Rows(0) below.
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                ' Untyped DataRow, so columns are addressed by position, not by name.
                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 2 holds this sequence. Positions 2 through 8 map, in order, to drawer,
                ' paper cut, small, medium and large font, barcode start and barcode end.
                ' Reordering the table's columns would silently swap these properties. Item
                ' returns Object, which VB converts to String on return.
                Return lDr.Item(2)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                ' Overwrites position 2 of the same row with the given String, leaving the other
                ' sequences untouched.
                lDr.Item(2) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Paper-cut control sequence, kept in the same printer row as the drawer sequence.
    ''' </summary>
    Public Property prSecuenciaCortarPapel As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 3 of the printer row.
                Return lDr.Item(3)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(3) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Control sequence for small print. It is stored raw; this property does not interpret or
    ''' encode it.
    ''' </summary>
    Public Property prSecuenciaLetraChica As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 4 of the printer row.
                Return lDr.Item(4)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(4) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Control sequence for medium print, stored at its own position so each font size can be
    ''' changed independently.
    ''' </summary>
    Public Property prSecuenciaLetraMediana As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 5 of the printer row.
                Return lDr.Item(5)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(5) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Control sequence for large print, stored at its own position like the other font sizes.
    ''' </summary>
    Public Property prSecuenciaLetraGrande As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 6 of the printer row.
                Return lDr.Item(6)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(6) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Sequence sent before barcode content. It is kept separate from the end sequence, so setting
    ''' one never changes the other.
    ''' </summary>
    Public Property prSecuenciaCodBarrasIni As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 7 of the printer row.
                Return lDr.Item(7)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(7) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property


    ''' <summary>
    ''' Sequence sent after barcode content, paired with prSecuenciaCodBarrasIni.
    ''' </summary>
    Public Property prSecuenciaCodBarrasFin As String
        Get
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)

                ' Position 8, the highest position any property here uses. Positions 0 and 1 are
                ' never read or written by this class.
                Return lDr.Item(8)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionImpresora.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As DataRow = ldtConfiguracionImpresora.Rows(0)
                lDr.Item(8) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' VAT rate as an Integer, mapped to the TasaIVA column. The property name and the column name
    ''' differ, so search for TasaIVA when tracing where it is stored.
    ''' </summary>
    Public Property prTasaIVASucursal As Integer
        Get
            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDr = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDr.TasaIVA

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(value As Integer)
            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDr = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDr.TasaIVA = value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Backup path stored as a plain string. This property does not check whether the path exists
    ''' or is well formed.
    ''' </summary>
    Public Property prRutaRespaldo As String
        Get
            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDr = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDr.rutaRespaldo

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(value As String)
            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDr As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDr = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDr.rutaRespaldo = value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Session user kept only in this field, not in any DataTable. It is usable before the tables
    ''' are loaded and is Nothing until assigned.
    ''' </summary>
    Private lUsuarioLogueado As UsuarioLogueado
    Public Property prUsuarioLogueado As UsuarioLogueado
        Get
            Return lUsuarioLogueado
        End Get
        Set(ByVal value As UsuarioLogueado)
            lUsuarioLogueado = value
        End Set
    End Property

    ''' <summary>
    ''' Branch name held in a field, independent of the codigoSucursal column. Setting one does not
    ''' update the other.
    ''' </summary>
    Private lNombreSucursal As String
    Public Property prNombreSucursal As String
        Get
            Return lNombreSucursal
        End Get
        Set(ByVal value As String)
            lNombreSucursal = value
        End Set
    End Property

    ''' <summary>
    ''' Register code kept in lCodigoCaja instead of a table row, so no row guard applies. The
    ''' getter and setter only copy an Integer, and it does not depend on either DataTable being
    ''' loaded.
    ''' </summary>
    Public Property prCodigoCaja As Integer
        Get
            Try

                Return lCodigoCaja

            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener el código de caja", ex)
            End Try
        End Get
        Set(value As Integer)
            Try
                lCodigoCaja = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el código de usuario", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Flag stored in pagoConTarjetaCDP. Together with prURLCDP it is read from the same row 0 of
    ''' the general table.
    ''' </summary>
    Public Property prPagoConTarjetaCDP As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.pagoConTarjetaCDP
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As Boolean)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.pagoConTarjetaCDP = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' URL string stored in the URLCDP column. It is stored and returned without any format check,
    ''' so an invalid address is not detected by this property.
    ''' </summary>
    Public Property prURLCDP As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)

                Return lDR.URLCDP
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get
        Set(value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If

                Dim lDR As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                lDR = DirectCast(ldtConfiguracionGeneral.Rows(0), ConfiguracionGeneralDS.ConfiguracionGeneralDTRow)
                lDR.URLCDP = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

End Class
