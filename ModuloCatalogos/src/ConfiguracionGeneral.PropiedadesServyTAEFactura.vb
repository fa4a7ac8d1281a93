' Exposes single settings of the general configuration and of the electronic-invoice configuration
' as typed properties, each backed by the first row of one of two data tables,
' ldtConfiguracionGeneral and ldtConfiguracionFacturaElectronica. Every getter and setter takes
' the same path: reject a table holding more than one row, take Rows(0) as the typed row, then
' read or assign one column. Before any property is touched, the matching table must hold exactly
' one row. Setters change only the in-memory row and write nothing to the database. Any failure,
' including the row-count check itself, reaches the caller as a generic read or write exception
' whose InnerException holds the real cause.
Option Strict Off
Imports System.Data.SqlClient
Imports ProyectoBase
Imports Modulo

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

#Region "ServyTAE"
    ''' <summary>
    ''' Reads and writes the ventaTAEServyTAE flag of the single general-configuration row; the
    ''' Boolean comes straight from the typed column, with no conversion or default applied.
    ''' </summary>
    Public Property prVentaTAEServyTAE() As Boolean
        Get
            ' The Try also covers the row-count guard, so its exception never reaches the caller
            ' as thrown; it arrives as the InnerException of the generic read error raised in the
            ' Catch.
            Try
                ' Only a count above one is rejected. With 2 rows the guard throws; with 1 row the
                ' read goes ahead; with 0 rows the guard passes and Rows(0) fails instead, and
                ' that failure is wrapped the same way.
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                ' Rows(0) returns a plain DataRow, so this assignment to the typed row variable is
                ' a narrowing conversion. It compiles only because Option Strict is Off, and it is
                ' checked at run time, so a row of another type would raise an
                ' InvalidCastException that the Catch wraps.
                myFila = ldtConfiguracionGeneral.Rows(0)
                Return myFila.ventaTAEServyTAE
            Catch ex As Exception
                ' A new Exception replaces the original type and keeps the cause only as
                ' InnerException. Callers must therefore inspect InnerException to tell an empty
                ' table from a multi-row table or a bad cast.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                ' The setter uses the same guard, so with several rows loaded it cannot choose
                ' which one to change and refuses instead.
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                ' Only the in-memory row changes here. The value stays in the DataTable until some
                ' other member of the class saves it, and reading the property afterwards returns
                ' the new value.
                myFila.ventaTAEServyTAE = value
            Catch ex As Exception
                ' Write failures use a different outer message from read failures, so the message
                ' alone tells whether the get or the set path failed.
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' URL text for the ServyTAE service, stored and returned exactly as given; no format check or
    ''' trimming happens on either path.
    ''' </summary>
    Public Property prURLServyTAE() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                ' Any exception raised while the typed column is read is wrapped by the Catch
                ' below, like the guard and cast failures.
                Return myFila.urlServyTAE
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                myFila.urlServyTAE = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' User name column of the same single general row. It follows the same guard-and-row pattern,
    ''' so it fails under the same table conditions as the other general settings.
    ''' </summary>
    Public Property prUsuarioServyTAE() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                ' Returned unchanged, so any whitespace or casing stored in the row reaches the
                ' caller as stored.
                Return myFila.usuarioServyTAE
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                myFila.usuarioServyTAE = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The password column is read and written as a plain String with no transformation either way,
    ''' so callers get exactly what the row holds.
    ''' </summary>
    Public Property prPasswordServyTAE() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                Return myFila.passwordServyTAE
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                ' Assigning here replaces the stored value in memory only; the previous value
                ' stays in the row's original version until the table's changes are accepted.
                myFila.passwordServyTAE = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The timeout is typed as String rather than a number. A stored value such as "30" comes back
    ''' as text, and any numeric parsing, with its failure cases, happens in the caller.
    ''' </summary>
    Public Property prTimeOutServyTAE() As String
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                Return myFila.timeOutServyTAE
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
                myFila = ldtConfiguracionGeneral.Rows(0)
                ' Any string is accepted, including one that is not numeric, because nothing here
                ' checks that the text is a number.
                myFila.timeOutServyTAE = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Factura Electronica"
    ''' <summary>
    ''' From here on, every property targets ldtConfiguracionFacturaElectronica. Each needs exactly
    ''' one row in that table, whatever the state of the general table.
    ''' </summary>
    Public Property prFErutaCertificado() As String
        Get
            Try
                ' Counts the rows of the invoice table, not the general one, so a loaded general
                ' row does not satisfy this guard.
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                ' Same implicit narrowing from DataRow to the invoice row type as in the general
                ' properties, resolved at run time.
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.rutaCertificado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.rutaCertificado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Password column for the certificate, held in the same single invoice row as the certificate
    ''' path, so both are read from and written to one row.
    ''' </summary>
    Public Property prFEcontraseñaCertificado() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.contraseñaCertificado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.contraseñaCertificado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Path text for the key file, returned and stored as given; no check is made that the file
    ''' exists.
    ''' </summary>
    Public Property prFErutaLlave() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.rutaLlave
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.rutaLlave = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The approval number is kept as String, so leading zeros or non-digit characters in the
    ''' stored value survive unchanged.
    ''' </summary>
    Public Property prFEnumeroAprobacion() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.numeroAprobacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.numeroAprobacion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The approval year is an Integer column passed through as is. The setter stores any Integer,
    ''' including 0 or a negative value, because nothing checks its range.
    ''' </summary>
    Public Property prFEañoAprobacion() As Integer
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.añoAprobacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.añoAprobacion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Free-text billing type. Since it is a String, callers comparing it against fixed values
    ''' depend on exact spelling and case in the row.
    ''' </summary>
    Public Property prFETipoFacturacion() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.tipoFacturacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.tipoFacturacion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Endpoint text for the provider's web service, read and written with the same single-row rule
    ''' as the other invoice settings.
    ''' </summary>
    Public Property prFEWebServiceProveedor() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.webServiceProveedor
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.webServiceProveedor = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Path text for the provider's certificate, kept in its own column apart from rutaCertificado,
    ''' so the two paths can differ.
    ''' </summary>
    Public Property prFERutaCertificadoProveedor() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.rutaCertificadoProveedor
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.rutaCertificadoProveedor = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Endpoint text for the provider's cancellation service, stored separately from
    ''' webServiceProveedor so the two can point to different addresses.
    ''' </summary>
    Public Property prFEWebServiceCancelacionProveedor() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.webServiceCancelacionProveedor
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.webServiceCancelacionProveedor = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' folioInicial, folioFinal and consecutivo are three independent Integer columns. No setter
    ''' checks them against one another, so storing folioInicial = 100 while folioFinal = 50 keeps
    ''' both values as given.
    ''' </summary>
    Public Property prFEfolioInicial() As Integer
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.folioInicial
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                ' Only this column changes; consecutivo is not adjusted when the starting folio
                ' moves.
                myFila.folioInicial = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Upper folio bound as an Integer, read and written exactly like folioInicial through the
    ''' single invoice row.
    ''' </summary>
    Public Property prFEfolioFinal() As Integer
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.folioFinal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.folioFinal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Reading and then writing consecutivo are separate property calls. An increment such as
    ''' prFEconsecutivo += 1 runs the guard and fetches Rows(0) twice, and nothing here locks the
    ''' row between the two steps.
    ''' </summary>
    Public Property prFEconsecutivo() As Integer
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.consecutivo
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                ' The new number is assigned as given; nothing here compares it with folioInicial
                ' or folioFinal.
                myFila.consecutivo = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Series text returned as stored; an empty string and a filled value are both passed through
    ''' without special handling.
    ''' </summary>
    Public Property prFEserie() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.serie
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.serie = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Folder path text for generated XML and PDF files; no trailing separator is added or removed
    ''' on read or write.
    ''' </summary>
    Public Property prFErutaArchivosXMLyPDF() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.rutaArchivosXMLyPDF
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.rutaArchivosXMLyPDF = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Boolean flag from the invoice row, returned directly like ventaTAEServyTAE but taken from
    ''' the invoice table.
    ''' </summary>
    Public Property prFEimpresionEnTicket() As Boolean
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.impresionEnTicket
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                myFila.impresionEnTicket = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Reads numeroAprobacionCBB, a separate column from numeroAprobacion, so the two approval
    ''' numbers are stored and changed independently.
    ''' </summary>
    Public Property prFEnumeroAprobacionCBB() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                Return myFila.numeroAprobacionCBB
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Dim myFila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
                myFila = ldtConfiguracionFacturaElectronica.Rows(0)
                ' Like every setter here, this changes only the loaded row, and a multi-row or
                ' empty table surfaces as the generic write error.
                myFila.numeroAprobacionCBB = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property
#End Region
End Class
