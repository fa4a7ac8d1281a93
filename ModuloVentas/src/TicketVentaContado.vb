Imports System.Net.Mail
Imports Torvavan.ConexionSQL
Imports ModuloCatalogos
Imports ModuloCatalogos.Globales
Imports ModuloInventarios
Imports ModuloVentas.ImpresionTicketsDS

Public Class TicketVentaContado
  Inherits ProyectoBase.ClaseBase

#Region " Miembros Privados Y Publicos "
  ''' <summary>
  ''' Values 1 and 2 are fixed explicitly, so code that stores or compares the integer values stays
  ''' stable if members are reordered.
  ''' </summary>
  Friend Enum Consulta As Integer
    Catalogo = 1
    Reporte = 2
  End Enum
#End Region

#Region " Propiedades "
  ''' <summary>
  ''' The three typed tables are created empty in the constructor and stay public, so callers can
  ''' fill them directly or pass them to the FillData, RemoveData and TraeDatos overloads.
  ''' </summary>
  Public pdtEncabezado As EncabezadoDTDataTable
  Public pdtDetalle As DetalleDTDataTable
  Public pdtTotales As TotalesDTDataTable
#End Region

#Region " Metodos "

  'Constructor de la clase
  Public Sub New(ByVal cn As Conexion)

    ' The base class receives the connection first, and the TraeDatos methods later use it through
    ' lcnConexion.
    MyBase.New(cn)

    Try

      Me.pdtEncabezado = New EncabezadoDTDataTable
      Me.pdtDetalle = New DetalleDTDataTable
      Me.pdtTotales = New TotalesDTDataTable
      ' New instances start in catalog query mode until a caller changes it.
      Me.muTipoConsulta = uTipoConsulta.Catalogo

    Catch ex As Exception
      Throw New Exception("Error al tratar de instanciar la clase TicketVentaContado", ex)
    End Try

  End Sub

  'Llena el dataTable
  Public Sub FillData(ByVal dtEncabezado As EncabezadoDTDataTable, ByVal tipoTicket As String, ByVal etiqueta As String,
                      ByVal formula As String, ByVal columna As Short, ByVal saltos As Short, ByVal seccion As String)

    Try
      dtEncabezado.AddEncabezadoDTRow(tipoTicket, etiqueta, formula, columna, saltos, seccion)
      ' AcceptChanges marks the new row Unchanged instead of Added, so the table holds no pending
      ' insert afterwards.
      dtEncabezado.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de cargar los datos", ex)
    End Try

  End Sub

  'Llena el dataTable
  Public Sub FillData(ByVal dtDetalle As DetalleDTDataTable, ByVal tipoTicket As String, ByVal etiqueta As String,
                      ByVal formula As String, ByVal columna As Short, ByVal saltos As Short, ByVal seccion As String)

    Try
      dtDetalle.AddDetalleDTRow(tipoTicket, etiqueta, formula, columna, saltos, seccion)
      dtDetalle.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de cargar los datos", ex)
    End Try

  End Sub

  'Llena el dataTable
  Public Sub FillData(ByVal dtTotales As TotalesDTDataTable, ByVal tipoTicket As String, ByVal etiqueta As String,
                      ByVal formula As String, ByVal columna As Short, ByVal saltos As Short, ByVal seccion As String)

    Try
      dtTotales.AddTotalesDTRow(tipoTicket, etiqueta, formula, columna, saltos, seccion)
      dtTotales.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de insertar los datos", ex)
    End Try

  End Sub

  'Remueve un registro del dataTable
  Public Sub RemoveData(ByVal dtEncabezado As EncabezadoDTDataTable, ByVal renglon As Integer)

    Try
      ' The renglon argument is a zero-based position, not a key. An index outside the row count
      ' throws, and that exception is wrapped below.
      dtEncabezado.Rows(renglon).Delete()
      ' Delete only marks the row, and AcceptChanges then removes it physically. With three rows,
      ' removing position 1 leaves two rows at positions 0 and 1, so stored indexes shift.
      dtEncabezado.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de borrar los datos", ex)
    End Try

  End Sub

  'Remueve un registro del dataTable
  Public Sub RemoveData(ByVal dtDetalle As DetalleDTDataTable, ByVal renglon As Integer)

    Try
      dtDetalle.Rows(renglon).Delete()
      dtDetalle.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de borrar los datos", ex)
    End Try

  End Sub

  'Remueve un registro del dataTable
  Public Sub RemoveData(ByVal dtTotales As TotalesDTDataTable, ByVal renglon As Integer)

    Try
      dtTotales.Rows(renglon).Delete()
      dtTotales.AcceptChanges()
    Catch ex As Exception
      Throw New Exception("Error al tratar de borrar los datos", ex)
    End Try

  End Sub

  'Limpia los datos del DataTable
  Public Sub LimpiarDatos()

    Try

      ' Only the header table is reset here. It is recreated if it was set to Nothing, so later
      ' calls always find an instance.
      If Not (Me.pdtEncabezado Is Nothing) Then
        Me.pdtEncabezado.Rows.Clear()
      Else
        Me.pdtEncabezado = New EncabezadoDTDataTable
      End If

    Catch ex As Exception
      Throw New Exception("Error al limpiar los datos del objeto", ex)
    End Try

  End Sub
  Public Function HayDatos(ByVal dtEncabezado As EncabezadoDTDataTable, ByVal dtDetalle As DetalleDTDataTable,
                           ByVal dttotales As TotalesDTDataTable) As Boolean

    Try

      ' And evaluates all three counts, so a Nothing table throws even when another count is zero.
      ' Counts of 2, 0 and 5 skip the Return, and the function ends with its default value False.
      If dtEncabezado.Rows.Count > 0 And dtDetalle.Rows.Count > 0 And dttotales.Rows.Count > 0 Then
        Return True
      End If

    Catch ex As Exception
      Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
    End Try

  End Function

  Public Function TraeDatosColumnas(tipoTicket As String, seccion As String) As DataTable
    Try
      ' A new untyped table is filled on each call, so the result takes whatever columns the
      ' procedure returns.
      Dim dtGeneral As New DataTable

      ' All queries share the connection's single command object, so its text, type and parameters
      ' are set again on every call.
      With Me.lcnConexion.Command
        .CommandText = "dbo.upCImpresionTickets"
        .CommandType = CommandType.StoredProcedure
        With .Parameters
          ' Clearing first stops parameters from an earlier call on the shared command from piling
          ' up.
          .Clear()
          .Add("@seccion", SqlDbType.Char).Value = seccion
          .Add("@tipoTicket", SqlDbType.Char).Value = tipoTicket
        End With

        Me.lcnConexion.ExecSPQuery(dtGeneral, True, SchemaType.Source, True)
      End With

      Return dtGeneral
    Catch ex As Exception
      Throw New Exception("Error al tratar de consultar la columna", ex)
    End Try
  End Function

  'Público que trae los datos
  Public Function TraeDatosEncabezado(ByVal consultar As uTipoConsulta, ByVal tipoTicket As String, ByVal seccion As String, ByVal dtEncabezado As EncabezadoDTDataTable) As EncabezadoDTDataTable
    Try
      With Me.lcnConexion.Command
        .CommandText = "dbo.upCImpresionTickets"
        .CommandType = CommandType.StoredProcedure
        With .Parameters
          .Clear()
          .Add("@seccion", SqlDbType.Char).Value = seccion
          .Add("@tipoTicket", SqlDbType.Char).Value = tipoTicket
        End With

        ' The caller's typed table is filled and the same instance is returned, so the argument
        ' and the return value are one object.
        Me.lcnConexion.ExecSPQuery(dtEncabezado, True, SchemaType.Source, True)

        ' These lines run after the fill and relax the typed schema. Callers can then edit
        ' tipoTicket and renglon and add rows without columna or saltos.
        dtEncabezado.tipoTicketColumn.ReadOnly = False
        dtEncabezado.renglonColumn.ReadOnly = False
        dtEncabezado.columnaColumn.AllowDBNull = True
        dtEncabezado.saltosColumn.AllowDBNull = True

        Return dtEncabezado
      End With
    Catch ex As Exception
      Throw New Exception("Error al tratar de consultar los datos", ex)
    End Try
  End Function

  'Público que trae los datos
  Public Function TraeDatosDetalle(ByVal consultar As uTipoConsulta, ByVal tipoTicket As String, ByVal seccion As String, ByVal dtDetalle As DetalleDTDataTable) As DetalleDTDataTable
    Try
      With Me.lcnConexion.Command
        .CommandText = "dbo.upCImpresionTickets"
        .CommandType = CommandType.StoredProcedure
        With .Parameters
          .Clear()
          .Add("@seccion", SqlDbType.Char).Value = seccion
          .Add("@tipoTicket", SqlDbType.Char).Value = tipoTicket
        End With

        Me.lcnConexion.ExecSPQuery(dtDetalle, True, SchemaType.Source, True)

        ' This is the same schema relaxation as in the header query, applied to the detail table
        ' after it is filled.
        dtDetalle.tipoTicketColumn.ReadOnly = False
        dtDetalle.renglonColumn.ReadOnly = False
        dtDetalle.columnaColumn.AllowDBNull = True
        dtDetalle.saltosColumn.AllowDBNull = True

        Return dtDetalle
      End With
    Catch ex As Exception
      Throw New Exception("Error al tratar de consultar los datos", ex)
    End Try
  End Function

  'Público que trae los datos
  Public Function TraeDatosTotales(ByVal consultar As uTipoConsulta, ByVal tipoTicket As String, ByVal seccion As String, ByVal dtTotales As TotalesDTDataTable) As TotalesDTDataTable
    Try
      With Me.lcnConexion.Command
        .CommandText = "dbo.upCImpresionTickets"
        .CommandType = CommandType.StoredProcedure
        With .Parameters
          .Clear()
          .Add("seccion", SqlDbType.Char).Value = seccion
          .Add("@tipoTicket", SqlDbType.Char).Value = tipoTicket
        End With

        Me.lcnConexion.ExecSPQuery(dtTotales, True, SchemaType.Source, True)

        ' This is the same schema relaxation, applied to the totals table after it is filled.
        dtTotales.tipoTicketColumn.ReadOnly = False
        dtTotales.renglonColumn.ReadOnly = False
        dtTotales.columnaColumn.AllowDBNull = True
        dtTotales.saltosColumn.AllowDBNull = True

        Return dtTotales
      End With
    Catch ex As Exception
      Throw New Exception("Error al tratar de consultar los datos", ex)
    End Try
  End Function

  Private Function ValidaInfoAntesGuardar() As Boolean
    Try

      For Each r As EncabezadoDTRow In pdtEncabezado.Rows
        ' AndAlso skips rows still marked Deleted before their fields are read, because reading
        ' fields of a deleted row throws. A row with renglon 0 and columna 0 fails validation,
        ' while renglon 1 and columna 0 passes.
        If r.RowState <> DataRowState.Deleted AndAlso (r.renglon = 0 And r.columna = 0) Then
          Return False
        End If
      Next

      ' When no row fails the check, the result depends on whether the table has any rows at all,
      ' so an empty header table returns False.
      Return pdtEncabezado.Rows.Count > 0

    Catch ex As Exception
      Throw New Exception("Error al tratar de validar los datos", ex)
    End Try

  End Function


#End Region

End Class
