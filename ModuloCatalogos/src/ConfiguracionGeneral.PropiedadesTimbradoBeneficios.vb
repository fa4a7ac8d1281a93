' Exposes the electronic-invoice stamping settings and the benefit-program settings as typed
' properties, each reading or writing one column of the first row of an in-memory typed DataTable.
' Invoice properties (prFE*) go through ldtConfiguracionFacturaElectronica and benefit properties
' (prPB*) through ldtProgramasBeneficios. Every accessor enforces the same single-row rule and
' wraps any failure in a new exception whose InnerException holds the cause. The constructor must
' run first: it builds the base object on the connection, creates the empty tables, sets the query
' mode and logged-user object, and only then calls LimpiarDatos. The properties only change rows
' in memory.
Imports Torvavan.ConexionSQL
Imports ProyectoBase
Imports System.IO

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

    ''' <summary>
    ''' Created empty at declaration, so it is non-null from the moment the instance exists.
    ''' </summary>
    Dim ldtConfiguracionImpresora As New DataTable

    ''' <summary>
    ''' Field initializers run after MyBase.New and before the rest of the constructor body, so this
    ''' starts at 1 for every new instance.
    ''' </summary>
    Dim lCodigoCaja As Integer = 1
    ''' <summary>
    ''' Starts at 56 for every instance, set the same way as lCodigoCaja.
    ''' </summary>
    Dim lColumnasTicket As Integer = 56


    ''' <summary>
    ''' Gets or sets the approval date in the single invoice-configuration row. A table with two or
    ''' more rows is rejected explicitly. An empty table fails at Rows(0) with an
    ''' IndexOutOfRangeException. Either way the caller sees the wrapped exception.
    ''' </summary>
    Public Property prFEfechaAprobacionCBB() As Date
        Get
            Try
                ' Checks only for more than one row; zero rows is not tested here and falls
                ' through to the Rows(0) failure on the next line.
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                ' Reading the value also clears the column's ReadOnly flag, so the first get
                ' leaves the column writable for later assignments.
                ldtConfiguracionFacturaElectronica.fechaAprobacionCBBColumn.ReadOnly = False
                Return _Fila.fechaAprobacionCBB
            Catch ex As Exception
                ' The generic message hides the cause; callers must inspect InnerException to tell
                ' "too many rows" from "no rows" or a conversion error.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Date)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                ' ReadOnly is cleared before assigning, so the write succeeds even if the column
                ' was marked read-only.
                ldtConfiguracionFacturaElectronica.fechaAprobacionCBBColumn.ReadOnly = False
                _Fila.fechaAprobacionCBB = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Stores the image as a byte array in the row and returns Nothing when the column is DBNull,
    ''' so an unset image reads as Nothing rather than throwing.
    ''' </summary>
    Public Property prFEimagenCBB As Image
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                If _Fila.IsimagenCBBNull Then
                    Return Nothing
                End If
                ' Only a non-null column reaches Bytes2Image, so the conversion never receives
                ' DBNull.
                Return Bytes2Image(_Fila.imagenCBB)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Image)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                ' value is kept in _Imagen and tested for Nothing before any encoding, so clearing
                ' the image never touches a stream.
                Dim _Imagen As Image = value
                If Not value Is Nothing Then
                    Dim _Memory As MemoryStream = New MemoryStream
                    ' Every image is re-encoded as JPEG whatever its source format. Because JPEG
                    ' is lossy, reading and writing back the same image repeatedly can degrade it.
                    _Imagen.Save(_Memory, System.Drawing.Imaging.ImageFormat.Jpeg)
                    ' ToArray copies the whole stream contents from position 0 regardless of the
                    ' current position, so the saved bytes are complete.
                    _Fila.imagenCBB = _Memory.ToArray()
                Else
                    ' Assigning Nothing goes through the typed row's field; a later get then
                    ' depends on IsimagenCBBNull to return Nothing.
                    _Fila.imagenCBB = Nothing
                End If
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Plain string pass-through to the row. Unlike prFEimagenCBB there is no null test, so a
    ''' DBNull value is left to the typed row's own accessor, and anything it throws is wrapped.
    ''' </summary>
    Public Property prFEtipoPersona() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.tipoPersona
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                ' No trimming, validation or case change; the string is stored exactly as given.
                _Fila.tipoPersona = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Despite the name, this is a String column, not a Boolean; the value is read and written
    ''' unchanged.
    ''' </summary>
    Public Property prFEfacturaGlobal() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.facturaGlobal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.facturaGlobal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Same single-row pass-through as the other string properties, for the stamping URL column.
    ''' </summary>
    Public Property prFEURLTimbradoPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.urlTimbradoPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                ' No format check is made on the URL; any string, including an empty one, is
                ' accepted.
                _Fila.urlTimbradoPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Reads or writes the stamping user column of the single invoice row, under the same row-count
    ''' rule.
    ''' </summary>
    Public Property prFEUsuarioTimbradoPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.usuarioTimbradoPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.usuarioTimbradoPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Reads or writes the stamping password column as a string without any transformation; the
    ''' value returned is exactly what was stored.
    ''' </summary>
    Public Property prFEContrasenaTimbradoPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.contrasenaTimbradoPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.contrasenaTimbradoPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Cancellation URL, kept in its own column separate from the stamping URL, so the two can
    ''' point to different endpoints.
    ''' </summary>
    Public Property prFEURLCancelacionPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.urlCancelacionPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.urlCancelacionPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Cancellation user column, independent of the stamping user column.
    ''' </summary>
    Public Property prFEUsuarioCancelacionPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.usuarioCancelacionPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.usuarioCancelacionPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Cancellation password column, read and written as a plain string like its stamping
    ''' counterpart.
    ''' </summary>
    Public Property prFEContrasenaCancelacionPAX() As String
        Get
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                Return _Fila.contrasenaCancelacionPAX
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtConfiguracionFacturaElectronica.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow = ldtConfiguracionFacturaElectronica.Rows(0)
                _Fila.contrasenaCancelacionPAX = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The first of the benefit-program properties. These follow the same pattern over
    ''' ldtProgramasBeneficios: more than one row throws, an empty table fails at Rows(0), and both
    ''' are wrapped.
    ''' </summary>
    Public Property prPBCodigoProgramaBeneficio() As Integer
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.codigoProgramaBeneficios
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                ' Overwrites the program code held in the in-memory row; nothing here checks for
                ' duplicates or persists the change.
                _Fila.codigoProgramaBeneficios = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' User column of the single benefit-program row, read and written unchanged.
    ''' </summary>
    Public Property prPBUsuario() As String
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.usuario
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                _Fila.usuario = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Password column of the benefit-program row, passed through as a string.
    ''' </summary>
    Public Property prPBPassword() As String
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.password
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                _Fila.password = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Chain code kept as a String, so leading zeros or non-numeric codes survive unchanged.
    ''' </summary>
    Public Property prPBCodigoCadena() As String
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.codigoCadena
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                _Fila.codigoCadena = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Branch code, also a String, with the same single-row rule as the other benefit properties.
    ''' </summary>
    Public Property prPBCodigoSucursal() As String
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                _Fila.codigoSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Web service address column for the benefit program; no format check is made on the value.
    ''' </summary>
    Public Property prPBWebService() As String
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                Return _Fila.webService
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                _Fila.webService = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Presents a byte column as a Boolean. Any nonzero byte reads as True and 0 reads as False.
    ''' </summary>
    Public Property prPBEstatus() As Boolean
        Get
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                ' For example, a stored 1 and a stored 255 both read as True, and only 0 reads as
                ' False.
                Return CBool(_Fila.estatus)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If ldtProgramasBeneficios.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro")
                Dim _Fila As ProgramasBeneficiosDS.programasBeneficiosDTRow = ldtProgramasBeneficios.Rows(0)
                ' In VB, CByte(True) is 255 and CByte(False) is 0, so writing True stores 255, not
                ' 1. Code elsewhere that tests estatus = 1 would not match a value written here.
                _Fila.estatus = CByte(value)
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Builds the object on the given connection. The tables it creates hold no rows, so the
    ''' row-backed properties above throw until a row is present.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion)
        ' Must stay first: VB requires the base constructor call before any other statement, and
        ' it also runs before this class's field initializers.
        MyBase.New(cn)
        Try
            ' Each table is replaced with a fresh typed instance, so no rows carry over from any
            ' previous state.
            ldtConfiguracionGeneral = New ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
            ldtConfiguracionFacturaElectronica = New ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
            ldtComboProgramas = New ProgramasBeneficiosDS.comboProgramasDTDataTable
            ldtProgramasBeneficios = New ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            ' Query mode starts as Normal for every new instance.
            Me.muTipoConsulta = uTipoConsulta.Normal
            ' The logged-user object gets the same connection passed to the base class, plus a
            ' fixed string argument.
            lUsuarioLogueado = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, "torvavan")
            ' Called last, after all four tables and the logged-user object have been assigned, so
            ' nothing it touches among them is Nothing.
            LimpiarDatos()
        Catch ex As Exception
            ' Any failure in these steps is wrapped with the original as InnerException, and no
            ' instance is returned to the caller.
            Throw New Exception("Error al tratar de accesar a la clase Configuracion General", ex)
        End Try
    End Sub

End Class
