Imports Torvavan.ConexionSQL
Imports ProyectoBase
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlClient


Public Class Folios
    Inherits ClaseBase
    ''' <summary>
    ''' Starts in single-record mode, which FillData requires.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
        Me.muTipoConsulta = uTipoConsulta.Uno
    End Sub
    Private ldtFolios As New FoliosDS.FoliosDTDataTable
#Region "Propiedades"
    Public Property prPrefijoFolio() As String
        Get
            Try
                ' With more than one row the property cannot tell which one to use. With zero rows
                ' Rows(0) throws instead.
                If ldtFolios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim row As FoliosDS.FoliosDTRow = ldtFolios.Rows(0)
                Return row.prefijoFolio

            Catch ex As Exception
                ' Every failure, including the check above, is replaced by this message without
                ' the inner exception.
                Throw New Exception("Error al tratar de leer esta propiedad")
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtFolios.Rows.Count > 1 Then
                    Throw New Exception("Debe indicar el ID del registro")
                End If
                Dim row As FoliosDS.FoliosDTRow = ldtFolios.Rows(0)
                ' This changes only the row in memory. Nothing here writes it to the database.
                row.prefijoFolio = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir esta propiedad")
            End Try
        End Set
    End Property
#End Region
#Region "Procedimientos para el llenado de la clase"
    ''' <summary>
    ''' Carga un folio en la tabla
    ''' </summary>
    ''' <remarks>Crea la estructura de la tabla para cargar la informacion del folio
    ''' seleccionado por el codigo de folio recibido</remarks>
    Public Sub FillData(ByVal codigoFolio As Short)
        Try
            ' FillData refuses to run in multi-record mode.
            If muTipoConsulta = uTipoConsulta.Muchos Then
                Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If
            ' TraeDatos hands back the same typed table it received, which is why assigning its
            ' DataTable result to the typed field works.
            ldtFolios = TraeDatos(uTipoConsulta.Uno, codigoFolio, New FoliosDS.FoliosDTDataTable, Consulta.Catalogo, 1)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Determina si el dt de la clase contiene datos
    ''' </summary>
    ''' <returns>Verdadero si tiene renglones lo contrario falso</returns>
    Public Function HayDatos() As Boolean
        Try
            Return ldtFolios.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function
    ''' <summary>
    ''' Limpiar los datos del dt
    ''' </summary>
    ''' <remarks>Si lo renglones no han sido creados en el dt entonces lo crea lo contrario
    ''' limpia el dt de todos los registros</remarks>
    Public Sub LimpiarDatos()
        Try
            If ldtFolios Is Nothing Then
                ldtFolios = New FoliosDS.FoliosDTDataTable
            Else
                ' The rows are removed outright rather than marked deleted, so a later update sees
                ' nothing to delete.
                ldtFolios.Rows.Clear()
            End If

        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub
#End Region
#Region "Clase Folios"
    ''' <summary>
    ''' Trae datos para la clase Folios.
    ''' </summary>
    ''' <param name="Consultar">Indica el tipo de consulta: uno o muchos registros.</param>
    ''' <param name="codigoFolio">Codigo del folio para filtrar el resultado de la consulta.</param>
    ''' <param name="FoliosDT">DataTable en el cual se cargaran los folios a retornar.</param>
    ''' <param name="Consulta">Consulta.Reporte Consulta con los campos necesarios para procesos.
    ''' Consulta.Catalogo Consulta con todos los campos de la tabla</param>
    ''' <param name="Opcion"> Opcion con la cual se consultara en el SP</param>
    Private Function TraeDatos(ByVal Consultar As uTipoConsulta, ByVal codigoFolio As Short, _
      ByVal FoliosDT As FoliosDS.FoliosDTDataTable, _
        ByVal Consulta As Folios.Consulta, ByVal Opcion As Byte) As DataTable
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCFolios"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoFolio", SqlDbType.SmallInt).Value = codigoFolio
                    .Add("@descripcionFolio", SqlDbType.VarChar, 20).Value = ""
                    .Add("@tipoConsulta", SqlDbType.TinyInt).Value = Consultar
                    .Add("@consulta", SqlDbType.TinyInt).Value = Consulta
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(FoliosDT)
            ' The key column is made writable after the fill so loaded rows can be edited.
            FoliosDT.codigoFolioColumn.ReadOnly = False
            Return FoliosDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function
    ''' <summary>
    ''' Trae folio
    ''' </summary>
    ''' <param name="codigoFolio">Codigo Folio </param>
    ''' <param name="Consultar">Tipo de consulta</param>
    ''' <param name="Consulta">Tipo de consulta</param>
    ''' <param name="Opcion">Tipo de opcion</param>
    Private Function TraeFolio(ByVal codigoFolio As Short, ByVal Consultar As uTipoConsulta, ByVal Consulta As Folios.Consulta, ByVal Opcion As Byte) As FoliosDS.FolioConsecutivoDTDataTable

        Try
            Dim FolioDT As New FoliosDS.FolioConsecutivoDTDataTable
            With lcnConexion.Command
                .CommandText = "dbo.upCFolios"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoFolio", SqlDbType.SmallInt).Value = codigoFolio
                    .Add("@descripcionFolio", SqlDbType.VarChar, 20).Value = ""
                    .Add("@TipoConsulta", SqlDbType.TinyInt).Value = Consultar
                    .Add("@Consulta", SqlDbType.TinyInt).Value = Consulta
                    .Add("@Opcion", SqlDbType.TinyInt).Value = Opcion

                End With

            End With
            lcnConexion.ExecSPQuery(FolioDT)
            ldtFolios.codigoFolioColumn.ReadOnly = False
            Return FolioDT
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el folio", ex)
        End Try
   
    End Function
    ''' <summary>
    ''' Genera folio
    ''' </summary>
    ''' <param name="foliador">Foliador para el que se desea generar un folio</param>
    ''' <returns>Folio generado</returns>
    Public Function GeneraFolio(ByVal foliador As ConfiguracionesEspeciales.Foliadores) As String
        Try
            Dim Foliodt As New FoliosDS.FolioConsecutivoDTDataTable
            ' The foliador value is passed as the short folio code. Option 4 gives the next folio
            ' and advances the foliador to it in the same step, with the foliadores locked, so two
            ' users asking at the same moment never get the same folio.
            Foliodt = TraeFolio(foliador, uTipoConsulta.Uno, Consulta.Catalogo, 4)
            If Foliodt.Rows.Count > 0 Then
                Dim row As FoliosDS.FolioConsecutivoDTRow = Foliodt.Rows(0)
                Dim Folio As String = row.Folio
                Return Folio
            Else
                ' An empty string means no folio row was found. No update is made in that case.
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el folio", ex)
        End Try
    End Function
    ''' <summary>
    ''' Actualiza el folio generado
    ''' </summary>
    ''' <param name="foliador">Foliador</param>
    ''' <param name="consecutivo">Consecutivo a actualizar</param>
    Public Sub ActualizaFolioTransaccion(ByVal foliador As ConfiguracionesEspeciales.Foliadores, ByVal consecutivo As Integer)
        Try
            lcnConexion.BeginTran()
            ActualizaConsecutivo(foliador, consecutivo, 2)
            lcnConexion.CommitTran()
        Catch ex As Exception
            ' The update is rolled back before the wrapped error is rethrown.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de afectar el consecutivo", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Genera folio de ventas
    ''' </summary>
    ''' <param name="codigoFolio">Codigo folio de ventas</param>
    ''' <param name="Año">Año de ventas</param>
    ''' <returns>Folio generado</returns>
    Public Function GeneraFolioVenta(ByVal codigoFolio As Short, ByVal Año As String) As String
        Try
            Dim Foliodt As New FoliosDS.FolioConsecutivoDTDataTable
            ' Option 4 gives the next folio and advances the foliador to it, as in GeneraFolio.
            Foliodt = TraeFolio(codigoFolio, uTipoConsulta.Uno, Consulta.Catalogo, 4)
            If Foliodt.Rows.Count > 0 Then
                Dim row As FoliosDS.FolioConsecutivoDTRow = Foliodt.Rows(0)
                Dim Folio As String = row.Folio
                ' For example, Folio "V000001234" gives Consecutivo 1234 and Tipo "V".
                Dim Consecutivo As Integer = Microsoft.VisualBasic.Right(Folio, 9)
                Dim Tipo As String = Microsoft.VisualBasic.Left(Folio, 1)
                ' Builds the type letter, then Año, then the number padded to 7 digits, for
                ' example "V" & Año & "0001234". PadLeft never cuts, so a number of 8 or more
                ' digits makes the folio longer.
                Folio = Tipo & Año & Consecutivo.ToString.Trim.PadLeft(7, "0")
                Return Folio
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el folio de venta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Rellena el folio
    ''' </summary>
    ''' <param name="codigoFolio">Folio a rellenar</param>
    ''' <param name="prefijo">Prefijo</param>
    ''' <param name="folio">El folio a rellenar</param>
    ''' <returns>folio</returns>
    Public Function RellenaFolio(ByVal codigoFolio As Short, ByVal prefijo As String, ByVal folio As String) As String
        Try
            ' An empty folio is treated as "0", which pads to all zeros.
            If folio = "" Then
                folio = "0"
            End If
            If folio.Trim.Length = 1 Then
                If Not IsNumeric(folio) Then
                    ' A lone non-digit such as "A" becomes "A0", so the read from position 2 below
                    ' still finds a digit.
                    folio = folio & "0"
                End If
            End If
            Dim Tipo As String = Mid(folio, 1, 1)
            Dim Numero As Integer
            ' A leading non-digit is treated as a type letter and skipped. It is not kept in the
            ' result, because prefijo takes its place.
            If Not IsNumeric(Tipo) Then
                Numero = Microsoft.VisualBasic.Mid(folio, 2, 9)
            Else
                ' At most 9 digits are read, so the value stays below 1,000,000,000 and fits in an
                ' Integer. Any non-digit in them makes the conversion throw.
                Numero = Microsoft.VisualBasic.Mid(folio, 1, 9)

            End If
            ' For example, prefijo "F" with folio "A123" gives "F000000123".
            Return prefijo & Microsoft.VisualBasic.Right("000000000" & Numero, 9)
        Catch ex As Exception
            Throw New Exception("Error al tratar de rellenar el folio", ex)
        End Try
    End Function
    ''' <summary>
    ''' Actualiza consecutivo
    ''' </summary>
    ''' <param name="codigoFolio">Codigo Folio</param>
    ''' <param name="Consecutivo">Consecutivo del folio a actualizar</param>
    ''' <param name="Opcion">Tipo de opcion</param>
    Public Sub ActualizaConsecutivo(ByVal codigoFolio As Short, ByVal Consecutivo As Integer, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upMFolios"

                    With .Parameters

                        .Add("@codigoFolio", SqlDbType.SmallInt).Value = codigoFolio
                        .Add("@descripcionFolio", SqlDbType.VarChar, 20).Value = ""
                        ' Only the code, the consecutive and the option carry values. The
                        ' description and prefix go as empty strings.
                        .Add("@prefijoFolio", SqlDbType.VarChar).Value = ""
                        .Add("@consecutivo", SqlDbType.Int).Value = Consecutivo
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                lcnConexion.ExecSPNonQuery()
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el consecutivo", ex)
        End Try
    End Sub

#End Region
#Region "Enumeraciones"
    Enum Consulta As Integer
        Catalogo = 1
        Reporte = 2
    End Enum
#End Region
End Class
