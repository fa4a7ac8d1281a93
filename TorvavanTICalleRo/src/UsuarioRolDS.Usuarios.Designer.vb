Option Strict Off
Option Explicit On

Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "UsuarioRolDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/UsuarioRolDS.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableUsuarios = New UsuariosDataTable
        MyBase.Tables.Add(Me.tableUsuarios)
        Me.tableUsuariosConsRapidaCifrada = New UsuariosConsRapidaCifradaDataTable
        MyBase.Tables.Add(Me.tableUsuariosConsRapidaCifrada)
        Me.tableUsuariosConsRapidaDescifrada = New UsuariosConsRapidaDescifradaDataTable
        MyBase.Tables.Add(Me.tableUsuariosConsRapidaDescifrada)
        Me.tableUsuariosAsignadosCifrados = New UsuariosAsignadosCifradosDataTable
        MyBase.Tables.Add(Me.tableUsuariosAsignadosCifrados)
        Me.tableUsuariosAsignadosDecifrados = New UsuariosAsignadosDecifradosDataTable(False)
        MyBase.Tables.Add(Me.tableUsuariosAsignadosDecifrados)
        Me.tableModulos = New ModulosDataTable
        MyBase.Tables.Add(Me.tableModulos)
        Me.tableFunciones = New FuncionesDataTable
        MyBase.Tables.Add(Me.tableFunciones)
        Me.tableOperaciones = New OperacionesDataTable
        MyBase.Tables.Add(Me.tableOperaciones)
        Me.tableCampos = New CamposDataTable
        MyBase.Tables.Add(Me.tableCampos)
        Me.tableOperacionesCampos = New OperacionesCamposDataTable
        MyBase.Tables.Add(Me.tableOperacionesCampos)
        Me.tableAccesosOperaciones = New AccesosOperacionesDataTable
        MyBase.Tables.Add(Me.tableAccesosOperaciones)
        Me.tableAccesosOperacionesCampos = New AccesosOperacionesCamposDataTable
        MyBase.Tables.Add(Me.tableAccesosOperacionesCampos)
        Me.tableAccesosFunciones = New AccesosFuncionesDataTable
        MyBase.Tables.Add(Me.tableAccesosFunciones)
        Me.tableAccesosModulos = New AccesosModulosDataTable
        MyBase.Tables.Add(Me.tableAccesosModulos)
        Me.tableAplicaciones = New AplicacionesDataTable
        MyBase.Tables.Add(Me.tableAplicaciones)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Modulos_Funciones", New Global.System.Data.DataColumn() {Me.tableModulos.IDAplicacionColumn, Me.tableModulos.IDModuloColumn}, New Global.System.Data.DataColumn() {Me.tableFunciones.IDAplicacionColumn, Me.tableFunciones.IDModuloColumn})
        Me.tableFunciones.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Funciones_Operaciones", New Global.System.Data.DataColumn() {Me.tableFunciones.IDAplicacionColumn, Me.tableFunciones.IDModuloColumn, Me.tableFunciones.IDFuncionColumn}, New Global.System.Data.DataColumn() {Me.tableOperaciones.IDAplicacionColumn, Me.tableOperaciones.IDModuloColumn, Me.tableOperaciones.IDFuncionColumn})
        Me.tableOperaciones.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Campos_OperacionesCampos", New Global.System.Data.DataColumn() {Me.tableCampos.IDCampoColumn}, New Global.System.Data.DataColumn() {Me.tableOperacionesCampos.IDCampoColumn})
        Me.tableOperacionesCampos.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Operaciones_OperacionesCampos", New Global.System.Data.DataColumn() {Me.tableOperaciones.IDAplicacionColumn, Me.tableOperaciones.IDModuloColumn, Me.tableOperaciones.IDFuncionColumn, Me.tableOperaciones.IDOperacionColumn}, New Global.System.Data.DataColumn() {Me.tableOperacionesCampos.IDAplicacionColumn, Me.tableOperacionesCampos.IDModuloColumn, Me.tableOperacionesCampos.IDFuncionColumn, Me.tableOperacionesCampos.IDOperacionColumn})
        Me.tableOperacionesCampos.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        Me.relationFK_Modulos_Funciones = New Global.System.Data.DataRelation("FK_Modulos_Funciones", New Global.System.Data.DataColumn() {Me.tableModulos.IDAplicacionColumn, Me.tableModulos.IDModuloColumn}, New Global.System.Data.DataColumn() {Me.tableFunciones.IDAplicacionColumn, Me.tableFunciones.IDModuloColumn}, False)
        Me.Relations.Add(Me.relationFK_Modulos_Funciones)
        Me.relationFK_Funciones_Operaciones = New Global.System.Data.DataRelation("FK_Funciones_Operaciones", New Global.System.Data.DataColumn() {Me.tableFunciones.IDAplicacionColumn, Me.tableFunciones.IDModuloColumn, Me.tableFunciones.IDFuncionColumn}, New Global.System.Data.DataColumn() {Me.tableOperaciones.IDAplicacionColumn, Me.tableOperaciones.IDModuloColumn, Me.tableOperaciones.IDFuncionColumn}, False)
        Me.Relations.Add(Me.relationFK_Funciones_Operaciones)
        Me.relationFK_Campos_OperacionesCampos = New Global.System.Data.DataRelation("FK_Campos_OperacionesCampos", New Global.System.Data.DataColumn() {Me.tableCampos.IDCampoColumn}, New Global.System.Data.DataColumn() {Me.tableOperacionesCampos.IDCampoColumn}, False)
        Me.Relations.Add(Me.relationFK_Campos_OperacionesCampos)
        Me.relationFK_Operaciones_OperacionesCampos = New Global.System.Data.DataRelation("FK_Operaciones_OperacionesCampos", New Global.System.Data.DataColumn() {Me.tableOperaciones.IDAplicacionColumn, Me.tableOperaciones.IDModuloColumn, Me.tableOperaciones.IDFuncionColumn, Me.tableOperaciones.IDOperacionColumn}, New Global.System.Data.DataColumn() {Me.tableOperacionesCampos.IDAplicacionColumn, Me.tableOperacionesCampos.IDModuloColumn, Me.tableOperacionesCampos.IDFuncionColumn, Me.tableOperacionesCampos.IDOperacionColumn}, False)
        Me.Relations.Add(Me.relationFK_Operaciones_OperacionesCampos)
        Me.relationAplicaciones_Modulos = New Global.System.Data.DataRelation("Aplicaciones_Modulos", New Global.System.Data.DataColumn() {Me.tableAplicaciones.IDAplicacionColumn}, New Global.System.Data.DataColumn() {Me.tableModulos.IDAplicacionColumn}, False)
        Me.Relations.Add(Me.relationAplicaciones_Modulos)
        Me.relationAccesosModulos_AccesosFunciones = New Global.System.Data.DataRelation("AccesosModulos_AccesosFunciones", New Global.System.Data.DataColumn() {Me.tableAccesosModulos.IDAplicacionColumn, Me.tableAccesosModulos.IDModuloColumn}, New Global.System.Data.DataColumn() {Me.tableAccesosFunciones.IDAplicacionColumn, Me.tableAccesosFunciones.IDModuloColumn}, False)
        Me.Relations.Add(Me.relationAccesosModulos_AccesosFunciones)
        Me.relationAccesosFunciones_AccesosOperaciones = New Global.System.Data.DataRelation("AccesosFunciones_AccesosOperaciones", New Global.System.Data.DataColumn() {Me.tableAccesosFunciones.IDAplicacionColumn, Me.tableAccesosFunciones.IDModuloColumn, Me.tableAccesosFunciones.IDFuncionColumn}, New Global.System.Data.DataColumn() {Me.tableAccesosOperaciones.IDAplicacionColumn, Me.tableAccesosOperaciones.IDModuloColumn, Me.tableAccesosOperaciones.IDFuncionColumn}, False)
        Me.Relations.Add(Me.relationAccesosFunciones_AccesosOperaciones)
        Me.relationAccesosOperaciones_AccesosOperacionesCampos = New Global.System.Data.DataRelation("AccesosOperaciones_AccesosOperacionesCampos", New Global.System.Data.DataColumn() {Me.tableAccesosOperaciones.IDAplicacionColumn, Me.tableAccesosOperaciones.IDModuloColumn, Me.tableAccesosOperaciones.IDFuncionColumn, Me.tableAccesosOperaciones.IDOperacionColumn}, New Global.System.Data.DataColumn() {Me.tableAccesosOperacionesCampos.IDAplicacionColumn, Me.tableAccesosOperacionesCampos.IDModuloColumn, Me.tableAccesosOperacionesCampos.IDFuncionColumn, Me.tableAccesosOperacionesCampos.IDOperacionColumn}, False)
        Me.Relations.Add(Me.relationAccesosOperaciones_AccesosOperacionesCampos)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuarios() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuariosConsRapidaCifrada() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuariosConsRapidaDescifrada() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuariosAsignadosCifrados() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsuariosAsignadosDecifrados() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeModulos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeFunciones() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeOperaciones() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCampos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeOperacionesCampos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAccesosOperaciones() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAccesosOperacionesCampos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAccesosFunciones() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAccesosModulos() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAplicaciones() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As UsuarioRolDS = New UsuarioRolDS
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        xs.Add(ds.GetSchemaSerializable)
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Return type
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitExpressions()
        Me.UsuariosAsignadosDecifrados.resultadoColumn.Expression = "LogIn + ' -  ' + NombUsuario"
        Me.UsuariosAsignadosDecifrados.Column1Column.Expression = "1+2"
    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class UsuariosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnIDUsuario As Global.System.Data.DataColumn

        Private columnLogIn As Global.System.Data.DataColumn

        Private columnPassword As Global.System.Data.DataColumn

        Private columnNombUsuario As Global.System.Data.DataColumn

        Private columnRol As Global.System.Data.DataColumn

        Private columnExpiraPassword As Global.System.Data.DataColumn

        Private columnFechaExpiracionPassword As Global.System.Data.DataColumn

        Private columnExpiraVigencia As Global.System.Data.DataColumn

        Private columnFechaVigencia As Global.System.Data.DataColumn

        Private columnEstatus As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Usuarios"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsuario
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LogInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogIn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NombUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombUsuario
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRol
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExpiraPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiraPassword
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaExpiracionPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaExpiracionPassword
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ExpiraVigenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpiraVigencia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaVigenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaVigencia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EstatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstatus
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As UsuariosRow
            Get
                Return CType(Me.Rows(index), UsuariosRow)
            End Get
        End Property

        Public Event UsuariosRowChanging As UsuariosRowChangeEventHandler

        Public Event UsuariosRowChanged As UsuariosRowChangeEventHandler

        Public Event UsuariosRowDeleting As UsuariosRowChangeEventHandler

        Public Event UsuariosRowDeleted As UsuariosRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddUsuariosRow(ByVal row As UsuariosRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddUsuariosRow(ByVal IDUsuario As String, ByVal LogIn As String, ByVal Password As String, ByVal NombUsuario As String, ByVal Rol As String, ByVal ExpiraPassword As String, ByVal FechaExpiracionPassword As String, ByVal ExpiraVigencia As String, ByVal FechaVigencia As String, ByVal Estatus As String) As UsuariosRow
            Dim rowUsuariosRow As UsuariosRow = CType(Me.NewRow, UsuariosRow)
            rowUsuariosRow.ItemArray = New Object() {IDUsuario, LogIn, Password, NombUsuario, Rol, ExpiraPassword, FechaExpiracionPassword, ExpiraVigencia, FechaVigencia, Estatus}
            Me.Rows.Add(rowUsuariosRow)
            Return rowUsuariosRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByIDUsuario(ByVal IDUsuario As String) As UsuariosRow
            Return CType(Me.Rows.Find(New Object() {IDUsuario}), UsuariosRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UsuariosDataTable = CType(MyBase.Clone, UsuariosDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UsuariosDataTable
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnIDUsuario = MyBase.Columns("IDUsuario")
            Me.columnLogIn = MyBase.Columns("LogIn")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnNombUsuario = MyBase.Columns("NombUsuario")
            Me.columnRol = MyBase.Columns("Rol")
            Me.columnExpiraPassword = MyBase.Columns("ExpiraPassword")
            Me.columnFechaExpiracionPassword = MyBase.Columns("FechaExpiracionPassword")
            Me.columnExpiraVigencia = MyBase.Columns("ExpiraVigencia")
            Me.columnFechaVigencia = MyBase.Columns("FechaVigencia")
            Me.columnEstatus = MyBase.Columns("Estatus")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnIDUsuario = New Global.System.Data.DataColumn("IDUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsuario)
            Me.columnLogIn = New Global.System.Data.DataColumn("LogIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogIn)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnNombUsuario = New Global.System.Data.DataColumn("NombUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombUsuario)
            Me.columnRol = New Global.System.Data.DataColumn("Rol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRol)
            Me.columnExpiraPassword = New Global.System.Data.DataColumn("ExpiraPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiraPassword)
            Me.columnFechaExpiracionPassword = New Global.System.Data.DataColumn("FechaExpiracionPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaExpiracionPassword)
            Me.columnExpiraVigencia = New Global.System.Data.DataColumn("ExpiraVigencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpiraVigencia)
            Me.columnFechaVigencia = New Global.System.Data.DataColumn("FechaVigencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaVigencia)
            Me.columnEstatus = New Global.System.Data.DataColumn("Estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("UsuariosKey1", New Global.System.Data.DataColumn() {Me.columnIDUsuario}, True))
            Me.columnIDUsuario.AllowDBNull = False
            Me.columnIDUsuario.Unique = True
            Me.columnIDUsuario.MaxLength = 5
            Me.columnLogIn.MaxLength = 50
            Me.columnPassword.MaxLength = 50
            Me.columnNombUsuario.MaxLength = 100
            Me.columnRol.MaxLength = 1
            Me.columnExpiraPassword.MaxLength = 1
            Me.columnFechaExpiracionPassword.MaxLength = 8
            Me.columnExpiraVigencia.MaxLength = 1
            Me.columnFechaVigencia.MaxLength = 8
            Me.columnEstatus.MaxLength = 1
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewUsuariosRow() As UsuariosRow
            Return CType(Me.NewRow, UsuariosRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsuariosRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsuariosRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.UsuariosRowChangedEvent) Is Nothing) Then
                RaiseEvent UsuariosRowChanged(Me, New UsuariosRowChangeEvent(CType(e.Row, UsuariosRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.UsuariosRowChangingEvent) Is Nothing) Then
                RaiseEvent UsuariosRowChanging(Me, New UsuariosRowChangeEvent(CType(e.Row, UsuariosRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.UsuariosRowDeletedEvent) Is Nothing) Then
                RaiseEvent UsuariosRowDeleted(Me, New UsuariosRowChangeEvent(CType(e.Row, UsuariosRow), e.Action))
            End If
        End Sub

    End Class

End Class
