Imports C1.Win.C1TrueDBGrid

Public Class UsuariosRoles
    Inherits segClaseBase

    Private Const lcCarTrue As String = "T"
    Private Const lcCarFalse As String = "F"

    Private Const lcEstatusActivo As String = "Activo"
    Private Const lcEstatusInactivo As String = "Inactivo"

    Private Const lcDescSi As String = "Sí"
    Private Const lcDescNo As String = "No"

    Friend lPass As String
    Private lCifraDecifra As DataCripto

    Friend ldtUserRol As UsuarioRolDS.UsuariosDataTable

    Private laFotoUser() As Byte
    Private laHuellaUser() As Byte
    Private laImagenHuella() As Byte

    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal Pass As String)
        Me.New(cn, uTipoConsulta.vUnRegistro, Pass)
    End Sub

    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal TipoConsulta As uTipoConsulta, ByVal Pass As String)
        MyBase.New(cn)
        Try
            lCifraDecifra = New DataCripto(Pass)
            ReDim laFotoUser(0)
            lPass = Pass
            muTipoConsulta = TipoConsulta
            LimpiarDatos()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de usuarios/roles.", ex)
        End Try
    End Sub

    Public Property IDUsuario() As Integer
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return CInt(lCifraDecifra.Decifrar(.IDUsuario).Trim)
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).IDUsuario = lCifraDecifra.Cifrar(ArmaCadena(Value, CShort(ldtUserRol.IDUsuarioColumn.MaxLength)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public ReadOnly Property IDUsuarioCifrado() As String
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return .IDUsuario
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    Public Property LogIn() As String
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.LogIn).Trim
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).LogIn = lCifraDecifra.Cifrar(ArmaCadena(Value, CShort(ldtUserRol.LogInColumn.MaxLength)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public ReadOnly Property LogInCifrado() As String
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return .LogIn
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    Friend Property Password() As String
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.Password).Trim
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).Password = lCifraDecifra.Cifrar(ArmaCadena(Value, CShort(ldtUserRol.PasswordColumn.MaxLength)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property NombUsuario() As String
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.NombUsuario).Trim
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(Value, CShort(ldtUserRol.NombUsuarioColumn.MaxLength)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property Rol() As Boolean
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.Rol) = lcCarTrue
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).Rol = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property ExpiraPassword() As Boolean
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.ExpiraPassword) = lcCarTrue
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).ExpiraPassword = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property FechaExpiracionPassword() As Date
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                Dim lcFechaBD As String

                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    lcFechaBD = lCifraDecifra.Decifrar(.FechaExpiracionPassword)
                End With
                Return New Date(CInt(lcFechaBD.Substring(0, 4)), CInt(lcFechaBD.Substring(4, 2)), CInt(lcFechaBD.Substring(6, 2)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Date)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).FechaExpiracionPassword = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property ExpiraVigencia() As Boolean
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.ExpiraVigencia) = lcCarTrue
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).ExpiraVigencia = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property FechaVigencia() As Date
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                Dim lcFechaBD As String

                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    lcFechaBD = lCifraDecifra.Decifrar(.FechaVigencia)
                End With
                Return New Date(CInt(lcFechaBD.Substring(0, 4)), CInt(lcFechaBD.Substring(4, 2)), CInt(lcFechaBD.Substring(6, 2)))
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Date)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).FechaVigencia = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property EstatusActivo() As Boolean
        Get
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")


                With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                    Return lCifraDecifra.Decifrar(.Estatus) = lcCarTrue
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                If ldtUserRol.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")

                CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow).Estatus = lCifraDecifra.Cifrar(ArmaCadena(Value, 0))
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property FotoUsuario() As Byte()
        Get
            Try
                Return laFotoUser
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener la foto del usuario.", ex)
            End Try
        End Get
        Set(ByVal Value() As Byte)
            Try
                laFotoUser = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar la foto del usuario.", ex)
            End Try
        End Set
    End Property

    Friend Property HuellaUsuario() As Byte()
        Get
            Try
                Return laHuellaUser
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener la huella dactilar del usuario.", ex)
            End Try
        End Get
        Set(ByVal Value() As Byte)
            Try
                laHuellaUser = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar la huella dactilar del usuario.", ex)
            End Try
        End Set
    End Property

    Friend Property ImagenHuella() As Byte()
        Get
            Try
                Return laImagenHuella
            Catch ex As Exception
                Throw New Exception("Error al tratar de obtener la imagen de la huella dactilar del usuario.", ex)
            End Try
        End Get
        Set(ByVal Value() As Byte)
            Try
                laImagenHuella = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar la imagen de la huella dactilar del usuario.", ex)
            End Try
        End Set
    End Property

    Public Sub AddItem(ByVal IDUsuario As Integer, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal Estatus As String)
        Dim ldData As UsuarioRolDS.UsuariosRow

        Try
            If muTipoConsulta = uTipoConsulta.vUnRegistro AndAlso ldtUserRol.Rows.Count > 0 Then Throw New Exception("Solo se puede agregar un solo registro a la vez.")

            ldData = CType(ldtUserRol.NewRow, UsuarioRolDS.UsuariosRow)
            With ldData
                .BeginEdit()
                .IDUsuario = lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, CShort(ldtUserRol.IDUsuarioColumn.MaxLength)))
                .LogIn = lCifraDecifra.Cifrar(ArmaCadena(LogIn, CShort(ldtUserRol.LogInColumn.MaxLength)))
                .Password = lCifraDecifra.Cifrar(ArmaCadena(Password, CShort(ldtUserRol.PasswordColumn.MaxLength)))
                .NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(NombUsuario, CShort(ldtUserRol.NombUsuarioColumn.MaxLength)))
                .Rol = lCifraDecifra.Cifrar(ArmaCadena(Rol, 0))
                .ExpiraPassword = lCifraDecifra.Cifrar(ArmaCadena(ExpiraPassword, 0))
                .FechaExpiracionPassword = lCifraDecifra.Cifrar(ArmaCadena(FechaExpiracionPassword, 0))
                .ExpiraVigencia = lCifraDecifra.Cifrar(ArmaCadena(ExpiraVigencia, 0))
                .FechaVigencia = lCifraDecifra.Cifrar(ArmaCadena(FechaVigencia, 0))
                .Estatus = lCifraDecifra.Cifrar(ArmaCadena(Estatus, CShort(ldtUserRol.EstatusColumn.MaxLength)))
                .EndEdit()
            End With
            ldtUserRol.AddUsuariosRow(ldData)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de usuarios/roles", ex)
        End Try
    End Sub


    Public Function ConsultaRapida(ByVal AplicaColor As Boolean, ByVal Color As Color) As Integer
        Try
            Dim dtUsuariosRoles As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable = CType(TraeDatos(CStr(0), "", "", Nothing, New UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, uNoConsulta.vConsRapid, Nothing), UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)

            Dim dtUsuariosRolesDesci As New UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
            dtUsuariosRolesDesci = ConsultaDecifrada(dtUsuariosRoles)

            Dim lConsulta As New genConsultaRapida(dtUsuariosRolesDesci, "Consulta del catálogo de usuarios/roles.", True, True)
            If AplicaColor Then
                lConsulta.prBackColorAlternateRow = Color
            End If

            With lConsulta
                .sbConfigurarColumna(dtUsuariosRolesDesci.IDUsuarioCifradoColumn.ColumnName, "", True, False)
                .sbConfigurarColumna(dtUsuariosRolesDesci.IDUsuarioColumn.ColumnName, "Código", True, False)
                .sbConfigurarColumna(dtUsuariosRolesDesci.LogInColumn.ColumnName, "LogIn", True, True, AlignHorzEnum.Near, AlignVertEnum.Bottom)
                .sbConfigurarColumna(dtUsuariosRolesDesci.NombUsuarioColumn.ColumnName, "Nombre", True, False, AlignHorzEnum.Near, AlignVertEnum.Bottom)
                .sbConfigurarColumna(dtUsuariosRolesDesci.RolColumn.ColumnName, "Rol", True, True, AlignHorzEnum.Near, AlignVertEnum.Bottom)
                .sbConfigurarColumna(dtUsuariosRolesDesci.EstatusColumn.ColumnName, "Estatus", True, True, AlignHorzEnum.Near, AlignVertEnum.Bottom)

                Dim drConsulta As DataRow() = .fnConsultar

                If Not drConsulta Is Nothing Then Return CInt(drConsulta(0).Item(dtUsuariosRolesDesci.IDUsuarioColumn.ColumnName))
                Return 0
            End With

        Catch ex As Exception
            Throw New Exception("Problemas al generar la consulta rapida")
        End Try
    End Function

    Public Function BuscaNombre(ByVal nIDUsuario As Long, ByVal sLogIn As String) As Long
        Try
            Dim dt As New UsuarioRolDS.UsuariosDataTable
            dt = CType(TraeDatos(lCifraDecifra.Cifrar(ArmaCadena(nIDUsuario.ToString, CShort(ldtUserRol.IDUsuarioColumn.MaxLength))), lCifraDecifra.Cifrar(ArmaCadena(sLogIn, CShort(ldtUserRol.LogInColumn.MaxLength))), "", Nothing, New UsuarioRolDS.UsuariosDataTable, uNoConsulta.vConsValidaNombre, Nothing), UsuarioRolDS.UsuariosDataTable)

            If dt.Rows.Count > 0 Then
                Dim drNombre As UsuarioRolDS.UsuariosRow = CType(dt.Rows(0), UsuarioRolDS.UsuariosRow)
                Return CInt(lCifraDecifra.Decifrar(drNombre.IDUsuario).Trim)
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos.", ex)
        End Try
    End Function

    Public Function BuscaElemento(ByRef nIDUsuario As Integer, ByRef sIDUsuarioCifrado As String, ByRef sDesc As String, ByVal bMuestraMsgNoHayDatos As Boolean) As Boolean
        Try
            Dim lBuscaElemento As Boolean = False

            Dim ltbUsuarios As New UsuarioRolDS.UsuariosDataTable
            ltbUsuarios = CType(TraeDatos(lCifraDecifra.Cifrar(ArmaCadena(nIDUsuario.ToString, CShort(ldtUserRol.IDUsuarioColumn.MaxLength))), "", "", Nothing, New UsuarioRolDS.UsuariosDataTable, uNoConsulta.vCatalogo, Nothing), UsuarioRolDS.UsuariosDataTable)

            If ltbUsuarios.Rows.Count > 0 Then
                With CType(ltbUsuarios.Rows(0), UsuarioRolDS.UsuariosRow)
                    sIDUsuarioCifrado = .IDUsuario
                    sDesc = lCifraDecifra.Decifrar(.LogIn).Trim
                    lBuscaElemento = True
                End With
            Else
                If bMuestraMsgNoHayDatos Then MessageBox.Show("No se encontro el grupo solicitado: " & nIDUsuario, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return lBuscaElemento
        Catch ex As Exception
            Throw New Exception("Error al tratar de buscar el elemento.", ex)
        End Try
    End Function

    Public Sub FillData(ByVal IDUsuario As Integer)
        Try
            If muTipoConsulta = uTipoConsulta.vTodosRegistros Then Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos.")
            ldtUserRol = CType(TraeDatos(lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, CShort(ldtUserRol.IDUsuarioColumn.MaxLength))), "", "", Nothing, New UsuarioRolDS.UsuariosDataTable, uNoConsulta.vCatalogo, Nothing), UsuarioRolDS.UsuariosDataTable)
            If ldtUserRol.Rows.Count > 0 Then
                Dim ldrUsuarioRol As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                laFotoUser = TraeDatos_Foto(ldrUsuarioRol.IDUsuario)
                laHuellaUser = TraeDatos_Huella(ldrUsuarioRol.IDUsuario)
                laImagenHuella = TraeDatos_ImagenHuella(ldrUsuarioRol.IDUsuario)
            Else
                ReDim laFotoUser(0)
                ReDim laHuellaUser(0)
                ReDim laImagenHuella(0)
            End If
        Catch ex As Exception
            Throw New Exception("Error al cargar los datos.", ex)
        End Try
    End Sub

    Public Sub FillDataByLogIn(ByVal sLogIn As String, ByVal sPass As String)
        Try
            ldtUserRol = New UsuarioRolDS.UsuariosDataTable
            ldtUserRol = CType(TraeDatos("", lCifraDecifra.Cifrar(ArmaCadena(sLogIn, CShort(ldtUserRol.LogInColumn.MaxLength))), lCifraDecifra.Cifrar(ArmaCadena(sPass, CShort(ldtUserRol.PasswordColumn.MaxLength))), Nothing, New UsuarioRolDS.UsuariosDataTable, uNoConsulta.vUsrXLogInPassword, Nothing), UsuarioRolDS.UsuariosDataTable)
            If ldtUserRol.Rows.Count > 0 Then
                Dim ldrUsuarioRol As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                laFotoUser = TraeDatos_Foto(ldrUsuarioRol.IDUsuario)
            Else
                ReDim laFotoUser(0)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de recuperar el usuario por LogIn.", ex)
        End Try
    End Sub

    Public Sub FillDataByIDUsuario(ByVal sIDUsuario As String)
        Try
            ldtUserRol = New UsuarioRolDS.UsuariosDataTable
            ldtUserRol = CType(TraeDatos(sIDUsuario, "", "", Nothing, New UsuarioRolDS.UsuariosDataTable, uNoConsulta.vCatalogo, Nothing), UsuarioRolDS.UsuariosDataTable)
            If ldtUserRol.Rows.Count > 0 Then
                Dim ldrUsuarioRol As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                laFotoUser = TraeDatos_Foto(ldrUsuarioRol.IDUsuario)
            Else
                ReDim laFotoUser(0)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de recuperar el usuario por LogIn.", ex)
        End Try
    End Sub

    Public Sub TraeUsuariosAsignados(ByRef dtd As UsuarioRolDS.UsuariosAsignadosDecifradosDataTable)
        Try

            Dim ldrUsers As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            Dim dtc As New UsuarioRolDS.UsuariosAsignadosCifradosDataTable
            Dim drc As UsuarioRolDS.UsuariosAsignadosCifradosRow
            Dim drd As UsuarioRolDS.UsuariosAsignadosDecifradosRow

            dtc = CType(TraeDatos(ldrUsers.IDUsuario, "", "", Nothing, dtc, uNoConsulta.vUsuariosAsignados, Nothing), UsuarioRolDS.UsuariosAsignadosCifradosDataTable)
            dtd.Rows.Clear()
            For Each drc In dtc
                drd = CType(dtd.NewRow, UsuarioRolDS.UsuariosAsignadosDecifradosRow)
                drd.IDUsuario = CInt(lCifraDecifra.Decifrar(drc.IDUsuario).Trim)
                drd.IDUsuarioCifrado = drc.IDUsuario
                drd.chk = drc.chk
                drd.LogIn = lCifraDecifra.Decifrar(drc.LogIn).Trim
                drd.NombUsuario = lCifraDecifra.Decifrar(drc.NombUsuario).Trim
                dtd.AddUsuariosAsignadosDecifradosRow(drd)
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los usuarios/roles asignados.", ex)
        End Try
    End Sub

    Public Sub TraeDerechos(ByVal IDAplicacion As Integer, ByRef ds As UsuarioRolDS)
        Try

            Dim ldrUsers As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            TraeDatos(ldrUsers.IDUsuario, "", "", IDAplicacion, Nothing, uNoConsulta.vDerechos, ds)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los derechos del usuarios/rol.", ex)
        End Try
    End Sub

    Public Sub TraeDerechosFull(ByVal IDAplicacion As Integer, ByRef ds As UsuarioRolDS)
        Try

            Dim ldrUsers As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            TraeDatos(ldrUsers.IDUsuario, "", "", IDAplicacion, Nothing, uNoConsulta.vDerechosFull, ds)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los derechos del usuarios/rol.", ex)
        End Try
    End Sub

    Public Function FillDataSoloUsuarios(ByRef dt As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable) As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Try
            Dim dtc As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable = CType(TraeDatos(CStr(0), "", "", Nothing, New UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, uNoConsulta.vConsSoloUsuarios, Nothing), UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)
            dt = ConsultaDecifrada(dtc)
            Return dt
        Catch ex As Exception
            Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
        End Try
    End Function

    Public Function FillDataSoloRoles(ByRef dt As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable) As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Try
            Dim dtc As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable = CType(TraeDatos(CStr(0), "", "", Nothing, New UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, uNoConsulta.vConsSoloRoles, Nothing), UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)
            dt = ConsultaDecifrada(dtc)
            Return dt
        Catch ex As Exception
            Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
        End Try
    End Function

    Public Function FillDataRolesAsignados() As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Dim dtc As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable
        Try
            Dim dr As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            dtc = CType(TraeDatos(dr.IDUsuario, "", "", Nothing, New UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, uNoConsulta.vConsRolesAsignados, Nothing), UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)
            Return ConsultaDecifrada(dtc)
        Catch ex As Exception
            Throw New Exception("Error al tratar de ejecutar la consulta.", ex)
        End Try
    End Function

    Friend Function Guardar(ByVal bUsaTransaccionInterna As Boolean, ByVal Foto() As Byte, ByVal HuellaDactilar() As Byte, ByVal TamañoHuella As Short, ByVal ImagenHuella() As Byte) As Boolean
        Dim lRsp As Boolean = False
        Try
            If ValidaInfoAntesGuardar() Then
                If bUsaTransaccionInterna Then lcnConexion.BeginTran()

                AfectarBD(uTipoActualizacion.vGuardar, Foto, HuellaDactilar, TamañoHuella, ImagenHuella)

                lRsp = True
            End If
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
            Return lRsp
        Catch ex As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de usuarios/roles.", ex)
        End Try
    End Function

    Friend Sub GuardarUsuariosAsignados(ByVal dtAsignados As UsuarioRolDS.UsuariosAsignadosDecifradosDataTable, ByVal bUsaTransaccionInterna As Boolean)
        Try
            Dim Usuario As UsuarioRolDS.UsuariosAsignadosDecifradosRow
            Dim drApoyo As UsuarioRolDS.UsuariosAsignadosDecifradosRow
            Dim lComando As New SqlClient.SqlCommand
            Dim ldtUsuarios As New UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            For Each Usuario In dtAsignados
                drApoyo = CType(ldtUsuarios.NewRow, UsuarioRolDS.UsuariosAsignadosDecifradosRow)
                drApoyo.IDUsuario = Usuario.IDUsuario
                drApoyo.IDUsuarioCifrado = Usuario.IDUsuarioCifrado
                drApoyo.chk = Usuario.chk
                ldtUsuarios.AddUsuariosAsignadosDecifradosRow(drApoyo)
            Next
            Dim drUsuarios As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            With lComando
                With .Parameters
                    .Clear()
                    .Add("@IDUsuario", SqlDbType.Char, 5).Value = drUsuarios.IDUsuario
                    .Add("@Seg_IDUsuario", SqlDbType.Char, 5).SourceColumn = ldtUsuarios.IDUsuarioCifradoColumn.ColumnName
                    .Add("@CabeceroEsRol", SqlDbType.Bit).Value = lCifraDecifra.Decifrar(drUsuarios.Rol) = lcCarTrue
                    .Add("@Pertenece", SqlDbType.Bit).SourceColumn = ldtUsuarios.chkColumn.ColumnName
                End With

                .CommandText = "dbo.upPAsignaUsuarios"
                .CommandType = CommandType.StoredProcedure
                .Connection = lcnConexion.Conection
            End With

            With lcnConexion
                If bUsaTransaccionInterna Then .BeginTran()
                lComando.Transaction = .Transaccion
                .DataAdapter.InsertCommand = lComando
                .DataAdapter.DeleteCommand = lComando
                .DataAdapter.UpdateCommand = lComando
                .DataAdapter.Update(CType(ldtUsuarios, DataTable))
                If bUsaTransaccionInterna Then .CommitTran()
            End With
        Catch e As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Problemas al intentar guardar los usuarios/roles asignados.", e)
        End Try
    End Sub

    Public Sub GuardaDerechosAdministrador(ByVal IDUsuario As String)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "upPAsignaDerecho"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                        .Add("@IDAplicacion", SqlDbType.Int).Value = 0
                        .Add("@IDModulo", SqlDbType.Int).Value = 0
                        .Add("@IDFuncion", SqlDbType.Int).Value = 0
                        .Add("@IDOperacion", SqlDbType.Int).Value = 0
                        .Add("@IDCampo", SqlDbType.Int).Value = 0
                        .Add("@Derecho", SqlDbType.Int).Value = 0
                        .Add("@Opcion", SqlDbType.Int).Value = 2
                    End With
                End With
                .ExecSPNonQuery()
            End With
        Catch e As Exception
            Throw New Exception("Error al tratar de asignar los derechos al administrador.", e)
        End Try
    End Sub

    Friend Sub GuardarDerechosUsuario(ByRef dtOperaciones As UsuarioRolDS.OperacionesDataTable, ByRef dtOperacionesCampos As UsuarioRolDS.OperacionesCamposDataTable, ByVal bUsaTransaccionInterna As Boolean)
        Try
            Dim lcnComando As New SqlClient.SqlCommand
            Dim ldtOperaciones As New UsuarioRolDS.OperacionesDataTable
            Dim dr As UsuarioRolDS.OperacionesRow
            Dim lcFiltro As String
            For Each dr In dtOperaciones
                With dr
                    lcFiltro = dtOperacionesCampos.IDAplicacionColumn.ColumnName & " = " & CStr(.IDAplicacion) & " AND " & dtOperacionesCampos.IDModuloColumn.ColumnName & " = " & CStr(.IDModulo) & " AND " & dtOperacionesCampos.IDFuncionColumn.ColumnName & " = " & CStr(.IDFuncion) & " AND " & _
                    dtOperacionesCampos.IDOperacionColumn.ColumnName & " = " & CStr(.IDOperacion)

                    If dtOperacionesCampos.Select(lcFiltro).Length = 0 Then ldtOperaciones.AddOperacionesRow(.IDAplicacion, .IDModulo, .IDFuncion, .IDOperacion, .NombOperacion, .Derecho, .TieneCampos)
                End With
            Next

            Dim drUsuarios As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            If bUsaTransaccionInterna Then lcnConexion.BeginTran()
            With lcnComando
                With .Parameters
                    .Clear()
                    .Add("@IDUsuario", SqlDbType.Char, 5).Value = drUsuarios.IDUsuario
                    .Add("@IDAplicacion", SqlDbType.Int).SourceColumn = ldtOperaciones.IDAplicacionColumn.ColumnName
                    .Add("@IDModulo", SqlDbType.Int).SourceColumn = ldtOperaciones.IDModuloColumn.ColumnName
                    .Add("@IDFuncion", SqlDbType.Int).SourceColumn = ldtOperaciones.IDFuncionColumn.ColumnName
                    .Add("@IDOperacion", SqlDbType.Int).SourceColumn = ldtOperaciones.IDOperacionColumn.ColumnName
                    .Add("@IDCampo", SqlDbType.Int).Value = 0
                    .Add("@Derecho", SqlDbType.Int).SourceColumn = ldtOperaciones.DerechoColumn.ColumnName
                    .Add("@Opcion", SqlDbType.Int).Value = 1
                End With

                .CommandText = "dbo.upPAsignaDerecho"
                .CommandType = CommandType.StoredProcedure
                .Connection = lcnConexion.Conection
            End With

            With lcnConexion
                lcnComando.Transaction = .Transaccion
                .DataAdapter.InsertCommand = lcnComando
                .DataAdapter.DeleteCommand = lcnComando
                .DataAdapter.UpdateCommand = lcnComando
                .DataAdapter.Update(ldtOperaciones)
            End With

            With lcnComando
                With .Parameters
                    .Clear()
                    .Add("@IDUsuario", SqlDbType.Char, 5).Value = drUsuarios.IDUsuario
                    .Add("@IDAplicacion", SqlDbType.Int).SourceColumn = dtOperacionesCampos.IDAplicacionColumn.ColumnName
                    .Add("@IDModulo", SqlDbType.Int).SourceColumn = dtOperacionesCampos.IDModuloColumn.ColumnName
                    .Add("@IDFuncion", SqlDbType.Int).SourceColumn = dtOperacionesCampos.IDFuncionColumn.ColumnName
                    .Add("@IDOperacion", SqlDbType.Int).SourceColumn = dtOperacionesCampos.IDOperacionColumn.ColumnName
                    .Add("@IDCampo", SqlDbType.Int).SourceColumn = dtOperacionesCampos.IDCampoColumn.ColumnName
                    .Add("@Derecho", SqlDbType.Int).SourceColumn = dtOperacionesCampos.DerechoColumn.ColumnName
                    .Add("@Opcion", SqlDbType.Int).Value = 1
                End With

                .CommandText = "dbo.upPAsignaDerecho"
                .CommandType = CommandType.StoredProcedure
                .Connection = lcnConexion.Conection
            End With

            With lcnConexion
                lcnComando.Transaction = .Transaccion
                .DataAdapter.InsertCommand = lcnComando
                .DataAdapter.DeleteCommand = lcnComando
                .DataAdapter.UpdateCommand = lcnComando
                .DataAdapter.Update(dtOperacionesCampos)
            End With
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
        Catch e As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de actualizar los derechos del usuario/rol.", e)
        End Try
    End Sub

    Friend Sub GuardarPasswordNuevo(ByVal sPasswordNuevo As String, ByVal bUsaTransaccionInterna As Boolean)
        Try
            Dim ldt() As Byte
            ReDim ldt(0)
            Dim ldr As UsuarioRolDS.UsuariosRow = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            If bUsaTransaccionInterna Then lcnConexion.BeginTran()
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upMUsuariosRoles"
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = ldr.IDUsuario
                        .Add("@LogIn", SqlDbType.Char, 50).Value = ""
                        .Add("@Password", SqlDbType.Char, 50).Value = lCifraDecifra.Cifrar(ArmaCadena(sPasswordNuevo, CShort(ldtUserRol.PasswordColumn.MaxLength)))
                        .Add("@NombUsuario", SqlDbType.Char, 100).Value = ""
                        .Add("@Rol", SqlDbType.Char, 1).Value = ""
                        .Add("@ExpiraPassword", SqlDbType.Char, 1).Value = ""
                        .Add("@FechaExpiracionPassword", SqlDbType.Char, 8).Value = ""
                        .Add("@ExpiraVigencia", SqlDbType.Char, 1).Value = ""
                        .Add("@FechaVigencia", SqlDbType.Char, 8).Value = ""
                        .Add("@Estatus", SqlDbType.Char, 1).Value = ""
                        .Add("@Foto", SqlDbType.Image).Value = ldt
                        .Add("@HuellaDactilar", SqlDbType.VarBinary).Value = ldt
                        .Add("@ImagenHuella", SqlDbType.Image).Value = ldt
                        .Add("@Opcion", SqlDbType.TinyInt).Value = uOpcionGuardar.vCambioPassword
                    End With
                    .CommandType = CommandType.StoredProcedure
                End With
                .ExecSPNonQuery()
            End With
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
            Password = sPasswordNuevo
        Catch ex As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al trar de guardar el nuevo password del usuario actual.", ex)
        End Try
    End Sub

    Friend Function HayDatos() As Boolean
        Try
            Return ldtUserRol.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt tiene registros.", ex)
        End Try
    End Function

    Friend Sub UpdateData(ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal EstatusActivo As Boolean)
        If ldtUserRol.Rows.Count > 1 AndAlso muTipoConsulta = uTipoConsulta.vTodosRegistros Then Throw New Exception("Debe de especificar la clave del elemento a buscar.")

        Dim nIDUsuario As Integer

        Try
            With CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
                nIDUsuario = CInt(lCifraDecifra.Decifrar(.IDUsuario).Trim)
            End With
        Catch ex As Exception
            Throw New Exception("Error al trara de actualizar la informacion.", ex)
        End Try
        UpdateData(nIDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia, FechaVigencia, EstatusActivo)
    End Sub

    Friend Sub UpdateData(ByVal IDUsuario As Integer, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As Boolean, ByVal ExpiraPassword As Boolean, ByVal FechaExpiracionPassword As Date, ByVal ExpiraVigencia As Boolean, ByVal FechaVigencia As Date, ByVal EstatusActivo As Boolean)
        Dim ldData As UsuarioRolDS.UsuariosRow

        Try
            If muTipoConsulta = uTipoConsulta.vUnRegistro Then
                ldData = CType(ldtUserRol.Rows(0), UsuarioRolDS.UsuariosRow)
            Else
                ldData = CType(ldtUserRol.FindByIDUsuario(lCifraDecifra.Cifrar(ArmaCadena(IDUsuario, CShort(ldtUserRol.IDUsuarioColumn.MaxLength)))), UsuarioRolDS.UsuariosRow)
            End If
            With ldData
                .BeginEdit()
                .LogIn = lCifraDecifra.Cifrar(ArmaCadena(LogIn, CShort(ldtUserRol.LogInColumn.MaxLength)))
                .Password = lCifraDecifra.Cifrar(ArmaCadena(Password, CShort(ldtUserRol.PasswordColumn.MaxLength)))
                .NombUsuario = lCifraDecifra.Cifrar(ArmaCadena(NombUsuario, CShort(ldtUserRol.NombUsuarioColumn.MaxLength)))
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

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal Foto() As Byte, ByVal HuellaDactilar() As Byte, ByVal TamañoHuella As Short, ByVal ImagenHuella() As Byte)
        Dim ldr As UsuarioRolDS.UsuariosRow
        Dim nId As Integer
        Try
            Dim lcIDUsuario As String
            Dim lcNewIDUsuario As String = ""
            For Each ldr In ldtUserRol.Rows
                With ldr
                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Added Then
                            Dim dtConsulta As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable = CType(TraeDatos(0, "", "", Nothing, New UsuarioRolDS.UsuariosConsRapidaCifradaDataTable, uNoConsulta.vConsRapid, Nothing), UsuarioRolDS.UsuariosConsRapidaCifradaDataTable)
                            Dim dtConsultaDesc As New UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
                            dtConsultaDesc = ConsultaDecifrada(dtConsulta)
                            Dim ldrConsulta As UsuarioRolDS.UsuariosConsRapidaDescifradaRow
                            For Each ldrConsulta In dtConsultaDesc.Rows
                                If ldrConsulta.IDUsuario > nId Then nId = ldrConsulta.IDUsuario
                            Next
                            lcNewIDUsuario = lCifraDecifra.Cifrar(ArmaCadena(nId + 1, CShort(ldtUserRol.IDUsuarioColumn.MaxLength)))
                            lcIDUsuario = .IDUsuario
                        Else
                            lcIDUsuario = CStr(.Item(ldtUserRol.IDUsuarioColumn.ColumnName, DataRowVersion.Original))
                        End If
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            AfectarBD(uTipoActualizacion.vEliminar, lcIDUsuario, CStr(0), "", "", "", "", "", "", "", "", "", 0, Foto, HuellaDactilar, TamañoHuella, ImagenHuella)
                        Else
                            AfectarBD(uAccion, lcIDUsuario, lcNewIDUsuario, .LogIn, .Password, .NombUsuario, .Rol, .ExpiraPassword, .FechaExpiracionPassword, .ExpiraVigencia, .FechaVigencia, .Estatus, nId + 1, Foto, HuellaDactilar, TamañoHuella, ImagenHuella)
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de usuarios/roles.", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal IDUsuario As String, ByVal IDUsuario_New As String, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As String, ByVal ExpiraPassword As String, ByVal FechaExpiracionPassword As String, ByVal ExpiraVigencia As String, ByVal FechaVigencia As String, ByVal Estatus As String, ByVal id As Integer, ByVal Foto() As Byte, ByVal HuellaDactilar() As Byte, ByVal TamañoHuella As Short, ByVal ImagenHuella() As Byte)
        Dim ldDatos As UsuarioRolDS.UsuariosRow
        Dim lnIdxActualizados As Integer
        Try
            ldDatos = ldtUserRol.FindByIDUsuario(IDUsuario)
            With lcnConexion
                With .Command
                    ' A deleted row is not found by FindByIDUsuario, and vEliminar deletes whatever
                    ' the row's state, so the action decides before the row does.
                    Select Case If(uAccion = uTipoActualizacion.vEliminar, DataRowState.Deleted, ldDatos.RowState)
                        Case DataRowState.Deleted
                            .CommandText = "dbo.upEUsuariosRoles"
                            With .Parameters
                                .Clear()
                                .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                            End With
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
                                .Add("@Foto", SqlDbType.Image, Foto.Length).Value = Foto
                                .Add("@HuellaDactilar", SqlDbType.VarBinary, TamañoHuella).Value = HuellaDactilar
                                .Add("@ImagenHuella", SqlDbType.Image, ImagenHuella.Length).Value = ImagenHuella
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
                                .Add("@Foto", SqlDbType.Image, Foto.Length).Value = Foto
                                .Add("@HuellaDactilar", SqlDbType.VarBinary, TamañoHuella).Value = HuellaDactilar
                                .Add("@ImagenHuella", SqlDbType.Image, ImagenHuella.Length).Value = ImagenHuella
                                .Add("@Opcion", SqlDbType.TinyInt).Value = uOpcionGuardar.vCatalogo
                            End With
                    End Select
                    .CommandType = CommandType.StoredProcedure
                End With
                lnIdxActualizados = .ExecSPNonQuery()
                If (uAccion = uTipoActualizacion.vGuardar) AndAlso (ldDatos.RowState = DataRowState.Added) Then ldDatos.IDUsuario = IDUsuario_New
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de usuarios/roles.", ex)
        End Try
    End Sub

    <DebuggerStepThrough()> Private Function ArmaCadena(ByVal Value As Object, ByVal Tamaño As Short) As String
        Try
            Dim lRsp As String = Value.ToString
            Dim ldSb As New System.Text.StringBuilder
            Dim lcSb As String = ""
            Dim lnTamaño As Short = Tamaño

            If TypeOf Value Is Byte _
            OrElse TypeOf Value Is Short _
            OrElse TypeOf Value Is Long Then
                lRsp = Value.ToString
            ElseIf TypeOf Value Is Date _
            OrElse TypeOf Value Is DateTime Then
                lnTamaño = 8
                With CDate(Value)
                    lRsp = _
                    .Year.ToString & "00".Substring(0, 2 - .Month.ToString.Length) & _
                    .Month.ToString & "00".Substring(0, 2 - .Day.ToString.Length) & _
                    .Day.ToString
                End With
            ElseIf TypeOf Value Is Boolean Then
                lnTamaño = 1
                If CBool(Value) Then
                    lRsp = "T"
                Else
                    lRsp = "F"
                End If
            End If
            ldSb.Append(CType(" ", Char), lnTamaño)
            lcSb = ldSb.ToString
            Return lRsp & lcSb.Substring(0, lnTamaño - lRsp.Length)
        Catch ex As Exception
            Throw New Exception("Error al tratar de armar la cadena.", ex)
        End Try
    End Function

    Friend Sub LimpiarDatos()
        Try
            ReDim laFotoUser(0)
            ReDim laHuellaUser(0)
            ReDim laImagenHuella(0)
            ldtUserRol = New UsuarioRolDS.UsuariosDataTable
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto.", ex)
        End Try
    End Sub

    Friend Enum uOpcionGuardar
        vCatalogo = 1
        vCambioPassword
    End Enum

    Friend Enum uConsultasUsuRol
        SoloUsuarios = 1
        SoloRoles = 2
    End Enum

    Friend Enum uNoConsulta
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

    Private Function TraeDatos(ByVal sIDUsuario As String, ByVal sLogIn As String, ByVal sPassword As String, ByVal IDAplicacion As Integer, ByRef dt As DataTable, ByVal Consulta As uNoConsulta, ByRef ds As DataSet) As DataTable
        Try
            Dim ldts As New UsuarioRolDS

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
                    Case uNoConsulta.vCatalogo, uNoConsulta.vConsRapid, uNoConsulta.vUsuariosAsignados, uNoConsulta.vUsrXLogInPassword, _
                    uNoConsulta.vConsSoloUsuarios, uNoConsulta.vConsSoloRoles, uNoConsulta.vConsValidaNombre, uNoConsulta.vConsRolesAsignados
                        .ExecSPQuery(dt, True, SchemaType.Source, True)
                    Case uNoConsulta.vDerechos
                        .DataAdapter.SelectCommand = .Command
                        With .DataAdapter.TableMappings
                            .Clear()
                            .Add(New System.Data.Common.DataTableMapping("Table", ldts.Modulos.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table1", ldts.Funciones.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table2", ldts.Operaciones.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table3", ldts.Campos.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table4", ldts.OperacionesCampos.TableName))
                        End With
                        .ExecSPQuery(ds, False, True)
                    Case uNoConsulta.vDerechosFull
                        .DataAdapter.SelectCommand = .Command
                        With .DataAdapter.TableMappings
                            .Clear()
                            .Add(New System.Data.Common.DataTableMapping("Table", ldts.AccesosModulos.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table1", ldts.AccesosFunciones.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table2", ldts.AccesosOperaciones.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table3", ldts.AccesosOperacionesCampos.TableName))
                        End With
                        .ExecSPQuery(ds, False, True)
                End Select
            End With
            Return dt
        Catch ex As Exception
            Throw New Exception("Error al tratar de hacer la consulta.", ex)
        End Try
    End Function

    Private Function TraeDatos_Foto(ByVal IDUsuario As String) As Byte()
        Try
            Dim lRsp(-1) As Byte
            Dim ldtrDatos As SqlClient.SqlDataReader
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCFotoUsuario"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                    End With
                    ldtrDatos = .ExecuteReader
                End With

                If ldtrDatos.Read Then
                    If Not IsDBNull(ldtrDatos.Item("Foto")) Then lRsp = CType(ldtrDatos.Item("Foto"), Byte())
                End If
                ldtrDatos.Close()
            End With
            Return lRsp
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer la foto del usuario/rol.", ex)
        End Try
    End Function

    Private Function TraeDatos_Huella(ByVal IDUsuario As String) As Byte()
        Try
            Dim lRsp(-1) As Byte
            Dim ldtrDatos As SqlClient.SqlDataReader
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCHuellaDactilarUsuario"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                    End With
                    ldtrDatos = .ExecuteReader
                End With

                If ldtrDatos.Read Then
                    If Not IsDBNull(ldtrDatos.Item("HuellaDactilar")) Then lRsp = CType(ldtrDatos.Item("HuellaDactilar"), Byte())
                End If
                ldtrDatos.Close()
            End With
            Return lRsp
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer la huella dactilar del usuario.", ex)
        End Try
    End Function

    Private Function TraeDatos_ImagenHuella(ByVal IDUsuario As String) As Byte()
        Try
            Dim lRsp(-1) As Byte
            Dim ldtrDatos As SqlClient.SqlDataReader
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCImagenHuella"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                    End With
                    ldtrDatos = .ExecuteReader
                End With

                If ldtrDatos.Read Then
                    If Not IsDBNull(ldtrDatos.Item("ImagenHuella")) Then lRsp = CType(ldtrDatos.Item("ImagenHuella"), Byte())
                End If
                ldtrDatos.Close()
            End With
            Return lRsp
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer la imagen de huella dactilar del usuario.", ex)
        End Try
    End Function

    Public Sub TraeDatos_HuellasUsuarios(ByRef DTHuellas As DataTable, ByVal IDUsuario As String, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCHuellasUsuarios"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                        .Add("@Opcion", SqlDbType.Bit).Value = Opcion
                    End With
                End With
                .ExecSPQuery(DTHuellas, True, SchemaType.Source, True)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer las huellas de los usuarios.", ex)
        End Try
    End Sub

    Private Function ValidaInfoAntesGuardar() As Boolean
        Try
            Dim ldr As UsuarioRolDS.UsuariosRow
            For Each ldr In ldtUserRol.Rows
                With ldr
                    If .RowState <> DataRowState.Deleted AndAlso .LogIn.Trim.Length = 0 Then
                        MessageBox.Show("El login del " & CStr(IIf(lCifraDecifra.Decifrar(ldr.Rol) = "T", "rol", "usuario")) & " no puede estar en blanco.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                    If .RowState <> DataRowState.Deleted AndAlso .NombUsuario.Trim.Length = 0 Then
                        MessageBox.Show("El nombre del " & CStr(IIf(lCifraDecifra.Decifrar(ldr.Rol) = "T", "rol", "usuario")) & " no puede estar en blanco.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                    If .RowState <> DataRowState.Deleted AndAlso lCifraDecifra.Decifrar(ldr.Rol) = "F" Then
                        If .RowState <> DataRowState.Deleted AndAlso lCifraDecifra.Decifrar(.Password).Trim.Length = 0 Then
                            MessageBox.Show("El password del usuario no puede estar en blanco.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la informacion.", ex)
        End Try
    End Function

    Private Function ConsultaDecifrada(ByVal Value As UsuarioRolDS.UsuariosConsRapidaCifradaDataTable) As UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Try
            Dim dtUsuariosRolesDesci As New UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
            Dim drUsuariosDesci As UsuarioRolDS.UsuariosConsRapidaDescifradaRow
            For Each drUsuarios As UsuarioRolDS.UsuariosConsRapidaCifradaRow In Value.Rows
                drUsuariosDesci = CType(dtUsuariosRolesDesci.NewRow, UsuarioRolDS.UsuariosConsRapidaDescifradaRow)
                With drUsuarios
                    drUsuariosDesci.IDUsuario = CInt(lCifraDecifra.Decifrar(.IDUsuario).Trim)
                    drUsuariosDesci.LogIn = lCifraDecifra.Decifrar(.LogIn).Trim
                    drUsuariosDesci.NombUsuario = lCifraDecifra.Decifrar(.NombUsuario).Trim
                    drUsuariosDesci.Rol = CType(IIf(lCifraDecifra.Decifrar(.Rol) = "T", lcDescSi, lcDescNo), String)
                    drUsuariosDesci.Estatus = CType(IIf(lCifraDecifra.Decifrar(.Rol) = "F", IIf(lCifraDecifra.Decifrar(.Estatus) = "T", lcEstatusActivo, lcEstatusInactivo), ""), String)
                    drUsuariosDesci.IDUsuarioCifrado = .IDUsuario
                End With
                dtUsuariosRolesDesci.AddUsuariosConsRapidaDescifradaRow(drUsuariosDesci)
            Next

            Return dtUsuariosRolesDesci
        Catch ex As Exception
            Throw New Exception("Error al trara d decifrar la informacion consultada.", ex)
        End Try
    End Function
End Class
