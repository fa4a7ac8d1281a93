Public Class OperacionCampo
    Inherits Campos

#Region " Campos privados "

    ''' <summary>
    ''' One operation per instance: every field row is saved under this single value, and
    ''' AddItem overwrites it, so the last IDOperacion given wins.
    ''' </summary>
    Private lIDOperacion As Integer

#End Region


#Region " Constructor "
    ''' <summary>
    ''' Always single-record mode.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn, segClaseBase.uTipoConsulta.vUnRegistro)
    End Sub

#End Region ' Constructor

#Region " Propiedades del objeto "

#Region " Propiedades "
    ''' <summary>
    ''' Stored as Integer but exposed as Short; CShort throws above 32767 and the Catch wraps
    ''' it.
    ''' </summary>
    Friend Property IDOperacion() As Short
        Get
            Try
                Return CShort(lIDOperacion)
            Catch exc As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", exc)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                lIDOperacion = Value
            Catch exc As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", exc)
            End Try
        End Set
    End Property

#End Region ' Propiedades 

#End Region ' Propiedades del objeto

#Region " Métodos "

#Region " Métodos privados "

    ''' <summary>
    ''' Same row-state walk as the module catalogue: only Added, Modified or Deleted rows are
    ''' sent. Modified and Deleted rows use the original IDCampo, because a Deleted row cannot
    ''' be read and the key may have been edited.
    ''' </summary>
    Private Sub AfectarBD(ByVal uAccion As segClaseBase.uTipoActualizacion)
        'En esta sobrecarga, iterar en el dt y determinar que registros 
        'se afectaran (eliminar, actualizar, insertar) en la bd
        'con cada registro afectado, llmar a la sobrecarga original
        Dim dr As CamposDS.CampoRow
        Dim lIDCampo As Integer

        Try
            For Each dr In dtCampos.Rows
                With dr
                    If .RowState = DataRowState.Added OrElse _
                        .RowState = DataRowState.Deleted OrElse _
                        .RowState = DataRowState.Modified Then

                        'Solo manda a insertar los registros que se esta afectando
                        'aunque en el dt puedan existir mas registros.
                        If .RowState = DataRowState.Added Then
                            'Si es insert, usa los campos normales por que 
                            'existen en la bd

                            lIDCampo = .IDCampo
                        Else
                            'si es delete o update, se deben de considerar los valores
                            'originales que traía el registro, por que de la has cambiado
                            'el valor del campo key

                            lIDCampo = CInt(.Item(dtCampos.IDCampoColumn.ColumnName, DataRowVersion.Original))
                        End If

                        ' Deleted rows are always sent as deletes; vEliminar turns every
                        ' changed row into a delete.
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            AfectarBD(uTipoActualizacion.vEliminar, lIDOperacion, lIDCampo)
                        Else
                            AfectarBD(uTipoActualizacion.vGuardar, lIDOperacion, lIDCampo)
                        End If
                    End If

                End With

            Next

        Catch exc As Exception
            Throw New Exception("Error al tratar de guardar la información.", exc)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As segClaseBase.uTipoActualizacion, ByVal IDOperacion As Integer, _
        ByVal IDCampo _
        As Integer)
        'Esta sobre carga es la que inserta/actualy/elimina de la bd           
        Dim lCommand As System.Data.SqlClient.SqlCommand
        Dim lRegAfectados As Integer
        Try

            With lcnConexion
                lCommand = .Command
                lCommand.CommandText = "upPAsignarOperacionCampo"
                lCommand.CommandType = CommandType.StoredProcedure

                With lCommand.Parameters
                    ' The shared Command is reused, so earlier parameters must be removed
                    ' first.
                    .Clear()
                    .Add("@IDOperacion", SqlDbType.Int).Value = IDOperacion
                    .Add("@IDCampo", SqlDbType.Int).Value = IDCampo
                    ' vEliminar removes the link; vGuardar makes it.
                    .Add("@Accion", SqlDbType.TinyInt).Value = uAccion
                End With

                lRegAfectados = lcnConexion.ExecSPNonQuery()
            End With

        Catch exc As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la tabla.", exc)
        End Try
    End Sub

#End Region ' Métodos privados


#Region " Métodos sobrecargados "

    Friend Overrides Sub LimpiarDatos()

        Try
            MyBase.LimpiarDatos()
            ' Nothing assigned to an Integer gives 0.
            lIDOperacion = Nothing
        Catch exc As Exception
            Throw New Exception("Error al limpiar los datos del objeto.", exc)
        End Try
    End Sub

#End Region ' Métodos sobrecargados

#Region " Métodos públicos "

    ''' <summary>
    ''' The field row is added with an empty name, since only its ID is sent to the database.
    ''' </summary>
    Friend Overloads Sub AddItem(ByVal IDOperacion As Integer, ByVal IDCampo As Integer)
        Try
            AddItem(IDCampo, "")
            lIDOperacion = IDOperacion

        Catch exc As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt.", exc)
        End Try
    End Sub

#End Region ' Métodos públicos

    ''' <summary>
    ''' No validation runs before saving. The internal transaction is used only when requested;
    ''' otherwise the caller owns it.
    ''' </summary>
    Friend Overrides Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        'La acción se hace en una sobrecarga del mismo nombre
        'esta solo lanza transacciones y llama al método principal

        Try
            Guardar = True
            If bUsaTransaccionInterna Then lcnConexion.BeginTran()
            AfectarBD(uTipoActualizacion.vGuardar)
            Guardar = True
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()

        Catch exc As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar.", exc)
        End Try
    End Function

#End Region ' Métodos

End Class ' OperacionCampo
