Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("UsuarioRolDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet
    
    Private tableUsuarios As UsuariosDataTable
    
    Private tableUsuariosConsRapidaCifrada As UsuariosConsRapidaCifradaDataTable
    
    Private tableUsuariosConsRapidaDescifrada As UsuariosConsRapidaDescifradaDataTable
    
    Private tableUsuariosAsignadosCifrados As UsuariosAsignadosCifradosDataTable
    
    Private tableUsuariosAsignadosDecifrados As UsuariosAsignadosDecifradosDataTable
    
    Private tableModulos As ModulosDataTable
    
    Private tableFunciones As FuncionesDataTable
    
    Private tableOperaciones As OperacionesDataTable
    
    Private tableCampos As CamposDataTable
    
    Private tableOperacionesCampos As OperacionesCamposDataTable
    
    Private tableAccesosOperaciones As AccesosOperacionesDataTable
    
    Private tableAccesosOperacionesCampos As AccesosOperacionesCamposDataTable
    
    Private tableAccesosFunciones As AccesosFuncionesDataTable
    
    Private tableAccesosModulos As AccesosModulosDataTable
    
    Private tableAplicaciones As AplicacionesDataTable
    
    Private relationFK_Modulos_Funciones As Global.System.Data.DataRelation
    
    Private relationFK_Funciones_Operaciones As Global.System.Data.DataRelation
    
    Private relationFK_Campos_OperacionesCampos As Global.System.Data.DataRelation
    
    Private relationFK_Operaciones_OperacionesCampos As Global.System.Data.DataRelation
    
    Private relationAplicaciones_Modulos As Global.System.Data.DataRelation
    
    Private relationAccesosModulos_AccesosFunciones As Global.System.Data.DataRelation
    
    Private relationAccesosFunciones_AccesosOperaciones As Global.System.Data.DataRelation
    
    Private relationAccesosOperaciones_AccesosOperacionesCampos As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Usuarios")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosDataTable(ds.Tables("Usuarios")))
            End If
            If (Not (ds.Tables("UsuariosConsRapidaCifrada")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosConsRapidaCifradaDataTable(ds.Tables("UsuariosConsRapidaCifrada")))
            End If
            If (Not (ds.Tables("UsuariosConsRapidaDescifrada")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosConsRapidaDescifradaDataTable(ds.Tables("UsuariosConsRapidaDescifrada")))
            End If
            If (Not (ds.Tables("UsuariosAsignadosCifrados")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosAsignadosCifradosDataTable(ds.Tables("UsuariosAsignadosCifrados")))
            End If
            If (Not (ds.Tables("UsuariosAsignadosDecifrados")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosAsignadosDecifradosDataTable(ds.Tables("UsuariosAsignadosDecifrados")))
            End If
            If (Not (ds.Tables("Modulos")) Is Nothing) Then
                MyBase.Tables.Add(New ModulosDataTable(ds.Tables("Modulos")))
            End If
            If (Not (ds.Tables("Funciones")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesDataTable(ds.Tables("Funciones")))
            End If
            If (Not (ds.Tables("Operaciones")) Is Nothing) Then
                MyBase.Tables.Add(New OperacionesDataTable(ds.Tables("Operaciones")))
            End If
            If (Not (ds.Tables("Campos")) Is Nothing) Then
                MyBase.Tables.Add(New CamposDataTable(ds.Tables("Campos")))
            End If
            If (Not (ds.Tables("OperacionesCampos")) Is Nothing) Then
                MyBase.Tables.Add(New OperacionesCamposDataTable(ds.Tables("OperacionesCampos")))
            End If
            If (Not (ds.Tables("AccesosOperaciones")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosOperacionesDataTable(ds.Tables("AccesosOperaciones")))
            End If
            If (Not (ds.Tables("AccesosOperacionesCampos")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosOperacionesCamposDataTable(ds.Tables("AccesosOperacionesCampos")))
            End If
            If (Not (ds.Tables("AccesosFunciones")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosFuncionesDataTable(ds.Tables("AccesosFunciones")))
            End If
            If (Not (ds.Tables("AccesosModulos")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosModulosDataTable(ds.Tables("AccesosModulos")))
            End If
            If (Not (ds.Tables("Aplicaciones")) Is Nothing) Then
                MyBase.Tables.Add(New AplicacionesDataTable(ds.Tables("Aplicaciones")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Usuarios() As UsuariosDataTable
        Get
            Return Me.tableUsuarios
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsuariosConsRapidaCifrada() As UsuariosConsRapidaCifradaDataTable
        Get
            Return Me.tableUsuariosConsRapidaCifrada
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsuariosConsRapidaDescifrada() As UsuariosConsRapidaDescifradaDataTable
        Get
            Return Me.tableUsuariosConsRapidaDescifrada
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsuariosAsignadosCifrados() As UsuariosAsignadosCifradosDataTable
        Get
            Return Me.tableUsuariosAsignadosCifrados
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsuariosAsignadosDecifrados() As UsuariosAsignadosDecifradosDataTable
        Get
            Return Me.tableUsuariosAsignadosDecifrados
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Modulos() As ModulosDataTable
        Get
            Return Me.tableModulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Funciones() As FuncionesDataTable
        Get
            Return Me.tableFunciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Operaciones() As OperacionesDataTable
        Get
            Return Me.tableOperaciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Campos() As CamposDataTable
        Get
            Return Me.tableCampos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OperacionesCampos() As OperacionesCamposDataTable
        Get
            Return Me.tableOperacionesCampos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccesosOperaciones() As AccesosOperacionesDataTable
        Get
            Return Me.tableAccesosOperaciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccesosOperacionesCampos() As AccesosOperacionesCamposDataTable
        Get
            Return Me.tableAccesosOperacionesCampos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccesosFunciones() As AccesosFuncionesDataTable
        Get
            Return Me.tableAccesosFunciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AccesosModulos() As AccesosModulosDataTable
        Get
            Return Me.tableAccesosModulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Aplicaciones() As AplicacionesDataTable
        Get
            Return Me.tableAplicaciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As UsuarioRolDS = CType(MyBase.Clone,UsuarioRolDS)
        cln.InitVars
        cln.InitExpressions
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Usuarios")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosDataTable(ds.Tables("Usuarios")))
            End If
            If (Not (ds.Tables("UsuariosConsRapidaCifrada")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosConsRapidaCifradaDataTable(ds.Tables("UsuariosConsRapidaCifrada")))
            End If
            If (Not (ds.Tables("UsuariosConsRapidaDescifrada")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosConsRapidaDescifradaDataTable(ds.Tables("UsuariosConsRapidaDescifrada")))
            End If
            If (Not (ds.Tables("UsuariosAsignadosCifrados")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosAsignadosCifradosDataTable(ds.Tables("UsuariosAsignadosCifrados")))
            End If
            If (Not (ds.Tables("UsuariosAsignadosDecifrados")) Is Nothing) Then
                MyBase.Tables.Add(New UsuariosAsignadosDecifradosDataTable(ds.Tables("UsuariosAsignadosDecifrados")))
            End If
            If (Not (ds.Tables("Modulos")) Is Nothing) Then
                MyBase.Tables.Add(New ModulosDataTable(ds.Tables("Modulos")))
            End If
            If (Not (ds.Tables("Funciones")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesDataTable(ds.Tables("Funciones")))
            End If
            If (Not (ds.Tables("Operaciones")) Is Nothing) Then
                MyBase.Tables.Add(New OperacionesDataTable(ds.Tables("Operaciones")))
            End If
            If (Not (ds.Tables("Campos")) Is Nothing) Then
                MyBase.Tables.Add(New CamposDataTable(ds.Tables("Campos")))
            End If
            If (Not (ds.Tables("OperacionesCampos")) Is Nothing) Then
                MyBase.Tables.Add(New OperacionesCamposDataTable(ds.Tables("OperacionesCampos")))
            End If
            If (Not (ds.Tables("AccesosOperaciones")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosOperacionesDataTable(ds.Tables("AccesosOperaciones")))
            End If
            If (Not (ds.Tables("AccesosOperacionesCampos")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosOperacionesCamposDataTable(ds.Tables("AccesosOperacionesCampos")))
            End If
            If (Not (ds.Tables("AccesosFunciones")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosFuncionesDataTable(ds.Tables("AccesosFunciones")))
            End If
            If (Not (ds.Tables("AccesosModulos")) Is Nothing) Then
                MyBase.Tables.Add(New AccesosModulosDataTable(ds.Tables("AccesosModulos")))
            End If
            If (Not (ds.Tables("Aplicaciones")) Is Nothing) Then
                MyBase.Tables.Add(New AplicacionesDataTable(ds.Tables("Aplicaciones")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableUsuarios = CType(MyBase.Tables("Usuarios"),UsuariosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuarios) Is Nothing) Then
                Me.tableUsuarios.InitVars
            End If
        End If
        Me.tableUsuariosConsRapidaCifrada = CType(MyBase.Tables("UsuariosConsRapidaCifrada"),UsuariosConsRapidaCifradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuariosConsRapidaCifrada) Is Nothing) Then
                Me.tableUsuariosConsRapidaCifrada.InitVars
            End If
        End If
        Me.tableUsuariosConsRapidaDescifrada = CType(MyBase.Tables("UsuariosConsRapidaDescifrada"),UsuariosConsRapidaDescifradaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuariosConsRapidaDescifrada) Is Nothing) Then
                Me.tableUsuariosConsRapidaDescifrada.InitVars
            End If
        End If
        Me.tableUsuariosAsignadosCifrados = CType(MyBase.Tables("UsuariosAsignadosCifrados"),UsuariosAsignadosCifradosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuariosAsignadosCifrados) Is Nothing) Then
                Me.tableUsuariosAsignadosCifrados.InitVars
            End If
        End If
        Me.tableUsuariosAsignadosDecifrados = CType(MyBase.Tables("UsuariosAsignadosDecifrados"),UsuariosAsignadosDecifradosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuariosAsignadosDecifrados) Is Nothing) Then
                Me.tableUsuariosAsignadosDecifrados.InitVars
            End If
        End If
        Me.tableModulos = CType(MyBase.Tables("Modulos"),ModulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableModulos) Is Nothing) Then
                Me.tableModulos.InitVars
            End If
        End If
        Me.tableFunciones = CType(MyBase.Tables("Funciones"),FuncionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFunciones) Is Nothing) Then
                Me.tableFunciones.InitVars
            End If
        End If
        Me.tableOperaciones = CType(MyBase.Tables("Operaciones"),OperacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOperaciones) Is Nothing) Then
                Me.tableOperaciones.InitVars
            End If
        End If
        Me.tableCampos = CType(MyBase.Tables("Campos"),CamposDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCampos) Is Nothing) Then
                Me.tableCampos.InitVars
            End If
        End If
        Me.tableOperacionesCampos = CType(MyBase.Tables("OperacionesCampos"),OperacionesCamposDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOperacionesCampos) Is Nothing) Then
                Me.tableOperacionesCampos.InitVars
            End If
        End If
        Me.tableAccesosOperaciones = CType(MyBase.Tables("AccesosOperaciones"),AccesosOperacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccesosOperaciones) Is Nothing) Then
                Me.tableAccesosOperaciones.InitVars
            End If
        End If
        Me.tableAccesosOperacionesCampos = CType(MyBase.Tables("AccesosOperacionesCampos"),AccesosOperacionesCamposDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccesosOperacionesCampos) Is Nothing) Then
                Me.tableAccesosOperacionesCampos.InitVars
            End If
        End If
        Me.tableAccesosFunciones = CType(MyBase.Tables("AccesosFunciones"),AccesosFuncionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccesosFunciones) Is Nothing) Then
                Me.tableAccesosFunciones.InitVars
            End If
        End If
        Me.tableAccesosModulos = CType(MyBase.Tables("AccesosModulos"),AccesosModulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccesosModulos) Is Nothing) Then
                Me.tableAccesosModulos.InitVars
            End If
        End If
        Me.tableAplicaciones = CType(MyBase.Tables("Aplicaciones"),AplicacionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAplicaciones) Is Nothing) Then
                Me.tableAplicaciones.InitVars
            End If
        End If
        Me.relationFK_Modulos_Funciones = Me.Relations("FK_Modulos_Funciones")
        Me.relationFK_Funciones_Operaciones = Me.Relations("FK_Funciones_Operaciones")
        Me.relationFK_Campos_OperacionesCampos = Me.Relations("FK_Campos_OperacionesCampos")
        Me.relationFK_Operaciones_OperacionesCampos = Me.Relations("FK_Operaciones_OperacionesCampos")
        Me.relationAplicaciones_Modulos = Me.Relations("Aplicaciones_Modulos")
        Me.relationAccesosModulos_AccesosFunciones = Me.Relations("AccesosModulos_AccesosFunciones")
        Me.relationAccesosFunciones_AccesosOperaciones = Me.Relations("AccesosFunciones_AccesosOperaciones")
        Me.relationAccesosOperaciones_AccesosOperacionesCampos = Me.Relations("AccesosOperaciones_AccesosOperacionesCampos")
    End Sub
    
End Class
