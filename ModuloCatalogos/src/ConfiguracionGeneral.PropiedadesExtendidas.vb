' Exposes the columns of the single row held in ldtConfiguracionGeneral as typed read-write
' properties, one region per setting, plus two shared helpers that turn images into bytes and
' back. Every accessor follows the same path: it rejects a table with more than one row, takes row
' 0, then reads or assigns one column of the typed row. Any failure inside an accessor, including
' an empty table, is rethrown as a plain Exception with a generic read or write message and the
' original error as InnerException. Setters only change the row in memory, and nothing in this
' part of the class writes it to the database. The logo property stores its picture as JPEG bytes
' and decodes them with Bytes2Image.
Imports System
Imports System.IO
Imports System.Security.Cryptography

Imports ProyectoBase
Imports BComponentes
Imports BDOperaciones
Imports System.Data.SqlClient

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

#Region "Atributos Extendidos (Agregados)"

#Region "Apartar Inventario en Cotizaciones"
    ''' <summary>
    ''' Boolean flag read from and written to the apartarInventarioCotizaciones column of the only
    ''' row. Every property below repeats this guard-then-row-0 pattern line for line. A change to
    ''' how the row is located therefore has to be made in each getter and setter.
    ''' </summary>
    Public Property prApartarInventarioCotizaciones() As Boolean
        Get
            ' The Try wraps both the guard and the row access, so callers never see the specific
            ' exception type. To tell a multi-row table from an empty one or a bad column value,
            ' they must inspect InnerException.
            Try
                ' Only counts above one are rejected here. A count of zero passes this test and
                ' then fails on Rows(0), which raises an IndexOutOfRangeException that the Catch
                ' wraps. In practice the table must therefore hold exactly one row.
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                ' The untyped DataRow returned by Rows(0) is converted implicitly to the typed row
                ' class. If the table held a row of another type, the conversion would fail and be
                ' wrapped like any other error.
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                ' The value comes straight from the typed row accessor with no null test. Only the
                ' logo getter checks its column for null before reading it.
                Return rowConfiguracionGeneral.apartarInventarioCotizaciones

            Catch ex As Exception
                ' The original cause is kept as InnerException. The outer message is the same for
                ' every getter in this file, so on its own it does not identify which property
                ' failed.
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Boolean)

            ' The setter uses the same one-row precondition as the getter. With two or more rows,
            ' the assignment is refused rather than applied to one of them.
            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Assigning a column of an unchanged row moves its RowState to Modified. The new
                ' value stays only in the DataTable, because nothing in this setter saves it.
                rowConfiguracionGeneral.apartarInventarioCotizaciones = Value

            Catch ex As Exception
                ' Write failures are wrapped the same way as read failures, with a generic write
                ' message and the cause kept as InnerException.
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property
#End Region

#Region "Logo Empresa"
    ''' <summary>
    ''' Exposes the logoEmpresa byte column as an Image. The getter decodes the stored bytes with
    ''' Bytes2Image, and the setter re-encodes whatever image it receives as JPEG. Reading the logo
    ''' therefore yields a new Bitmap on each call, never the object that was assigned.
    ''' </summary>
    Public Property prLogoEmpresa() As Image
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' The null test runs first and returns Nothing. A configuration without a logo
                ' therefore reads as no image instead of reaching the typed accessor with a null
                ' value.
                If rowConfiguracionGeneral.IslogoEmpresaNull Then
                    Return Nothing
                End If
                ' Bytes2Image returns Nothing instead of throwing when the stored bytes are empty
                ' or not an image. This getter can therefore also yield Nothing for a column that
                ' is not null but cannot be decoded.
                Return Bytes2Image(rowConfiguracionGeneral.logoEmpresa)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Image)
            ' The same one-row guard as every other setter. The image is encoded only after the
            ' row has been found.
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' Passing Nothing clears the logo, while any other image is encoded before being
                ' stored.
                If Value IsNot Nothing Then
                    ' The image is written to an in-memory stream, unlike Image2Bytes, which goes
                    ' through a temporary file. Setting the logo never touches the disk.
                    Dim im As MemoryStream = New MemoryStream()
                    ' JPEG is lossy and has no alpha channel. Any transparency in the logo is
                    ' lost, and each get-modify-set cycle compresses the picture again.
                    Value.Save(im, Imaging.ImageFormat.Jpeg)
                    ' ToArray copies the whole stream content regardless of the current Position,
                    ' so the stream needs no rewinding after Save.
                    rowConfiguracionGeneral.logoEmpresa = im.ToArray
                Else
                    ' After Nothing is assigned, the getter returns Nothing. It gets there through
                    ' its own null test or through the Nothing check at the start of Bytes2Image.
                    rowConfiguracionGeneral.logoEmpresa = Nothing
                End If
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Encodes an image as PNG bytes by saving it to a temporary file and reading the whole file
    ''' back into an array of the same length. The returned array is independent of the file, which
    ''' is removed before the caller receives control.
    ''' </summary>
    Public Shared Function Image2Bytes(ByVal img As Image) As Byte()
        ' GetTempFileName creates an empty file with a unique name and returns its path. That is
        ' why the stream opens it with OpenOrCreate and the Finally block deletes it.
        Dim tempFile As String = System.IO.Path.GetTempFileName()
        ' The stream is opened for both writing and reading, so the same handle can save the PNG
        ' and then read it back without reopening the file.
        Dim fs As New FileStream(tempFile, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        Try
            ' If img is Nothing or cannot be encoded, Save throws and the exception reaches the
            ' caller unwrapped. The Finally block still closes and removes the temporary file.
            img.Save(fs, Imaging.ImageFormat.Png)
            ' Save leaves the position at the end of the written data, so the stream is rewound
            ' before reading. Without this step, the read would start at the end and copy nothing.
            fs.Position = 0
            ' Length is a Long and is narrowed to Integer here. This limits the helper to images
            ' whose PNG encoding fits in an Integer count of bytes.
            Dim fileLenght As Integer = fs.Length
            ' VB array declarations give the upper index, not the size, hence the minus one. For
            ' example, a 1,024-byte file gives indices 0 through 1023, which is exactly 1,024
            ' elements.
            Dim bytes(fileLenght - 1) As Byte
            ' One Read call requests all fileLenght bytes into the array, starting at index 0.
            fs.Read(bytes, 0, fileLenght)
            fs.Close()
            ' The return value is fixed before the Finally block runs. The array reaches the
            ' caller even though the file is deleted afterwards, because the bytes are already in
            ' memory.
            Return bytes
        Finally
            ' Closing a FileStream that is already closed has no effect, so this second Close
            ' changes nothing on the success path. When Save or Read throws, this Close is what
            ' releases the handle.
            fs.Close()
            ' The file must be closed before it can be deleted. Deleting it here stops temporary
            ' files from piling up, whether or not encoding succeeded.
            File.Delete(tempFile)
        End Try
    End Function

    ''' <summary>
    ''' Decodes a byte array into a Bitmap. It returns Nothing for a null array and for data that
    ''' does not decode to an image with a positive width. Decoding errors are caught and discarded,
    ''' so bad data yields Nothing rather than an exception.
    ''' </summary>
    Public Shared Function Bytes2Image(ByVal bytes() As Byte) As Image
        ' A null array returns Nothing at once, before any stream is built.
        If (bytes Is Nothing) Then Return Nothing

        ' The stream is deliberately not disposed. A Bitmap built from a stream keeps reading from
        ' it during its lifetime, so closing it here would break later use of the returned image.
        Dim ms As New MemoryStream(bytes)
        ' img starts as Nothing and is replaced only after decoding succeeds. Every failure path
        ' therefore falls through to returning Nothing.
        Dim img As Bitmap = Nothing
        Try

            ' An empty array or data in an unknown format throws here, and the result stays
            ' Nothing. Bitmap detects the format from the data, so both PNG and JPEG bytes decode.
            ' Mono crea el Bitmap sin leer los datos: leer su ancho hace que los que no son imagen
            ' fallen aquí, como en .NET.
            Dim lImagen As New Bitmap(ms)
            ' A Bitmap whose width is not positive is not kept, so img stays Nothing in that case.
            If lImagen.Width > 0 Then img = lImagen
        Catch ex As Exception

        End Try


        ' Callers receive either a Bitmap whose backing MemoryStream is still open, or Nothing.
        ' They cannot tell an empty input from one that failed to decode.
        Return img
    End Function
#End Region

#End Region

#Region "Pedir Lote - Fecha Caducidad"
    ''' <summary>
    ''' Boolean flag mapped to the pedirLoteCaducidad column, with the same one-row guard and
    ''' exception wrapping as the other properties.
    ''' </summary>
    Public Property prPedirLoteCaducidad() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.pedirLoteCaducidad

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Boolean)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.pedirLoteCaducidad = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Meses Caducidad"
    ''' <summary>
    ''' Integer setting stored in the mesesCaducidad column. The setter accepts any Integer,
    ''' including zero and negative values, because no range check is made here.
    ''' </summary>
    Public Property prMesesCaducidad() As Integer
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                ' The column value is returned as an Integer with no conversion and no default.
                Return rowConfiguracionGeneral.mesesCaducidad

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Integer)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.mesesCaducidad = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property
#End Region

#Region "Proveedor Pedidos"
    ''' <summary>
    ''' Integer setting mapped to the proveedorPedidos column. The value is stored as given, and
    ''' this code does not check it against any other table.
    ''' </summary>
    Public Property prProveedorPedidos() As Integer
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.proveedorPedidos

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Integer)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.proveedorPedidos = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property
#End Region

#Region "Porcentaje Ventaja Proveedor"
    ''' <summary>
    ''' Double setting for the porcentajeVentajaProveedor column, with no scaling applied. Whatever
    ''' scale callers use, for example 5 versus 0.05, is exactly what the column holds.
    ''' </summary>
    Public Property prPorcentajeVentajaProveedor() As Double
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                ' The stored Double is returned directly, with no rounding.
                Return rowConfiguracionGeneral.porcentajeVentajaProveedor

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Double)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.porcentajeVentajaProveedor = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property
#End Region

#Region "Receta SALUTIS (manual)"
    ''' <summary>
    ''' String settings in this region pass through unchanged in both directions. The getter returns
    ''' the column value, and the setter assigns the caller's string without trimming or encoding
    ''' it.
    ''' </summary>
    Public Property prUsuarioRecetaSALUTIS() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.usuarioRecetaSALUTIS

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.usuarioRecetaSALUTIS = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property

    ''' <summary>
    ''' Same pass-through rule as the user property above. The value read back is exactly the string
    ''' that was assigned, because neither accessor transforms it.
    ''' </summary>
    Public Property prContraseñaRecetaSALUTIS() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.contraseñaRecetaSALUTIS

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.contraseñaRecetaSALUTIS = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Régimen Fiscal CFDI-MODERNO"
    ''' <summary>
    ''' String setting for the regimenFiscal column. No format or catalog check is made here, so any
    ''' string, including an empty one, is accepted and stored.
    ''' </summary>
    Public Property prRegimenFiscal() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.regimenFiscal

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.regimenFiscal = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Contraseña Vendedor"
    ''' <summary>
    ''' Holds a Boolean, read from and written to the contraseñaVendedor column, with the usual
    ''' one-row guard.
    ''' </summary>
    Public Property prContraseñaVendedor() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.contraseñaVendedor

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Boolean)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.contraseñaVendedor = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propieddad", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Venta por TAE"
    ''' <summary>
    ''' Boolean flag stored in the column this property reads. The regions that follow group the
    ''' string and Integer settings that are read and written the same way.
    ''' </summary>
    Public Property prVentaTAEDatalogic() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.ventaTAEDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Boolean)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                rowConfiguracionGeneral.ventaTAEDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property
#End Region

#Region "Usuario Datalogic"
    ''' <summary>
    ''' Each string setting from here on is a direct pass-through to a column of the single row.
    ''' Each one carries its own copy of the guard and the exception wrapping.
    ''' </summary>
    Public Property prUsuarioDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.usuarioDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.usuarioDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Contrasena Datalogic"
    ''' <summary>
    ''' Returns and stores the raw string, and nothing in either accessor encodes or checks it.
    ''' </summary>
    Public Property prContrasenaDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.contrasenaDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.contrasenaDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Grupo Datalogic"
    ''' <summary>
    ''' The group value is kept exactly as assigned, and an empty string is stored like any other.
    ''' </summary>
    Public Property prGrupoDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.grupoDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.grupoDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Cadena Datalogic"
    ''' <summary>
    ''' The getter and setter copy the string verbatim, so any structure the value has is not
    ''' interpreted here.
    ''' </summary>
    Public Property prCadenaDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.cadenaDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.cadenaDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Tienda Datalogic"
    ''' <summary>
    ''' Same pass-through string setting. A table with two rows makes both accessors throw before
    ''' the column is touched.
    ''' </summary>
    Public Property prTiendaDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.tiendaDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.tiendaDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Key Datalogic"
    ''' <summary>
    ''' The key is stored and returned as a plain string, with no length or format check in this
    ''' code.
    ''' </summary>
    Public Property prKeyDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.keyDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.keyDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "TimeOut Datalogic"
    ''' <summary>
    ''' Integer setting backed by the timeoutDatalogic column. VB identifiers ignore letter case, so
    ''' the difference in capitalization from the property name has no effect.
    ''' </summary>
    Public Property prTimeOutDatalogic() As Integer

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                ' The value is returned without unit conversion or a minimum, so a stored zero or
                ' negative number comes back unchanged.
                Return rowConfiguracionGeneral.timeoutDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As Integer)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.timeoutDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Url Datalogic"
    ''' <summary>
    ''' String setting kept as given; the getter does not parse or check it as a URI.
    ''' </summary>
    Public Property prUrlDatalogic() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.urlDatalogic

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.urlDatalogic = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "InfoTicket"
    ''' <summary>
    ''' String setting read and written verbatim. No length limit is applied here, so any limit
    ''' comes only from the DataColumn, if it defines one.
    ''' </summary>
    Public Property prInfoTicket() As String

        Get

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                Return rowConfiguracionGeneral.infoTicket

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try

        End Get

        Set(ByVal Value As String)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                rowConfiguracionGeneral.infoTicket = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set

    End Property
#End Region

#Region "Imprimir IVA"
    ''' <summary>
    ''' Boolean flag for the imprimirIVA column, the last property in this file. It uses the same
    ''' guard, row-0 access and exception wrapping as the first.
    ''' </summary>
    Public Property prImprimirIVA() As Boolean
        Get
            Try
                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")
                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)

                ' The typed accessor's Boolean is returned directly.
                Return rowConfiguracionGeneral.imprimirIVA

            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get

        Set(ByVal Value As Boolean)

            Try

                If ldtConfiguracionGeneral.Rows.Count > 1 Then Throw New System.Exception("Debe de indicar el ID del registro")

                Dim rowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow = ldtConfiguracionGeneral.Rows(0)
                ' As with every setter here, only the in-memory row changes. Its RowState reflects
                ' the edit until the table's changes are accepted.
                rowConfiguracionGeneral.imprimirIVA = Value

            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try
        End Set
    End Property
#End Region

End Class
