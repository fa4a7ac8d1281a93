' Keeps branch records in typed DataTables and moves them to and from SQL Server through stored
' procedures run on lcnConexion, the connection object from ClaseBase. A caller loads one branch
' with FillData or builds rows with AddItem, reads and writes single-record fields through the pr
' properties, edits through updateData, and persists with Guardar. Guardar validates the rows,
' then lets afectarBD walk their row states and call the insert or modify procedure for each
' pending row. The mode chosen at construction, Uno or Muchos, decides which calls are accepted:
' Uno admits one added row and the single-row updateData, while Muchos admits several rows and the
' keyed updateData. Three further tables hold branch-to-list pairs for promotions, prices and
' discounts, and a separate group of functions fills caller-supplied country, state, municipality
' and postal-code tables from one lookup procedure chosen by an option number.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports Torvavan.ConexionSQL

''' <summary>
''' Relies on lcnConexion and muTipoConsulta from ClaseBase. Its state is the four typed tables
''' below plus that mode. Property setters, AddItem and updateData change only memory; the branch
''' table reaches the database when Guardar runs, and the Fill methods read from it.
''' </summary>
Public Class Sucursales
    Inherits ClaseBase
    ''' <summary>
    ''' Branch rows. Every pr property over branch columns reads or writes row 0 of this table, so
    ''' in Uno mode it is expected to hold at most one row. FillData swaps in a new table, which
    ''' drops rows and pending changes held before.
    ''' </summary>
    Private ldtSucursales As SucursalesDS.SucursalesDTDataTable
    ''' <summary>
    ''' Branch-to-promotion-list pairs (branch code, list code), added through
    ''' AddItemListaPromociones and read through the two ListaPromociones properties on row 0;
    ''' afectarBD and Guardar work on the branch table alone and do not read this one.
    ''' </summary>
    Private ldtListasPromociones As SucursalesDS.SucursalesListasPromocionesDTDataTable
    ''' <summary>
    ''' Branch-to-price-list pairs, same shape and row-0 access rules as the promotion pairs; filled
    ''' through AddItemListaPrecios and kept in memory by this class.
    ''' </summary>
    Private ldtListasPrecios As SucursalesDS.SucursalesListasPreciosDTDataTable
    ''' <summary>
    ''' Branch-to-discount-list pairs, filled through AddItemListaDescuentos, whose list code
    ''' arrives as Int16 rather than Integer.
    ''' </summary>
    Private ldtListasDescuentos As SucursalesDS.SucursalesListasDescuentosDTDataTable
    ''' <summary>
    ''' Creates the four empty tables and selects Uno mode, so AddItem accepts one branch row and
    ''' FillData is allowed. A failure while building a table is rethrown with a generic message and
    ''' the original as inner exception.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
        Try
            ldtSucursales = New SucursalesDS.SucursalesDTDataTable
            ldtListasPromociones = New SucursalesDS.SucursalesListasPromocionesDTDataTable
            ldtListasPrecios = New SucursalesDS.SucursalesListasPreciosDTDataTable
            ldtListasDescuentos = New SucursalesDS.SucursalesListasDescuentosDTDataTable
            Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same setup, but the caller picks the mode; Muchos allows several branch rows and the keyed
    ''' updateData overload, and makes FillData and the single-row updateData throw.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal tipoConsulta As ClaseBase.uTipoConsulta)
        MyBase.New(cn)
        Try
            ldtSucursales = New SucursalesDS.SucursalesDTDataTable
            ldtListasPromociones = New SucursalesDS.SucursalesListasPromocionesDTDataTable
            ldtListasPrecios = New SucursalesDS.SucursalesListasPreciosDTDataTable
            ldtListasDescuentos = New SucursalesDS.SucursalesListasDescuentosDTDataTable
            Me.muTipoConsulta = tipoConsulta
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the branch code as text left-padded with zeros to at least two characters, e.g. 7
    ''' becomes "07" and 123 stays "123", since PadLeft does not shorten. It goes through
    ''' prCodigoSucursal, so it fails the same way on a table with zero or several rows.
    ''' </summary>
    Public ReadOnly Property prCodigoSucursal_Formateado() As String
        Get
            Try
                Dim strForm As String
                ' The Integer property value is turned into a String implicitly by this
                ' assignment, giving plain digits such as "7" before padding.
                strForm = prCodigoSucursal
                Return strForm.PadLeft(2, "0")
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.")
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Branch code of row 0. The guard only rejects two or more rows; with an empty table Rows(0)
    ''' throws instead, and either error reaches the caller wrapped in the read or write message.
    ''' For an Added row, afectarBD later replaces this value with the code the insert procedure
    ''' returns.
    ''' </summary>
    Public Property prCodigoSucursal() As Integer
        Get
            Try
                ' With several rows the single-record accessors cannot tell which row is meant, so
                ' they refuse rather than silently use the first one.
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                ' Rows(0) yields the row object held by the table, so reading here reflects its
                ' current values and the setter's writes change the table itself.
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                ' This setter does not clear the column's ReadOnly flag; traeDatos and afectarBD
                ' clear it for this column before writing the code.
                lrow.codigoSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Name of the branch in row 0. validaInfoAntesGuardar rejects the save when this value trimmed
    ''' is empty, so setting "   " here makes Guardar return False without running afectarBD.
    ''' </summary>
    Public Property prNombreSucursal() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.nombreSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                ' ReadOnly is cleared before writing so the assignment is not refused if the
                ' column was marked read-only when its schema was loaded; the flag then stays off
                ' for the whole table, not just this row.
                ldtSucursales.nombreSucursalColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.nombreSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Status text of row 0. Both procedures take it as VarChar(1), so a longer value is cut to its
    ''' first character when saved.
    ''' </summary>
    Public Property prEstatus() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.estatus
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro")
                End If
                ' Same ReadOnly clearing as the other text setters, done before the row is touched
                ' so the write is not refused.
                ldtSucursales.estatusColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.estatus = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Company code of row 0. The procedures send it as SmallInt, so a value above 32767 cannot be
    ''' converted when Guardar runs, and that failure surfaces from afectarBD rather than here.
    ''' </summary>
    Public Property prCodigoEmpresa() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoEmpresa
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                ldtSucursales.codigoEmpresaColumn.ReadOnly = False
                ' The typed Item(0) indexer returns the same first row that Rows(0) gives the
                ' other accessors, already typed as a branch row.
                Dim lrow As SucursalesDS.SucursalesDTRow = ldtSucursales.Item(0)
                lrow.codigoEmpresa = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Street address of row 0. The guards in this group word their message as "ID del registro",
    ''' but the rule is identical: two or more rows are refused and an empty table fails on Rows(0).
    ''' </summary>
    Public Property prDireccion() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.direccion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.direccionColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.direccion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Neighbourhood text of row 0. It is saved as VarChar(40), half the width allowed for the
    ''' address, so text beyond 40 characters is cut when sent.
    ''' </summary>
    Public Property prColonia() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.colonia
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.coloniaColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.colonia = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Postal code of row 0, held as String so leading zeros survive, e.g. "06000" keeps its first
    ''' zero where an Integer would drop it. The procedures send it as Char(6).
    ''' </summary>
    Public Property prCodigoPostal() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoPostal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.codigoPostalColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoPostal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' City text of row 0, sent as VarChar(80). Its setter clears ReadOnly first, like the other
    ''' address setters.
    ''' </summary>
    Public Property prCiudad() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.ciudad
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.ciudadColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.ciudad = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Municipality or borough text of row 0. This getter also clears ReadOnly on the column;
    ''' reading works regardless of the flag, so this only makes later writes through any path
    ''' possible.
    ''' </summary>
    Public Property prMunicipioDelegacion() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.municipioDelegacionColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.municipioDelegacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.municipioDelegacionColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.municipioDelegacion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' State name text of row 0, kept apart from the numeric prCodigoEstado; afectarBD sends both
    ''' to the procedures.
    ''' </summary>
    Public Property prEstado() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.estado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.estadoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.estado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Phone text of row 0, sent as VarChar(80). Like prMunicipioDelegacion, its getter clears the
    ''' column's ReadOnly flag as a side effect of reading.
    ''' </summary>
    Public Property prTelefono() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.telefonoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.telefono
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.telefonoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.telefono = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Zone code of row 0. AddItem and both updateData overloads store it in the row, but afectarBD
    ''' passes 0 in its place, so the procedures get 0 rather than this column.
    ''' </summary>
    Public Property prCodigoZona() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoZona
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoZona = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Plaza code of row 0; like the zone code, Guardar sends 0 for it instead of the row's value.
    ''' Its setter leaves the column's ReadOnly flag as it is.
    ''' </summary>
    Public Property prCodigoPlaza() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoPlaza
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoPlaza = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Sub-plaza code of row 0, written by AddItem and updateData; Guardar sends 0 in its place as
    ''' it does for zone and plaza.
    ''' </summary>
    Public Property prCodigoSubPlaza() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoSubPlaza
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoSubPlaza = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Server name text of row 0. Guardar sends an empty string for it instead of this value, and
    ''' the setter does not clear the column's ReadOnly flag.
    ''' </summary>
    Public Property prNombreServidor() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.nombreServidor
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.nombreServidor = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Database name text of row 0; stored by AddItem and updateData, sent by Guardar as an empty
    ''' string like the server name.
    ''' </summary>
    Public Property prNombreBaseDatos() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.nombreBaseDatos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.nombreBaseDatos = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' User name text of row 0; Guardar sends an empty string for it in the same way as the server
    ''' and database names.
    ''' </summary>
    Public Property prUsuarioSQL() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.usuarioSQL
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.usuarioSQL = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Text of the claveSQL column of row 0, held as a plain String. AddItem and both updateData
    ''' overloads write it, while Guardar sends an empty string in its place.
    ''' </summary>
    Public Property prClaveSQL() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.claveSQL
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.claveSQL = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Tax-rate code of row 0, exposed as Short while AddItem accepts it as Integer. Guardar sends
    ''' 0 for it to both procedures.
    ''' </summary>
    Public Property prCodigoTasaIVA() As Short
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoTasaIVA
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoTasaIVA = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Client code text of row 0. The procedures accept at most 9 characters for it, but Guardar
    ''' sends an empty string rather than this value.
    ''' </summary>
    Public Property prCodigoClienteNadro() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoClienteNadro
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoClienteNadro = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Tax identifier text of row 0, sent as VarChar(13) and taken from the row by afectarBD. Both
    ''' traeDatos and this setter clear the column's ReadOnly flag.
    ''' </summary>
    Public Property prRFC() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.RFC
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.RFCColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.RFC = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' First of the expedidoEn columns, a second address kept beside the branch address. Unlike the
    ''' zone and server fields, afectarBD passes these from the row to both procedures.
    ''' </summary>
    Public Property prExpedidoDireccion() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnDireccion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnDireccionColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnDireccion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Colonia in the expedidoEn set, sent as VarChar(40), the same width as the branch colonia.
    ''' </summary>
    Public Property prExpedidoColonia() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnColonia
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnColoniaColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnColonia = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Postal code in the expedidoEn set; it is sent as VarChar(6) while the branch postal code
    ''' goes as Char(6).
    ''' </summary>
    Public Property prExpedidoCodigoPostal() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnCodigoPostal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnCodigoPostalColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnCodigoPostal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' City in the expedidoEn set, sent as VarChar(40), narrower than the 80 allowed for the branch
    ''' city, so longer text is cut on save.
    ''' </summary>
    Public Property prExpedidoCiudad() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnCiudad
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnCiudadColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnCiudad = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Municipality in the expedidoEn set, VarChar(40) in both procedures.
    ''' </summary>
    Public Property prExpedidoMunicipioDelegacion() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnMunicipioDelegacion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnMunicipioDelegacionColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnMunicipioDelegacion = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' State name in the expedidoEn set, VarChar(40) in both procedures; traeDatos also clears this
    ''' column's ReadOnly flag.
    ''' </summary>
    Public Property prExpedidoEstado() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoEnEstado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoEnEstadoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoEnEstado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Commercial name of row 0, sent as VarChar(100), the widest text parameter the procedures
    ''' receive.
    ''' </summary>
    Public Property prNombreComercial() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.nombreComercial
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.nombreComercialColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.nombreComercial = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Numeric country code of row 0, sent as Int. FillDataEstados also takes a country code, for
    ''' listing states.
    ''' </summary>
    Public Property prCodigoPais() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoPais
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.codigoPaisColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoPais = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Country name text of row 0, stored beside prCodigoPais and sent as VarChar(50).
    ''' </summary>
    Public Property prNombrepais() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.nombrePais
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.nombrePaisColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.nombrePais = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Numeric state code of row 0, sent as Int; FillDataMunicipios also takes a state code, for
    ''' listing municipalities.
    ''' </summary>
    Public Property prCodigoEstado() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoEstado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.codigoEstadoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoEstado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Municipality code kept as String; the procedures take at most three characters, e.g. "015"
    ''' fits and keeps its leading zero.
    ''' </summary>
    Public Property prCodigoMunicipio() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.codigoMunicipio
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.codigoMunicipioColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.codigoMunicipio = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Numeric country code in the expedido set, counterpart of prCodigoPais, sent as Int.
    ''' </summary>
    Public Property prExpedidoCodigoPais() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoCodigoPais
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoCodigoPaisColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoCodigoPais = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Country name in the expedido set, sent as VarChar(50).
    ''' </summary>
    Public Property prExpedidoNombrepais() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoNombrePais
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoNombrePaisColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoNombrePais = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Numeric state code in the expedido set, sent as Int.
    ''' </summary>
    Public Property prExpedidoCodigoEstado() As Integer
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoCodigoEstado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoCodigoEstadoColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoCodigoEstado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Municipality code in the expedido set, sent as VarChar(3) like the branch municipality code.
    ''' </summary>
    Public Property prExpedidoCodigoMunicipio() As String
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.expedidoCodigoMunicipio
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                ldtSucursales.expedidoCodigoMunicipioColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.expedidoCodigoMunicipio = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Boolean flag of row 0, sent to both procedures as Bit. AddItem requires a value for it;
    ''' neither updateData overload changes it.
    ''' </summary>
    Public Property prRepetirDatos() As Boolean
        Get
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                Return lrow.repetirDatos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad", ex)
            End Try
        End Get
        Set(ByVal value As Boolean)
            Try
                If Me.ldtSucursales.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el código del registro")
                End If
                ldtSucursales.repetirDatosColumn.ReadOnly = False
                Dim lrow As SucursalesDS.SucursalesDTRow
                lrow = Me.ldtSucursales.Rows(0)
                lrow.repetirDatos = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    '******************************************
    '***Metodos del objeto sucursales
    '******************************************
    Public Property prCodigoSucursalListaPromociones() As Short
        Get
            ' Branch code of row 0 in the promotion pairs table, typed Short while
            ' AddItemListaPromociones accepts an Integer. The same row-count rule as the branch
            ' properties applies, but to this table.
            Try
                If Me.ldtListasPromociones.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el id del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPromocionesDTRow
                lrow = Me.ldtListasPromociones.Rows(0)
                Return lrow.codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasPromociones.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPromocionesDTRow
                lrow = Me.ldtListasPromociones.Rows(0)
                lrow.codigoSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' List code of row 0 in the promotion pairs table; an empty table fails on Rows(0) and the
    ''' error is wrapped.
    ''' </summary>
    Public Property prCodigoListaPromociones() As Short
        Get
            Try
                If Me.ldtListasPromociones.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPromocionesDTRow
                lrow = Me.ldtListasPromociones.Rows(0)
                Return lrow.codigoListaPromociones
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasPromociones.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPromocionesDTRow
                lrow = Me.ldtListasPromociones.Rows(0)
                lrow.codigoListaPromociones = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Branch code of row 0 in the price-list pairs table, with the single-row rule applied to that
    ''' table.
    ''' </summary>
    Public Property prCodigoSucursalListaPrecios() As Short
        Get
            Try
                If Me.ldtListasPrecios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el id del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPreciosDTRow
                lrow = Me.ldtListasPrecios.Rows(0)
                Return lrow.codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasPrecios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPreciosDTRow
                lrow = Me.ldtListasPrecios.Rows(0)
                lrow.codigoSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Price-list code of row 0 in the price-list pairs table, read and written as Short.
    ''' </summary>
    Public Property prCodigoListaprecios() As Short
        Get
            Try
                If Me.ldtListasPrecios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPreciosDTRow
                lrow = Me.ldtListasPrecios.Rows(0)
                Return lrow.codigoListaPrecios
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasPrecios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasPreciosDTRow
                lrow = Me.ldtListasPrecios.Rows(0)
                lrow.codigoListaPrecios = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Branch code of row 0 in the discount pairs table, with the same single-row rule.
    ''' </summary>
    Public Property prCodigoSucursalListadescuentos() As Short
        Get
            Try
                If Me.ldtListasDescuentos.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el id del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasDescuentosDTRow
                lrow = Me.ldtListasDescuentos.Rows(0)
                Return lrow.codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasDescuentos.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasDescuentosDTRow
                lrow = Me.ldtListasDescuentos.Rows(0)
                lrow.codigoSucursal = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Discount-list code of row 0 in the discount pairs table, read and written as Short to match
    ''' AddItemListaDescuentos' Int16 argument.
    ''' </summary>
    Public Property prCodigoListadescuentos() As Short
        Get
            Try
                If Me.ldtListasDescuentos.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasDescuentosDTRow
                lrow = Me.ldtListasDescuentos.Rows(0)
                Return lrow.codigoListaDescuentos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If Me.ldtListasDescuentos.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro.")
                End If
                Dim lrow As SucursalesDS.SucursalesListasDescuentosDTRow
                lrow = Me.ldtListasDescuentos.Rows(0)
                lrow.codigoListaDescuentos = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Appends one branch row with the values in the column order of the typed AddSucursalesDTRow.
    ''' The row is Added, so the next Guardar inserts it; the code given here is the key afectarBD
    ''' uses to find the row before the insert, and the procedure's output then replaces it. Because
    ''' codigoSucursal is the table's key, adding two rows with code 0 in Muchos mode fails with a
    ''' constraint error wrapped here.
    ''' </summary>
    Public Sub AddItem(ByVal codigoSucursal As Integer, ByVal nombreSucursal As String, ByVal estatus As String, ByVal codigoEmpresa As Integer, ByVal direccion As String, ByVal colonia As String, ByVal codigoPostal As String, ByVal ciudad As String, _
    ByVal municipioDelegacion As String, ByVal estado As String, ByVal telefono As String, ByVal codigoZona As Integer, ByVal codigoPlaza As Integer, ByVal codigoSubPlaza As Integer, ByVal nombreServidor As String, ByVal nombreBaseDatos As String, _
    ByVal usuarioSQL As String, ByVal ClaveSQL As String, ByVal codigoTasaIVA As Integer, ByVal codigoClienteNadro As String, ByVal RFC As String, ByVal expedidoEnDireccion As String, ByVal expedidoEnColonia As String, _
    ByVal expedidoEnCodigoPostal As String, ByVal expedidoEnCiudad As String, ByVal expedidoEnMunicipioDelegacion As String, ByVal expedidoEnEstado As String, ByVal nombreComercial As String, ByVal codigoPais As Integer, _
    ByVal nombrePais As String, ByVal codigoEstado As Integer, ByVal codigoMunicipio As String, ByVal expedidoCodigoPais As Integer, ByVal expedidoNombrePais As String, ByVal expedidoCodigoEstado As Integer, ByVal expedidoCodigoMunicipio As String, ByVal repetirDatos As Boolean)
        Try
            ' Uno mode admits a single row; the count includes rows of any state, so a row loaded
            ' by FillData also blocks the add until LimpiarDatos empties the table.
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno Then
                If Me.ldtSucursales.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un registro a la vez.")
                End If
            End If
            Me.ldtSucursales.AddSucursalesDTRow(codigoSucursal, nombreSucursal, estatus, codigoEmpresa, direccion, colonia, codigoPostal, ciudad, municipioDelegacion, estado, telefono, codigoZona, codigoPlaza, codigoSubPlaza, _
            nombreServidor, nombreBaseDatos, usuarioSQL, ClaveSQL, codigoTasaIVA, codigoClienteNadro, RFC, expedidoEnDireccion, expedidoEnColonia, expedidoEnCodigoPostal, expedidoEnCiudad, expedidoEnMunicipioDelegacion, expedidoEnEstado, nombreComercial, _
            codigoPais, nombrePais, codigoEstado, codigoMunicipio, expedidoCodigoPais, expedidoNombrePais, expedidoCodigoEstado, expedidoCodigoMunicipio, repetirDatos)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al catalogo de sucursales.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Appends a branch/price-list pair. In Uno mode the table must be empty first; Muchos lets a
    ''' branch hold several pairs, e.g. branch 3 with lists 1 and 2.
    ''' </summary>
    Public Sub AddItemListaPrecios(ByVal codigoSucursal As Integer, ByVal codigoListaPrecios As Integer)
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno Then
                If Me.ldtListasPrecios.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un registro a la vez.")
                End If
            End If
            Me.ldtListasPrecios.AddSucursalesListasPreciosDTRow(codigoSucursal, codigoListaPrecios)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de listas", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Appends a branch/promotion-list pair under the same Uno rule as the price-list pairs.
    ''' </summary>
    Public Sub AddItemListaPromociones(ByVal integerCodigoSucursal As Integer, ByVal integerCodigoListaPromociones As Integer)
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno Then
                If Me.ldtListasPromociones.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un registro a la vez")
                End If
            End If
            Me.ldtListasPromociones.AddSucursalesListasPromocionesDTRow(integerCodigoSucursal, integerCodigoListaPromociones)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al DT de listas.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Appends a branch/discount-list pair under the same Uno rule; the list code arrives as Int16.
    ''' </summary>
    Public Sub AddItemListaDescuentos(ByVal integerCodigoSucursal As Integer, ByVal int16CodigoListaDescuentos As Int16)
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno Then
                If Me.ldtListasDescuentos.Rows.Count > 0 Then
                    Throw New Exception("Solo se puede agregar un registro a la vez.")
                End If
            End If
            Me.ldtListasDescuentos.AddSucursalesListasDescuentosDTRow(integerCodigoSucursal, int16CodigoListaDescuentos)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento al DT de clientes.", ex)
        End Try
    End Sub
    Private Function ValidaListaPreciosAntesGuardar() As Boolean
        Try
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads the branch with the given code by asking traeDatos for a fresh typed table, filled
    ''' with tipoConsulta Uno, consulta Catalogo and opcion 1. That table becomes the branch table.
    ''' If no branch has the code, it comes back empty: HayDatos returns False and the pr getters
    ''' fail on Rows(0).
    ''' </summary>
    Public Sub FillData(ByVal codigoSucursal As Integer)
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Muchos Then
                ' Muchos mode is refused because the row-0 properties assume a single loaded
                ' branch.
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If
            Me.ldtSucursales = Me.traeDatos(ClaseBase.uTipoConsulta.Uno, codigoSucursal, New SucursalesDS.SucursalesDTDataTable, Consulta.Catalogo, 1)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub
    Private Function traeDatos(ByVal consultar As ClaseBase.uTipoConsulta, ByVal codigoSucursal As Integer, Optional ByVal sucursalesDT As DataTable = Nothing, Optional ByVal consulta As Consulta = Consulta.Catalogo, Optional ByVal opcion As Byte = 0) As DataTable
        Dim SqlCmd As SqlClient.SqlCommand
        Dim Sqlparam As SqlParameterCollection
        Try
            SqlCmd = Me.lcnConexion.Command
            SqlCmd.CommandText = "dbo.upCSucursales" 'Nombre del storage  a llamar
            SqlCmd.CommandType = CommandType.StoredProcedure
            Sqlparam = SqlCmd.Parameters
            ' Parameters are cleared so that none from an earlier call on the same command object
            ' remain alongside the ones added here.
            Sqlparam.Clear()
            Sqlparam.Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
            Sqlparam.Add("@nombreSucursal", SqlDbType.VarChar, 100).Value = ""
            ' The mode's numeric value goes into a TinyInt parameter, so it must fit 0 to 255.
            Sqlparam.Add("@tipoConsulta", SqlDbType.TinyInt).Value = consultar
            Sqlparam.Add("@consulta", SqlDbType.TinyInt).Value = consulta
            Sqlparam.Add("@opcion", SqlDbType.TinyInt).Value = opcion
            ' Dropping these local references leaves the parameters in place on the object
            ' lcnConexion.Command returned.
            Sqlparam = Nothing
            SqlCmd = Nothing
            ' Fills the table passed in, not ldtSucursales; the caller decides where the result is
            ' kept.
            Me.lcnConexion.ExecSPQuery(sucursalesDT, True, SchemaType.Source)
            ' Clearing ReadOnly here lets later writes to these columns succeed. Columns not
            ' listed, such as zone and server, keep whatever flag they had.
            Me.ldtSucursales.codigoSucursalColumn.ReadOnly = False
            Me.ldtSucursales.nombreSucursalColumn.ReadOnly = False
            Me.ldtSucursales.direccionColumn.ReadOnly = False
            Me.ldtSucursales.codigoPostalColumn.ReadOnly = False
            Me.ldtSucursales.municipioDelegacionColumn.ReadOnly = False
            Me.ldtSucursales.telefonoColumn.ReadOnly = False
            Me.ldtSucursales.coloniaColumn.ReadOnly = False
            Me.ldtSucursales.ciudadColumn.ReadOnly = False
            Me.ldtSucursales.estadoColumn.ReadOnly = False
            Me.ldtSucursales.RFCColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnDireccionColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnColoniaColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnCodigoPostalColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnCiudadColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnMunicipioDelegacionColumn.ReadOnly = False
            Me.ldtSucursales.expedidoEnEstadoColumn.ReadOnly = False
            traeDatos = sucursalesDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Empties the branch table, or creates it when the reference is Nothing, so AddItem in Uno
    ''' mode can accept a new row. Rows.Clear removes rows outright rather than marking them
    ''' Deleted, so a following Guardar sends nothing for them. The three list tables are left as
    ''' they are.
    ''' </summary>
    Public Sub LimpiarDatos()
        Try
            If ldtSucursales Is Nothing Then
                ldtSucursales = New SucursalesDS.SucursalesDTDataTable
            Else
                ldtSucursales.Rows.Clear()
            End If
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub
    'Este método solo debe ser usado cuando se editan muchos registros
    Public Sub updateData(ByVal codigoSucursal As Integer, ByVal nombreSucursal As String, ByVal estatus As String, ByVal codigoEmpresa As Integer, ByVal direccion As String, ByVal colonia As String, ByVal codigoPostal As String, ByVal ciudad As String, _
    ByVal municipioDelegacion As String, ByVal estado As String, ByVal telefono As String, ByVal codigoZona As Integer, ByVal codigoPlaza As Integer, ByVal codigoSubPlaza As Integer, ByVal nombreServidor As String, ByVal nombreBaseDatos As String, _
    ByVal usuarioSQL As String, ByVal claveSQL As String)
        ' Keyed edit for Muchos mode: locates the row by key and overwrites 18 columns between
        ' BeginEdit and EndEdit, applied as one edit that CancelEdit can undo if a step fails. An
        ' Unchanged row becomes Modified and an Added one stays Added, which afectarBD reads. RFC,
        ' the expedido fields, the country and state codes and repetirDatos are left untouched.
        Dim lrow As SucursalesDS.SucursalesDTRow
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Uno Then
                Throw New Exception("Este método solo debe ser usado cuando se desee trabajar con muchos registros.")
            End If
            ' If no row has the code, FindBycodigoSucursal returns Nothing and BeginEdit below
            ' throws; lrow stays Nothing, so the catch skips CancelEdit and only rethrows.
            lrow = Me.ldtSucursales.FindBycodigoSucursal(codigoSucursal)
            With lrow
                .BeginEdit()
                .ciudad = ciudad
                .claveSQL = claveSQL
                .codigoEmpresa = codigoEmpresa
                .codigoPlaza = codigoPlaza
                .codigoPostal = codigoPostal
                .codigoSubPlaza = codigoSubPlaza
                ' Writing back the code the row was found by leaves the key unchanged, so this
                ' overload cannot move a row to another code.
                .codigoSucursal = codigoSucursal
                .codigoZona = codigoZona
                .colonia = colonia
                .direccion = direccion
                .estado = estado
                .estatus = estatus
                .municipioDelegacion = municipioDelegacion
                .nombreBaseDatos = nombreBaseDatos
                .nombreServidor = nombreServidor
                .nombreSucursal = nombreSucursal
                .telefono = telefono
                .usuarioSQL = usuarioSQL
                .EndEdit()
            End With
        Catch ex As Exception
            ' CancelEdit discards values assigned since BeginEdit, leaving the row as it was
            ' before the call.
            If Not lrow Is Nothing Then lrow.CancelEdit()
            Throw New Exception("Error al tratr de actualizar la información.", ex)
        End Try
    End Sub
    'Este método solo debe ser llamado cuando se tenga que editar 1 solo registro
    Public Sub updateData(ByVal nombreSucursal As String, ByVal estatus As String, ByVal codigoEmpresa As Integer, ByVal direccion As String, ByVal colonia As String, ByVal codigoPostal As String, ByVal ciudad As String, _
    ByVal municipioDelegacion As String, ByVal estado As String, ByVal telefono As String, ByVal codigoZona As Integer, ByVal codigoPlaza As Integer, ByVal codigoSubPlaza As Integer, ByVal nombreServidor As String, ByVal nombreBaseDatos As String, _
    ByVal usuarioSQL As String, ByVal claveSQL As String)
        ' Single-record edit for Uno mode: the same columns minus the code are applied to row 0 in
        ' one BeginEdit/EndEdit edit, and the key of row 0 stays as it was. An empty table makes
        ' Rows(0) throw before lrow is set, so nothing is cancelled.
        Dim lrow As SucursalesDS.SucursalesDTRow
        Dim lcodigoSucursal As Integer
        Try
            If Me.muTipoConsulta = ClaseBase.uTipoConsulta.Muchos Then
                Throw New Exception("Este método solo debe ser usado cuando se desee trabajar con un registro.")
            End If
            lrow = Me.ldtSucursales.Rows(0)
            lcodigoSucursal = lrow.codigoSucursal
            With lrow
                .BeginEdit()
                .ciudad = ciudad
                .claveSQL = claveSQL
                .codigoEmpresa = codigoEmpresa
                .codigoPlaza = codigoPlaza
                .codigoPostal = codigoPostal
                .codigoSubPlaza = codigoSubPlaza
                .codigoZona = codigoZona
                .colonia = colonia
                .direccion = direccion
                .estado = estado
                .estatus = estatus
                .municipioDelegacion = municipioDelegacion
                .nombreBaseDatos = nombreBaseDatos
                .nombreServidor = nombreServidor
                .nombreSucursal = nombreSucursal
                .telefono = telefono
                .usuarioSQL = usuarioSQL
                .EndEdit()
            End With
        Catch ex As Exception
            ' Restores the values row 0 had before BeginEdit when any assignment or EndEdit fails.
            If Not lrow Is Nothing Then lrow.CancelEdit()
            Throw New Exception("Error al tratr de actualizar la información.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves pending branch rows. It returns False without running afectarBD when
    ''' validaInfoAntesGuardar finds a blank name, and True after afectarBD has processed the
    ''' pending rows. With usaTransaccionInterna True the class begins, commits or rolls back a
    ''' transaction on lcnConexion; with False it makes no transaction calls, so commit or rollback
    ''' is the caller's decision.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccionInterna As Boolean) As Boolean
        Dim lResul As Boolean = False
        Try
            If Me.validaInfoAntesGuardar Then
                If usaTransaccionInterna Then
                    Me.lcnConexion.BeginTran()
                End If
                ' Changes are accepted only after a save committed here, so a later Guardar does
                ' not send the same rows again. With an external transaction the caller may still
                ' roll back, so the rows keep their state.
                Me.afectarBD(uTipoActualizacion.Modificar)
                lResul = True
            End If
            If usaTransaccionInterna Then Me.lcnConexion.CommitTran()
            If lResul AndAlso usaTransaccionInterna Then Me.ldtSucursales.AcceptChanges()
            Return lResul
        Catch ex As Exception
            ' When afectarBD throws, AcceptChanges is not reached, so rows keep their Added or
            ' Modified state and a retry sends them again after the rollback.
            If usaTransaccionInterna Then Me.lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de sucursales.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Checks each non-deleted branch row before saving; the rule here is a non-blank name, e.g. a
    ''' row named "  " trims to length 0 and makes the whole save return False. Deleted rows are
    ''' skipped because their current values cannot be read.
    ''' </summary>
    Private Function validaInfoAntesGuardar() As Boolean
        Try
            Dim lrow As SucursalesDS.SucursalesDTRow
            For Each lrow In ldtSucursales.Rows
                If lrow.RowState <> DataRowState.Deleted Then
                    'Aquí debe ir la lista de validacions obligatorias
                    If lrow.nombreSucursal.Trim.Length = 0 Then
                        Return False
                    End If
                End If
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la informacón.", ex)
        End Try
    End Function
    ''' <summary>
    ''' True when the branch table has at least one row. The count includes rows marked Deleted, so
    ''' a table whose rows were deleted but not yet saved still reports True.
    ''' </summary>
    Public Function HayDatos() As Boolean
        Try
            Return Me.ldtSucursales.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function
    ''' <summary>
    ''' Walks the branch table and sends each Added, Deleted or Modified row to the per-row
    ''' overload; Unchanged rows are skipped. Guardar passes Modificar, so the row state decides the
    ''' route; passing Borrar sends every pending row to the two-argument call.
    ''' </summary>
    Private Sub afectarBD(ByVal accion As uTipoActualizacion)
        Try
            Dim lrow As SucursalesDS.SucursalesDTRow
            Dim lcodigoSucursal As Integer
            For Each lrow In ldtSucursales.Rows
                With lrow
                    If (.RowState = DataRowState.Added) OrElse (.RowState = DataRowState.Deleted) OrElse (.RowState = DataRowState.Modified) Then
                        If .RowState = DataRowState.Added Then
                            ' An Added row has no original version, so its current code, the one
                            ' AddItem stored, is used.
                            lcodigoSucursal = .codigoSucursal
                        Else
                            ' Deleted and Modified rows are read through the Original version. A
                            ' Deleted row's current values cannot be read, and for a Modified row
                            ' this gives the code it had when loaded, e.g. 12 even if it was then
                            ' set to 15.
                            lcodigoSucursal = .Item(Me.ldtSucursales.codigoSucursalColumn.ColumnName, DataRowVersion.Original)
                        End If
                        If .RowState = DataRowState.Deleted OrElse accion = uTipoActualizacion.Borrar Then
                            Me.afectarBD(uTipoActualizacion.Borrar, lcodigoSucursal)
                        Else
                            ' Values come from the row's current version, except that the zone,
                            ' plaza, sub-plaza, server, database, user, key, tax-rate and
                            ' client-code positions get fixed 0 or empty strings, so the
                            ' procedures receive these constants instead of the row's values.
                            Me.afectarBD(uTipoActualizacion.Modificar, lcodigoSucursal, .nombreSucursal, .estatus, .codigoEmpresa, .direccion, .colonia, .codigoPostal, .ciudad, .municipioDelegacion, .estado, _
                            .telefono, 0, 0, 0, "", "", "", "", 0, "", .RFC, .expedidoEnDireccion, .expedidoEnColonia, .expedidoEnCodigoPostal, .expedidoEnCiudad, .expedidoEnMunicipioDelegacion, .expedidoEnEstado, .nombreComercial, _
                            .codigoPais, .nombrePais, .codigoEstado, .codigoMunicipio, .expedidoCodigoPais, .expedidoNombrePais, .expedidoCodigoEstado, .expedidoCodigoMunicipio, .repetirDatos)
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la informacion al catálogo de empresas.", ex)
        End Try
    End Sub
    Private Sub afectarBD(ByVal accion As uTipoActualizacion, ByVal codigoSucursal As Integer, _
    Optional ByVal nombreSucursal As String = "", Optional ByVal estatus As String = "", Optional ByVal codigoEmpresa As Integer = 0, Optional ByVal direccion As String = "", Optional ByVal colonia As String = "", Optional ByVal codigoPostal As String = "", Optional ByVal ciudad As String = "", Optional ByVal municipioDelegacion As String = "", Optional ByVal estado As String = "", Optional ByVal telefono As String = "", Optional ByVal codigoZona As Integer = 0, Optional ByVal codigoPlaza As Integer = 0, Optional ByVal codigoSubPlaza As Integer = 0, Optional ByVal nombreServidor As String = "", Optional ByVal nombreBaseDatos As String = "", Optional ByVal usuarioSQL As String = "", Optional ByVal ClaveSQL As String = "", Optional ByVal codigoTasaIVA As Integer = 0, Optional ByVal codigoClienteNadro As String = "", Optional ByVal RFC As String = "", _
    Optional ByVal expedidoEnDireccion As String = "", Optional ByVal expedidoEnColonia As String = "", Optional ByVal expedidoenCodigoPostal As String = "", Optional ByVal expedidoEnCiudad As String = "", Optional ByVal expedidoEnMunicipioDelegacion As String = "", Optional ByVal expedidoEnEstado As String = "", Optional ByVal nombreComercial As String = "", Optional ByVal codigoPais As Integer = 0, Optional ByVal nombrePais As String = "", _
    Optional ByVal codigoEstado As Integer = 0, Optional ByVal codigoMunicipio As String = "", Optional ByVal expedidoCodigoPais As Integer = 0, Optional ByVal expedidoNombrePais As String = "", Optional ByVal expedidoCodigoEstado As Integer = 0, Optional ByVal expedidoCodigoMunicipio As String = "", Optional ByVal repetirDatos As Boolean = False)
        Dim lrow As SucursalesDS.SucursalesDTRow
        Try
            ' The row is looked up again by code so its current RowState decides which procedure
            ' is prepared.
            lrow = Me.ldtSucursales.FindBycodigoSucursal(codigoSucursal)
            With Me.lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    Select Case lrow.RowState
                        Case DataRowState.Added
                            .CommandText = "dbo.upISucursales"
                            With .Parameters
                                .Clear()
                                .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                                ' Output direction lets the insert procedure hand back the code it
                                ' assigns, read after execution below.
                                .Item("@codigoSucursal").Direction = ParameterDirection.Output
                                .Add("@nombreSucursal", SqlDbType.NVarChar, 80).Value = nombreSucursal
                                .Add("@estatus", SqlDbType.VarChar, 1).Value = estatus
                                .Add("@codigoEmpresa", SqlDbType.SmallInt).Value = codigoEmpresa
                                .Add("@direccion", SqlDbType.VarChar, 80).Value = direccion
                                .Add("@colonia", SqlDbType.VarChar, 40).Value = colonia
                                ' The branch postal code goes as Char(6), while the expedidoEn
                                ' postal code further down goes as VarChar(6).
                                .Add("@codigoPostal", SqlDbType.Char, 6).Value = codigoPostal
                                .Add("@ciudad", SqlDbType.VarChar, 80).Value = ciudad
                                .Add("@municipioDelegacion", SqlDbType.VarChar, 80).Value = municipioDelegacion
                                .Add("@estado", SqlDbType.VarChar, 80).Value = estado
                                .Add("@telefono", SqlDbType.VarChar, 80).Value = telefono
                                .Add("@codigoZona", SqlDbType.SmallInt).Value = codigoZona
                                .Add("@codigoPlaza", SqlDbType.SmallInt).Value = codigoPlaza
                                .Add("@codigoSubPlaza", SqlDbType.SmallInt).Value = codigoSubPlaza
                                .Add("@nombreServidor", SqlDbType.VarChar, 50).Value = nombreServidor
                                .Add("@nombreBaseDatos", SqlDbType.VarChar, 50).Value = nombreBaseDatos
                                .Add("@usuarioSQL", SqlDbType.VarChar, 50).Value = usuarioSQL
                                .Add("@claveSQL", SqlDbType.VarChar, 50).Value = ClaveSQL
                                .Add("@codigoTasaIVA", SqlDbType.SmallInt).Value = codigoTasaIVA
                                .Add("@codigoClienteNadro", SqlDbType.VarChar, 9).Value = codigoClienteNadro
                                .Add("@RFC", SqlDbType.VarChar, 13).Value = RFC
                                .Add("@expedidoEnDireccion", SqlDbType.VarChar, 80).Value = expedidoEnDireccion
                                .Add("@expedidoEnColonia", SqlDbType.VarChar, 40).Value = expedidoEnColonia
                                .Add("@expedidoEnCodigoPostal", SqlDbType.VarChar, 6).Value = expedidoenCodigoPostal
                                .Add("@expedidoEnCiudad", SqlDbType.VarChar, 40).Value = expedidoEnCiudad
                                .Add("@expedidoEnMunicipioDelegacion", SqlDbType.VarChar, 40).Value = expedidoEnMunicipioDelegacion
                                .Add("@expedidoEnEstado", SqlDbType.VarChar, 40).Value = expedidoEnEstado
                                .Add("@nombreComercial", SqlDbType.VarChar, 100).Value = nombreComercial
                                .Add("@codigoPais", SqlDbType.Int).Value = codigoPais
                                .Add("@nombrePais", SqlDbType.VarChar, 50).Value = nombrePais
                                .Add("@codigoEstado", SqlDbType.Int).Value = codigoEstado
                                .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = codigoMunicipio
                                .Add("@expedidoCodigoPais", SqlDbType.Int).Value = expedidoCodigoPais
                                .Add("@expedidoNombrePais", SqlDbType.VarChar, 50).Value = expedidoNombrePais
                                .Add("@expedidoCodigoEstado", SqlDbType.Int).Value = expedidoCodigoEstado
                                .Add("@expedidoCodigoMunicipio", SqlDbType.VarChar, 3).Value = expedidoCodigoMunicipio
                                .Add("@repetirDatos", SqlDbType.Bit).Value = repetirDatos
                            End With
                        Case DataRowState.Modified
                            .CommandText = "dbo.upMSucursales"
                            With .Parameters
                                .Clear()
                                ' Here the code is an input that identifies the row the modify
                                ' procedure changes.
                                .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                                .Add("@nombreSucursal", SqlDbType.NVarChar, 80).Value = nombreSucursal
                                .Add("@estatus", SqlDbType.VarChar, 1).Value = estatus
                                .Add("@codigoEmpresa", SqlDbType.SmallInt).Value = codigoEmpresa
                                .Add("@direccion", SqlDbType.VarChar, 80).Value = direccion
                                .Add("@colonia", SqlDbType.VarChar, 40).Value = colonia
                                .Add("@codigoPostal", SqlDbType.Char, 6).Value = codigoPostal
                                .Add("@ciudad", SqlDbType.VarChar, 80).Value = ciudad
                                .Add("@municipioDelegacion", SqlDbType.VarChar, 80).Value = municipioDelegacion
                                .Add("@estado", SqlDbType.VarChar, 80).Value = estado
                                .Add("@telefono", SqlDbType.VarChar, 80).Value = telefono
                                .Add("@codigoZona", SqlDbType.SmallInt).Value = codigoZona
                                .Add("@codigoPlaza", SqlDbType.SmallInt).Value = codigoPlaza
                                .Add("@codigoSubPlaza", SqlDbType.SmallInt).Value = codigoSubPlaza
                                .Add("@nombreServidor", SqlDbType.VarChar, 50).Value = nombreServidor
                                .Add("@nombreBaseDatos", SqlDbType.VarChar, 50).Value = nombreBaseDatos
                                .Add("@usuarioSQL", SqlDbType.VarChar, 50).Value = usuarioSQL
                                .Add("@claveSQL", SqlDbType.VarChar, 50).Value = ClaveSQL
                                .Add("@codigoTasaIVA", SqlDbType.SmallInt).Value = codigoTasaIVA
                                .Add("@codigoClienteNadro", SqlDbType.VarChar, 9).Value = codigoClienteNadro
                                .Add("@RFC", SqlDbType.VarChar, 13).Value = RFC
                                .Add("@expedidoEnDireccion", SqlDbType.VarChar, 80).Value = expedidoEnDireccion
                                .Add("@expedidoEnColonia", SqlDbType.VarChar, 40).Value = expedidoEnColonia
                                .Add("@expedidoEnCodigoPostal", SqlDbType.VarChar, 6).Value = expedidoenCodigoPostal
                                .Add("@expedidoEnCiudad", SqlDbType.VarChar, 40).Value = expedidoEnCiudad
                                .Add("@expedidoEnMunicipioDelegacion", SqlDbType.VarChar, 40).Value = expedidoEnMunicipioDelegacion
                                .Add("@expedidoEnEstado", SqlDbType.VarChar, 40).Value = expedidoEnEstado
                                .Add("@nombreComercial", SqlDbType.VarChar, 100).Value = nombreComercial
                                .Add("@codigoPais", SqlDbType.Int).Value = codigoPais
                                .Add("@nombrePais", SqlDbType.VarChar, 50).Value = nombrePais
                                .Add("@codigoEstado", SqlDbType.Int).Value = codigoEstado
                                .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = codigoMunicipio
                                .Add("@expedidoCodigoPais", SqlDbType.Int).Value = expedidoCodigoPais
                                .Add("@expedidoNombrePais", SqlDbType.VarChar, 50).Value = expedidoNombrePais
                                .Add("@expedidoCodigoEstado", SqlDbType.Int).Value = expedidoCodigoEstado
                                .Add("@expedidoCodigoMunicipio", SqlDbType.VarChar, 3).Value = expedidoCodigoMunicipio
                                .Add("@repetirDatos", SqlDbType.Bit).Value = repetirDatos
                            End With
                    End Select
                End With
                ' Executes the procedure the Select set up on the connection's command.
                Me.lcnConexion.ExecSPNonQuery()
                ' The row is still Added here because AcceptChanges runs later in Guardar. Its
                ' code is replaced by the procedure's output, e.g. a temporary 0 from AddItem
                ' becomes the value the database returned.
                If lrow.RowState = DataRowState.Added Then
                    ' The column is made writable first so the returned code can be stored.
                    Me.ldtSucursales.codigoSucursalColumn.ReadOnly = False
                    lrow.codigoSucursal = Me.lcnConexion.Command.Parameters("@codigoSucursal").Value
                End If
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub
    Public Function consultaRapida() As Integer
        Try
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar la consulta rápida.", ex)
        End Try
    End Function
    '********MANEJO DE PAISES
    Public Function FillDataPais(ByRef ldtPais As PaisesDS.PaisesDTDataTable) As Boolean
        ' Fills the caller's country table through fnTraePaises with option 5. It returns True on
        ' completion, and failures arrive as exceptions rather than as False.
        Try
            Return fnTraePaises(ldtPais, 5)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's state table for one country with option 2. The table is cleared first, so
    ''' a call for another country replaces the previous list instead of adding to it.
    ''' </summary>
    Public Function FillDataEstados(ByRef ldtEstados As PaisesDS.EstadosDTDataTable, ByVal codigoPais As Integer) As Boolean
        Try
            Return fnTraeEstados(ldtEstados, codigoPais, 2)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's municipality table for one state with option 3, replacing the table's
    ''' previous contents.
    ''' </summary>
    Public Function FillDataMunicipios(ByRef ldtMunicipios As PaisesDS.MunicipiosDTDataTable, ByVal codigoEstado As Integer) As Boolean
        Try
            Return fnTraeMunicipios(ldtMunicipios, codigoEstado, 3)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    ''' <summary>
    ''' Fills the caller's colonia table for a postal code with option 4. The code is sent as
    ''' VarChar(5), so a six-character value loses its last character.
    ''' </summary>
    Public Function FillDataColonias(ByRef ldtColonias As PaisesDS.ColoniasCPDTDataTable, ByVal codigoPostal As String) As Boolean
        Try
            Return fnTraeColonias(ldtColonias, codigoPostal, 4)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    Private Function fnTraeDatos(ByRef lDSPaises As PaisesDS, ByVal opcion As Integer) As Boolean
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCPaisesEstados"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPais", SqlDbType.Int).Value = 0
                        .Add("@codigoEstado", SqlDbType.Int).Value = 0
                        .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = ""
                        .Add("@codigoPostal", SqlDbType.VarChar, 5).Value = 0
                        .Add("@opcion", SqlDbType.Int).Value = 1
                    End With
                End With
                lDSPaises.Clear()
                With .DataAdapter
                    With .TableMappings
                        .Clear()
                        ' "Table", "Table1" and so on are the default names a DataAdapter gives
                        ' successive result sets, so these mappings send each result set to its
                        ' typed table.
                        .Add(New System.Data.Common.DataTableMapping("Table", lDSPaises.PaisesDT.TableName))
                        .Add(New System.Data.Common.DataTableMapping("Table1", lDSPaises.EstadosDT.TableName))
                        .Add(New System.Data.Common.DataTableMapping("Table2", lDSPaises.MunicipiosDT.TableName))
                        .Add(New System.Data.Common.DataTableMapping("Table3", lDSPaises.ColoniasCPDT.TableName))
                    End With
                End With
                .ExecSPQuery(lDSPaises)
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    Private Function fnTraePaises(ByRef ldtPais As PaisesDS.PaisesDTDataTable, ByVal opcion As Integer) As Boolean
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCPaisesEstados"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPais", SqlDbType.Int).Value = 0
                        .Add("@codigoEstado", SqlDbType.Int).Value = 0
                        .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = ""
                        .Add("@codigoPostal", SqlDbType.VarChar, 5).Value = ""
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                ldtPais.Clear()
                .ExecSPQuery(ldtPais, , SchemaType.Source)
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    Private Function fnTraeEstados(ByRef ldtEstados As PaisesDS.EstadosDTDataTable, ByVal codigoPais As Integer, ByVal opcion As Integer) As Boolean
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCPaisesEstados"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPais", SqlDbType.Int).Value = codigoPais
                        .Add("@codigoEstado", SqlDbType.Int).Value = 0
                        .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = ""
                        .Add("@codigoPostal", SqlDbType.VarChar, 5).Value = ""
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                ldtEstados.Clear()
                .ExecSPQuery(ldtEstados, , SchemaType.Source)
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    Private Function fnTraeMunicipios(ByRef ldtMunicipios As PaisesDS.MunicipiosDTDataTable, ByVal codigoEstado As Integer, ByVal opcion As Integer) As Boolean
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCPaisesEstados"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPais", SqlDbType.Int).Value = 0
                        .Add("@codigoEstado", SqlDbType.Int).Value = codigoEstado
                        .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = ""
                        .Add("@codigoPostal", SqlDbType.VarChar, 5).Value = ""
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                ldtMunicipios.Clear()
                .ExecSPQuery(ldtMunicipios, , SchemaType.Source)
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    ''' <summary>
    ''' Same pattern, with the postal code as the filter in a five-character VarChar parameter.
    ''' </summary>
    Private Function fnTraeColonias(ByRef ldtColonias As PaisesDS.ColoniasCPDTDataTable, ByVal codigoPostal As String, ByVal opcion As Integer) As Boolean
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCPaisesEstados"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPais", SqlDbType.Int).Value = 0
                        .Add("@codigoEstado", SqlDbType.Int).Value = 0
                        .Add("@codigoMunicipio", SqlDbType.VarChar, 3).Value = ""
                        .Add("@codigoPostal", SqlDbType.VarChar, 5).Value = codigoPostal
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                ldtColonias.Clear()
                .ExecSPQuery(ldtColonias, , SchemaType.Source)
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los paises")
        End Try
    End Function
    Friend Enum Consulta
        Catalogo = 1
        Reporte = 2
    End Enum
End Class
