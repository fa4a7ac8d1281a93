Imports Torvavan.TI

Public Class UsuariosRoles
  Inherits ProyectoBase.ClaseBase

#Region "Declaraciones"

  Private Const lcCarTrue As String = "T"
  Private Const lcCarFalse As String = "F"

  Private Const lcEstatusActivo As String = "Activo"
  Private Const lcEstatusInactivo As String = "Inactivo"

  Private Const lcDescSi As String = "Sí"
  Private Const lcDescNo As String = "No"

  Private lCifraDecifra As CalleRo.DataCripto

  Friend ldtUserRol As CalleRo.UsuarioRolDS.UsuariosDataTable

  Private ldtListado As New CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
#End Region

#Region "Constructor"
  Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
    MyBase.New(cn)

    Try
      lCifraDecifra = New CalleRo.DataCripto("torvavan")

      ldtUserRol = New CalleRo.UsuarioRolDS.UsuariosDataTable
    Catch ex As Exception
      Throw New Exception("Error al tratar de instanciar la clase de usuarios", ex)
    End Try
  End Sub
#End Region

#Region "Metodos"

#Region "Metodos privados"

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Function ArmaCadena(ByVal Value As Object, ByVal Tamaño As Int16) As String
    Try
      Dim lcValue As String = Value.ToString()
      Dim lcEspacios As New System.Text.StringBuilder
      Dim lcEspaciosStr As String = ""
      Dim lTamaño As Int16 = Tamaño

      If TypeOf Value Is Byte Or TypeOf Value Is Int16 Or TypeOf Value Is Int64 Then
        lcValue = Value.ToString()
      ElseIf TypeOf Value Is DateTime Or TypeOf Value Is Date Then
        lTamaño = 8
        With CDate(Value)
          lcValue = (.Year.ToString() & "00".Substring(0, 2 - .Month.ToString().Length) & CStr(.Month) & "00".Substring(0, 2 - .Day.ToString().Length) & CStr(.Day))
        End With
      ElseIf TypeOf Value Is Boolean Then
        lTamaño = 1
        If CType(Value, Boolean) = True Then
          lcValue = lcCarTrue
        Else
          lcValue = lcCarFalse
        End If
      End If

      lcEspacios.Append(" "c, lTamaño)

      lcEspaciosStr = lcEspacios.ToString()

      Dim lcCadena As String = lcValue & lcEspaciosStr.Substring(0, lTamaño - lcValue.Length)

      ArmaCadena = lcCadena
    Catch ex As Exception
      Throw New Exception("Error al tratar de armar la cadena.", ex)
    End Try
  End Function

  Private Function traeDatos(ByVal sIDUsuario As String, _
               ByVal sLogIn As String, _
               ByVal sPassword As String, _
               ByVal IDAplicacion As Integer, _
               ByRef dt As DataTable, _
               ByVal Consulta As uNoConsulta, _
               ByRef ds As DataSet) As System.Data.DataTable
    Try
      Dim lds As New CalleRo.UsuarioRolDS

      With lcnConexion
        With .Command
          .CommandText = "dbo.upCUsuariosRoles"
          .CommandType = CommandType.StoredProcedure

          With .Parameters
            .Clear()
            .Add("@IDUsuario", SqlDbType.Char, 5).Value = sIDUsuario
            .Add("@LogIn", SqlDbType.Char, 50).Value = sLogIn
            .Add("@Password", SqlDbType.Char, 50).Value = sPassword
            .Add("@ValorRol", SqlDbType.Char, 1).Value = lCifraDecifra.Cifrar(ArmaCadena(True, 0))
            .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
            .Add("@nConsulta", SqlDbType.TinyInt).Value = Consulta
          End With
        End With

        Select Case Consulta
          Case uNoConsulta.vCatalogo, uNoConsulta.vConsRapid, uNoConsulta.vUsuariosAsignados, uNoConsulta.vUsrXLogInPassword, uNoConsulta.vConsSoloUsuarios, uNoConsulta.vConsSoloRoles, uNoConsulta.vConsValidaNombre, uNoConsulta.vConsRolesAsignados
            .ExecSPQuery(dt)
          Case uNoConsulta.vDerechos
            .DataAdapter.SelectCommand = .Command

            With .DataAdapter.TableMappings
              .Clear()
              .Add(New System.Data.Common.DataTableMapping("Table", lds.Modulos.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table1", lds.Funciones.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table2", lds.Operaciones.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table3", lds.Campos.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table4", lds.OperacionesCampos.TableName))
            End With

            .ExecSPQuery(ds)
          Case uNoConsulta.vDerechosFull
            .DataAdapter.SelectCommand = .Command

            With .DataAdapter.TableMappings
              .Clear()
              .Add(New System.Data.Common.DataTableMapping("Table", lds.AccesosModulos.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table1", lds.AccesosFunciones.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table2", lds.AccesosOperaciones.TableName))
              .Add(New System.Data.Common.DataTableMapping("Table3", lds.AccesosOperacionesCampos.TableName))
            End With

            .ExecSPQuery(ds)
        End Select
      End With

      traeDatos = dt
    Catch ex As Exception
      Throw New Exception("Error al tratar de hacer la consulta.", ex)
    End Try
  End Function

  Private Overloads Sub afectarBD(ByVal uAccion As uTipoActualizacion)
    Try
      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
      Dim lrwUser_Seg As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaRow
      Dim lcCveUsuario As String
      Dim lcCveUsuarioNew As String = ""
      Dim lnIDUsuario As Integer
      Dim ldtSOUser As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable
      Dim ldtUserConcat As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable

      For Each lrwUser In ldtUserRol.Rows
        With lrwUser
          If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Modified Then
            If .RowState = DataRowState.Added Then

              ldtSOUser = DirectCast(traeDatos( _
                                      0, "", "", 0, _
                                      New CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, _
                                        uNoConsulta.vConsRapid, Nothing), _
                                      CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)
              ldtUserConcat = New CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
              ldtUserConcat = ConsultaDecifrada(ldtSOUser)

              For Each lrwUser_Seg In ldtUserConcat.Rows
                If lrwUser_Seg.IDUsuario > lnIDUsuario Then
                  lnIDUsuario = lrwUser_Seg.IDUsuario
                End If
              Next

              lcCveUsuarioNew = lCifraDecifra.Cifrar(ArmaCadena(lnIDUsuario + 1, ldtUserRol.IDUsuarioColumn.MaxLength))
              lcCveUsuario = .IDUsuario
            Else
              lcCveUsuario = CStr(.Item(ldtUserRol.IDUsuarioColumn.ColumnName, DataRowVersion.Original))
            End If

            If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.Elimina Then
              afectarBD(uTipoActualizacion.Elimina, lcCveUsuario, "", "", "", "", "", "", "", "", "", "", 0)
            Else
              afectarBD(uAccion, _
                          lcCveUsuario, _
                          lcCveUsuarioNew, _
                          .LogIn, _
                          .Password, _
                          .NombUsuario, _
                          .Rol, _
                          .ExpiraPassword, _
                          .FechaExpiracionPassword, _
                          .ExpiraVigencia, _
                          .FechaVigencia, _
                          .Estatus, _
                          lnIDUsuario + 1)
            End If
          End If
        End With
      Next
    Catch ex As Exception
      Throw New Exception("Error al tratar de guardar la información en el catálogo de usuarios/roles.", ex)
    End Try
  End Sub

  Private Overloads Sub afectarBD(ByVal uAccion As uTipoActualizacion, _
                  ByVal IDUsuario As String, _
                  ByVal IDUsuario_New As String, _
                  ByVal LogIn As String, _
                  ByVal Password As String, _
                  ByVal NombUsuario As String, _
                  ByVal Rol As String, _
                  ByVal ExpiraPassword As String, _
                  ByVal FechaExpiracionPassword As String, _
                  ByVal ExpiraVigencia As String, _
                  ByVal FechaVigencia As String, _
                  ByVal Estatus As String, _
                  ByVal id As Integer)
    Try
      Dim lrwRow As CalleRo.UsuarioRolDS.UsuariosRow
      Dim lnRegistros As Integer

      lrwRow = ldtUserRol.FindByIDUsuario(IDUsuario)

      With lcnConexion
        With .Command

          Select Case lrwRow.RowState
            Case DataRowState.Added
              .CommandText = "dbo.upIUsuariosRoles"

              With .Parameters
                .Clear()
                .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario_New
                .Add("@LogIn", SqlDbType.Char, 50).Value = LogIn
                .Add("@Password", SqlDbType.Char, 50).Value = Password
                .Add("@NombUsuario", SqlDbType.Char, 100).Value = NombUsuario
                .Add("@Rol", SqlDbType.Char, 1).Value = Rol
                .Add("@ExpiraPassword", SqlDbType.Char, 1).Value = ExpiraPassword
                .Add("@FechaExpiracionPassword", SqlDbType.Char, 8).Value = FechaExpiracionPassword
                .Add("@ExpiraVigencia", SqlDbType.Char, 1).Value = ExpiraVigencia
                .Add("@FechaVigencia", SqlDbType.Char, 8).Value = FechaVigencia
                .Add("@Estatus", SqlDbType.Char, 1).Value = Estatus
                .Add("@Id", SqlDbType.Int).Value = id
                .Add("@Foto", SqlDbType.Image).Value = DBNull.Value
                .Add("@HuellaDactilar", SqlDbType.VarBinary).Value = DBNull.Value
                .Add("@ImagenHuella", SqlDbType.Image).Value = DBNull.Value

              End With
            Case DataRowState.Modified
              .CommandText = "dbo.upMUsuariosRoles"

              With .Parameters
                .Clear()

                .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                .Add("@LogIn", SqlDbType.Char, 50).Value = LogIn
                .Add("@Password", SqlDbType.Char, 50).Value = Password
                .Add("@NombUsuario", SqlDbType.Char, 100).Value = NombUsuario
                .Add("@Rol", SqlDbType.Char, 1).Value = Rol
                .Add("@ExpiraPassword", SqlDbType.Char, 1).Value = ExpiraPassword
                .Add("@FechaExpiracionPassword", SqlDbType.Char, 8).Value = FechaExpiracionPassword
                .Add("@ExpiraVigencia", SqlDbType.Char, 1).Value = ExpiraVigencia
                .Add("@FechaVigencia", SqlDbType.Char, 8).Value = FechaVigencia
                .Add("@Estatus", SqlDbType.Char, 1).Value = Estatus
                .Add("@Foto", SqlDbType.Image).Value = DBNull.Value
                .Add("@HuellaDactilar", SqlDbType.VarBinary).Value = DBNull.Value
                .Add("@ImagenHuella", SqlDbType.Image).Value = DBNull.Value
                .Add("@Opcion", SqlDbType.TinyInt).Value = uOpcionGuardar.vCatalogo
              End With
          End Select

          .CommandType = CommandType.StoredProcedure
        End With

        lnRegistros = lcnConexion.ExecSPNonQuery()

        If uAccion = uTipoActualizacion.Inserta And lrwRow.RowState = DataRowState.Added Then
          lrwRow.IDUsuario = IDUsuario_New
        End If
      End With
    Catch ex As Exception
      Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de usuarios/roles.", ex)
    End Try
  End Sub

  Private Function ConsultaDecifrada(ByVal Value As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable) As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
    Try
      Dim lrwData As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaRow
      Dim lrwDataD As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaRow
      Dim ldtData As New CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable

      For Each lrwData In Value.Rows
        lrwDataD = ldtData.NewRow

        With lrwData
          lrwDataD.IDUsuario = CInt(lCifraDecifra.Decifrar(.IDUsuario).Trim())
          lrwDataD.LogIn = lCifraDecifra.Decifrar(.LogIn).Trim()
          lrwDataD.NombUsuario = lCifraDecifra.Decifrar(.NombUsuario).Trim()
          lrwDataD.Rol = IIf(lCifraDecifra.Decifrar(.Rol) = lcCarTrue, lcDescSi, lcDescNo)

          lrwDataD.Estatus = IIf(lCifraDecifra.Decifrar(.Rol) = lcCarFalse, IIf(lCifraDecifra.Decifrar(.Estatus) = lcCarTrue, lcEstatusActivo, lcEstatusInactivo), "")
          lrwDataD.IDUsuarioCifrado = .IDUsuario
        End With

        ldtData.AddUsuariosConsRapidaDescifradaRow(lrwDataD)
      Next

      Return ldtData
    Catch ex As Exception
      Throw New Exception("Error al tratar de decifrar la informacion consultada.", ex)
    End Try
  End Function

#End Region

#Region "Metodos publicos"

  Public Function FillData(ByVal IDUsuario As Integer) As Boolean
    Try
      If muTipoConsulta = uTipoConsulta.Multiple Then
        Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos.")
      End If

      ldtUserRol = CType(traeDatos( _
                             lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, ldtUserRol.IDUsuarioColumn.MaxLength)), _
                             "", _
                             "", _
                             0, _
                             New CalleRo.UsuarioRolDS.UsuariosDataTable, _
                             uNoConsulta.vCatalogo, _
                             Nothing), _
                            CalleRo.UsuarioRolDS.UsuariosDataTable)

      FillData = ldtUserRol.Rows.Count > 0
    Catch ex As Exception
      Throw New Exception("Error al cargar los datos.", ex)
    End Try
  End Function

  Public Sub FillDataByLogIn(ByVal sLogIn As String, ByVal sPass As String)
    Try
      ldtUserRol = New CalleRo.UsuarioRolDS.UsuariosDataTable
      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

      ldtUserRol = CType(traeDatos( _
                             "", _
                             lCifraDecifra.Cifrar(ArmaCadena(sLogIn, ldtUserRol.LogInColumn.MaxLength)), _
                             lCifraDecifra.Cifrar(ArmaCadena(sPass, ldtUserRol.PasswordColumn.MaxLength)), _
                             0, _
                             New CalleRo.UsuarioRolDS.UsuariosDataTable, _
                             uNoConsulta.vUsrXLogInPassword, _
                             Nothing), _
                            CalleRo.UsuarioRolDS.UsuariosDataTable)

      If ldtUserRol.Rows.Count > 0 Then
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
      End If
    Catch ex As Exception
      Throw New Exception("Error al tratar de recuperar el usuario por LogIn.", ex)
    End Try
  End Sub

  Public Sub FillDataByIDUsuario(ByVal sIDUsuario As String)
    Try
      ldtUserRol = New CalleRo.UsuarioRolDS.UsuariosDataTable
      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

      ldtUserRol = CType(traeDatos( _
                             sIDUsuario, _
                             "", _
                             "", _
                             0, _
                             New CalleRo.UsuarioRolDS.UsuariosDataTable, _
                             uNoConsulta.vCatalogo, _
                             Nothing), _
                            CalleRo.UsuarioRolDS.UsuariosDataTable)

      If ldtUserRol.Rows.Count > 0 Then
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
      End If
    Catch ex As Exception
      Throw New Exception("Error al tratar de recuperar el usuario por LogIn.", ex)
    End Try
  End Sub

  Public Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
    Try
      Dim lbOk As Boolean = True

      If bUsaTransaccionInterna Then lcnConexion.BeginTran()

      afectarBD(uTipoActualizacion.Inserta)

      lbOk = True
      If bUsaTransaccionInterna Then lcnConexion.CommitTran()

      If bUsaTransaccionInterna Then ldtUserRol.AcceptChanges()

      Guardar = lbOk
    Catch ex As Exception
      If bUsaTransaccionInterna Then lcnConexion.RollbackTran()

      Throw New Exception("Error al tratar de guardar el catálogo de usuarios/roles.", ex)
    End Try
  End Function

  Public Function hayDatos() As Boolean
    Try
      Return ldtUserRol.Rows.Count > 0
    Catch ex As Exception
      Throw New Exception("Error al tratar de determinar si el dt tiene registros.", ex)
    End Try
  End Function

  Public Sub AddItem(ByVal IDUsuario As Integer, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal Estatus As String)
    Try
      If muTipoConsulta = uTipoConsulta.Simple AndAlso ldtUserRol.Rows.Count > 0 Then
        Throw New Exception("Solo se puede agregar un solo registro a la vez.")
      End If

      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

      lrwUser = ldtUserRol.NewRow()

      With lrwUser
        .BeginEdit()

        .IDUsuario = lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, ldtUserRol.IDUsuarioColumn.MaxLength))
        .LogIn = lCifraDecifra.Cifrar(ArmaCadena(LogIn, ldtUserRol.LogInColumn.MaxLength))
        .Password = lCifraDecifra.Cifrar(ArmaCadena(Password, ldtUserRol.PasswordColumn.MaxLength))
        .NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(NombUsuario, ldtUserRol.NombUsuarioColumn.MaxLength))

        .Rol = lCifraDecifra.Cifrar(ArmaCadena(Rol, 0))
        .ExpiraPassword = lCifraDecifra.Cifrar(ArmaCadena(ExpiraPassword, 0))
        .FechaExpiracionPassword = lCifraDecifra.Cifrar(ArmaCadena(FechaExpiracionPassword, 0))
        .ExpiraVigencia = lCifraDecifra.Cifrar(ArmaCadena(ExpiraVigencia, 0))
        .FechaVigencia = lCifraDecifra.Cifrar(ArmaCadena(FechaVigencia, 0))

        .Estatus = lCifraDecifra.Cifrar(ArmaCadena(Estatus, ldtUserRol.EstatusColumn.MaxLength))

        .EndEdit()
      End With

      ldtUserRol.AddUsuariosRow(lrwUser)
    Catch ex As Exception
      Throw New Exception("Error al tratar de agregar un elemento a el dt de usuarios/roles", ex)
    End Try
  End Sub

  Public Sub UpdateData(ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal EstatusActivo As Boolean)
    If ldtUserRol.Rows.Count > 1 AndAlso muTipoConsulta = uTipoConsulta.Multiple Then
      Throw New Exception("Debe de especificar la clave del elemento a buscar.")
    End If

    Dim lIDUsuario As Integer

    Try
      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
      lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

      lIDUsuario = CInt(lCifraDecifra.Decifrar(lrwUser.IDUsuario).Trim())
    Catch ex As Exception
      Throw New Exception("Error al trara de actualizar la informacion.", ex)
    End Try

    UpdateData(lIDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia, FechaVigencia, EstatusActivo)
  End Sub

  Friend Sub UpdateData(ByVal IDUsuario As Integer, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal EstatusActivo As Boolean)
    Try
      Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

      If muTipoConsulta = uTipoConsulta.Simple Then
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
      Else
        lrwUser = ldtUserRol.FindByIDUsuario(lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, ldtUserRol.IDUsuarioColumn.MaxLength)))
      End If

      With lrwUser
        .BeginEdit()

        .LogIn = lCifraDecifra.Cifrar(ArmaCadena(LogIn, ldtUserRol.LogInColumn.MaxLength))
        .Password = lCifraDecifra.Cifrar(ArmaCadena(Password, ldtUserRol.PasswordColumn.MaxLength))
        .NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(NombUsuario, ldtUserRol.NombUsuarioColumn.MaxLength))

        .Rol = lCifraDecifra.Cifrar(ArmaCadena(Rol, 0))
        .ExpiraPassword = lCifraDecifra.Cifrar(ArmaCadena(ExpiraPassword, 0))
        .FechaExpiracionPassword = lCifraDecifra.Cifrar(ArmaCadena(FechaExpiracionPassword, 0))
        .ExpiraVigencia = lCifraDecifra.Cifrar(ArmaCadena(ExpiraVigencia, 0))
        .FechaVigencia = lCifraDecifra.Cifrar(ArmaCadena(FechaVigencia, 0))
        .Estatus = lCifraDecifra.Cifrar(ArmaCadena(EstatusActivo, 0))

        .EndEdit()
      End With
    Catch ex As Exception
      Throw New Exception("Error al trara de actualizar la informacion.", ex)
    End Try
  End Sub

  Public Function FillDataListado() As Boolean
    Try
      Dim ldtSO As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable
      Dim ldtP As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
      Dim lrwRow As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaRow

      Dim ldtGetPermisos As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
      Dim lrwGetPermisos As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosRow


      ldtSO = CType(traeDatos( _
                             0, "", "", 0, _
                             New CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, _
                               uNoConsulta.vConsSoloUsuarios, Nothing), _
                             CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)

      ldtListado.Clear()

      ldtP = ConsultaDecifrada(ldtSO)
      lrwRow = ldtP.FindByIDUsuario(1)

      If Not lrwRow Is Nothing Then
        lrwRow.Delete()
        ldtListado.AcceptChanges()
      End If

      For I As Integer = 0 To ldtP.Rows.Count - 1
        lrwRow = ldtP.Item(I)

        ldtGetPermisos = New CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
        TraeUsuariosAsignados(lrwRow.IDUsuarioCifrado, ldtGetPermisos)

        For x As Integer = 0 To ldtGetPermisos.Rows.Count - 1
          lrwGetPermisos = ldtGetPermisos.Item(x)

          If lrwGetPermisos.chk = True Then
            ldtP.Item(I).Rol = lrwGetPermisos.NombUsuario
            Exit For
          End If
        Next

        ldtListado.AddUsuariosConsRapidaDescifradaRow(lrwRow.IDUsuario, lrwRow.LogIn, lrwRow.NombUsuario, lrwRow.Rol, lrwRow.Estatus, lrwRow.IDUsuarioCifrado)
      Next

      ldtListado.AcceptChanges()

      FillDataListado = ldtListado.Rows.Count > 0
    Catch ex As Exception
      Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
    End Try
  End Function

  Public Function FillDataListadoTodos() As Boolean
    Try
      Dim ldtSO As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable
      Dim ldtP As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
      Dim lrwRow As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaRow

      Dim ldtGetPermisos As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
      Dim lrwGetPermisos As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosRow


      ldtSO = CType(traeDatos( _
                             0, "", "", 0, _
                             New CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, _
                               uNoConsulta.vConsSoloUsuarios, Nothing), _
                             CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)

      ldtListado.Clear()

      ldtP = ConsultaDecifrada(ldtSO)

      For I As Integer = 0 To ldtP.Rows.Count - 1
        lrwRow = ldtP.Item(I)

        ldtGetPermisos = New CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
        TraeUsuariosAsignados(lrwRow.IDUsuarioCifrado, ldtGetPermisos)

        For x As Integer = 0 To ldtGetPermisos.Rows.Count - 1
          lrwGetPermisos = ldtGetPermisos.Item(x)

          If lrwGetPermisos.chk = True Then
            ldtP.Item(I).Rol = lrwGetPermisos.NombUsuario
            Exit For
          End If
        Next

        ldtListado.AddUsuariosConsRapidaDescifradaRow(lrwRow.IDUsuario, lrwRow.LogIn, lrwRow.NombUsuario, lrwRow.Rol, lrwRow.Estatus, lrwRow.IDUsuarioCifrado)
      Next

      ldtListado.AcceptChanges()

      FillDataListadoTodos = ldtListado.Rows.Count > 0
    Catch ex As Exception
      Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
    End Try
  End Function

  Public Sub TraeUsuariosAsignados(ByVal IDUsuarioCifrado As String, ByRef dtd As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable)
    Try
      Dim ldtU As New CalleRo.UsuarioRolDS.UsuariosAsignadosCifradosDataTable
      Dim lrwU As CalleRo.UsuarioRolDS.UsuariosAsignadosCifradosRow
      Dim lrwUdecifrado As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosRow

      ldtU = CType(traeDatos(IDUsuarioCifrado, "", "", 0, ldtU, uNoConsulta.vUsuariosAsignados, Nothing), CalleRo.UsuarioRolDS.UsuariosAsignadosCifradosDataTable)

      dtd.Rows.Clear()

      For Each lrwU In ldtU
        lrwUdecifrado = CType(dtd.NewRow(), CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosRow)

        lrwUdecifrado.IDUsuario = CInt(lCifraDecifra.Decifrar(lrwU.IDUsuario).Trim())
        lrwUdecifrado.IDUsuarioCifrado = lrwU.IDUsuario
        lrwUdecifrado.chk = lrwU.chk
        lrwUdecifrado.LogIn = lCifraDecifra.Decifrar(lrwU.LogIn).Trim()
        lrwUdecifrado.NombUsuario = lCifraDecifra.Decifrar(lrwU.NombUsuario).Trim()

        dtd.AddUsuariosAsignadosDecifradosRow(lrwUdecifrado)
      Next

    Catch ex As Exception
      Throw New Exception("Error al tratar de consultar los usuarios/roles asignados.", ex)
    End Try
  End Sub

  Public Sub limpiarDatos()
    Try
      ldtUserRol.Clear()
      ldtListado.Clear()
    Catch ex As Exception
      Throw New Exception("Error al limpiar los datos del objeto", ex)
    End Try
  End Sub

  Public Sub GuardarUsuariosAsignados(ByVal dtAsignados As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable, ByVal bUsaTransaccionInterna As Boolean)
    Try
      Dim lrwAsig As CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosRow

      Dim lrwRol As CalleRo.UsuarioRolDS.UsuariosRow
      lrwRol = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

      If bUsaTransaccionInterna Then lcnConexion.BeginTran()

      For Each lrwAsig In dtAsignados
        With lcnConexion
          With .Command
            .CommandText = "dbo.upPAsignaUsuarios"
            .CommandType = CommandType.StoredProcedure

            With .Parameters
              .Clear()

              .Add("@IDUsuario", SqlDbType.Char, 5).Value = lrwRol.IDUsuario
              .Add("@Seg_IDUsuario", SqlDbType.Char, 5).Value = lrwAsig.IDUsuarioCifrado
              .Add("@CabeceroEsRol", SqlDbType.Bit).Value = (lCifraDecifra.Decifrar(lrwRol.Rol) = "T")
              .Add("@Pertenece", SqlDbType.Bit).Value = lrwAsig.chk
            End With
          End With

          .ExecSPNonQuery()
        End With
      Next

      If bUsaTransaccionInterna Then lcnConexion.CommitTran()
    Catch ex As Exception
      If bUsaTransaccionInterna Then lcnConexion.RollbackTran()

      Throw New Exception("Problemas al intentar guardar los usuarios/roles asignados.", ex)
    End Try
  End Sub

  Public Function FillDataRolesAsignados() As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
    Try
      Dim ldtSA As CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable
      Dim lrwRol As CalleRo.UsuarioRolDS.UsuariosRow

      lrwRol = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

      ldtSA = CType(traeDatos(lrwRol.IDUsuario, "", "", 0, _
                              New CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, _
                              uNoConsulta.vUsuariosAsignados, Nothing), _
                    CalleRo.UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)

      Return ConsultaDecifrada(ldtSA)
    Catch ex As Exception
      Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
    End Try
  End Function

  Public Function BuscaNombre(ByVal nIDUsuario As Int64, ByVal sLogIn As String) As Int64
    Try
      Dim ldtRol As New CalleRo.UsuarioRolDS.UsuariosDataTable
      Dim lrwRol As CalleRo.UsuarioRolDS.UsuariosRow

      ldtRol = CType(traeDatos( _
                            lCifraDecifra.Cifrar(ArmaCadena(nIDUsuario.ToString(), ldtUserRol.IDUsuarioColumn.MaxLength)), _
                              lCifraDecifra.Cifrar(ArmaCadena(sLogIn, ldtUserRol.LogInColumn.MaxLength)), _
                              "", _
                              0, _
                              New CalleRo.UsuarioRolDS.UsuariosDataTable, _
                              uNoConsulta.vConsValidaNombre, _
                              Nothing), _
                     CalleRo.UsuarioRolDS.UsuariosDataTable)

      If ldtRol.Rows.Count > 0 Then
        lrwRol = CType(ldtRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
        Return CInt(lCifraDecifra.Decifrar(lrwRol.IDUsuario).Trim())
      End If
    Catch ex As Exception
      Throw New Exception("Error al tratar de cargar los datos.", ex)
    End Try
  End Function

#End Region

#End Region

#Region "Propiedades"

  Public Property IDUsuario() As Integer
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If


        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return CInt(lCifraDecifra.Decifrar(lrwUser.IDUsuario).Trim())
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Integer)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.IDUsuario = lCifraDecifra.Cifrar(ArmaCadena(Value, ldtUserRol.IDUsuarioColumn.MaxLength))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Public ReadOnly Property IDUsuarioCifrado() As String
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If


        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lrwUser.IDUsuario
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
  End Property

  Public Property LogIn() As String
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.LogIn).Trim()
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As String)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.LogIn = lCifraDecifra.Cifrar(ArmaCadena(Value, ldtUserRol.LogInColumn.MaxLength))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Public ReadOnly Property LogInCifrado() As String
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lrwUser.LogIn
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
  End Property

  Public Property Password() As String
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.Password).Trim()
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As String)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.Password = lCifraDecifra.Cifrar(ArmaCadena(Value, ldtUserRol.PasswordColumn.MaxLength))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Public Property NombUsuario() As String
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.NombUsuario).Trim()
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As String)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(Value, ldtUserRol.NombUsuarioColumn.MaxLength))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Friend Property Rol() As Boolean
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.Rol) = lcCarTrue
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Boolean)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.Rol = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Friend Property ExpiraPassword() As Boolean
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.ExpiraPassword) = lcCarTrue
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Boolean)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.ExpiraPassword = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Friend Property FechaExpiracionPassword() As Date
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        Dim lsFecha As String

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
        lsFecha = lCifraDecifra.Decifrar(lrwUser.FechaExpiracionPassword)

        Dim ldtFecha As New Date(CInt(lsFecha.Substring(0, 4)), _
                                  CInt(lsFecha.Substring(4, 2)), _
                                  CInt(lsFecha.Substring(6, 2)))

        Return ldtFecha
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Date)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.FechaExpiracionPassword = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Friend Property ExpiraVigencia() As Boolean
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.ExpiraVigencia) = lcCarTrue
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Boolean)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.ExpiraVigencia = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Friend Property FechaVigencia() As Date
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        Dim lsFecha As String

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)
        lsFecha = lCifraDecifra.Decifrar(lrwUser.FechaVigencia)

        Dim ldtFecha As New Date(CInt(lsFecha.Substring(0, 4)), _
                                  CInt(lsFecha.Substring(4, 2)), _
                                  CInt(lsFecha.Substring(6, 2)))

        Return ldtFecha
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Date)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.FechaVigencia = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Public Property EstatusActivo() As Boolean
    Get
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow

        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        Return lCifraDecifra.Decifrar(lrwUser.Estatus) = lcCarTrue
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As Boolean)
      Try
        If ldtUserRol.Rows.Count > 1 Then
          Throw New Exception("Debe de indicar el ID del registro.")
        End If

        Dim lrwUser As CalleRo.UsuarioRolDS.UsuariosRow
        lrwUser = CType(ldtUserRol.Rows(0), CalleRo.UsuarioRolDS.UsuariosRow)

        lrwUser.Estatus = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

  Public Property prListadoDT() As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
    Get
      Try
        Return ldtListado
      Catch ex As Exception
        Throw New Exception("Error al tratar de leer la propiedad.", ex)
      End Try
    End Get
    Set(ByVal Value As CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable)
      Try
        ldtListado = Value
      Catch ex As Exception
        Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
      End Try
    End Set
  End Property

#End Region

#Region "Enumeraciones"

  Friend Enum uNoConsulta As Integer
    vCatalogo = 1
    vConsRapid = 2
    vUsuariosAsignados = 3
    vDerechos = 4
    vUsrXLogInPassword = 5
    vDerechosFull = 6
    vConsSoloUsuarios = 7
    vConsSoloRoles = 8
    vConsValidaNombre = 9
    vConsRolesAsignados = 10
  End Enum

  Friend Enum uOpcionGuardar As Integer
    vCatalogo = 1
    vCambioPassword = 2
  End Enum

#End Region

End Class
