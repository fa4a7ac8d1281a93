Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableConfiguracionGeneralDT = CType(MyBase.Tables("ConfiguracionGeneralDT"),ConfiguracionGeneralDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionGeneralDT) Is Nothing) Then
                Me.tableConfiguracionGeneralDT.InitVars
            End If
        End If
        Me.tableimpresorasDT = CType(MyBase.Tables("impresorasDT"),impresorasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableimpresorasDT) Is Nothing) Then
                Me.tableimpresorasDT.InitVars
            End If
        End If
        Me.tableserviciosDT = CType(MyBase.Tables("serviciosDT"),serviciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableserviciosDT) Is Nothing) Then
                Me.tableserviciosDT.InitVars
            End If
        End If
        Me.tabletelefonicasLDI_DT = CType(MyBase.Tables("telefonicasLDI_DT"),telefonicasLDI_DTDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletelefonicasLDI_DT) Is Nothing) Then
                Me.tabletelefonicasLDI_DT.InitVars
            End If
        End If
        Me.tableCambioPreciosGridDT = CType(MyBase.Tables("CambioPreciosGridDT"),CambioPreciosGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCambioPreciosGridDT) Is Nothing) Then
                Me.tableCambioPreciosGridDT.InitVars
            End If
        End If
        Me.tableLayOutCambioPreciosDT = CType(MyBase.Tables("LayOutCambioPreciosDT"),LayOutCambioPreciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutCambioPreciosDT) Is Nothing) Then
                Me.tableLayOutCambioPreciosDT.InitVars
            End If
        End If
        Me.tableLayOutPreciosPedidosDT = CType(MyBase.Tables("LayOutPreciosPedidosDT"),LayOutPreciosPedidosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutPreciosPedidosDT) Is Nothing) Then
                Me.tableLayOutPreciosPedidosDT.InitVars
            End If
        End If
        Me.tablePreciosPedidosGridDT = CType(MyBase.Tables("PreciosPedidosGridDT"),PreciosPedidosGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreciosPedidosGridDT) Is Nothing) Then
                Me.tablePreciosPedidosGridDT.InitVars
            End If
        End If
        Me.tableLayOutPreciosOfertasDT = CType(MyBase.Tables("LayOutPreciosOfertasDT"),LayOutPreciosOfertasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutPreciosOfertasDT) Is Nothing) Then
                Me.tableLayOutPreciosOfertasDT.InitVars
            End If
        End If
        Me.tablePreciosOfertasGridDT = CType(MyBase.Tables("PreciosOfertasGridDT"),PreciosOfertasGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreciosOfertasGridDT) Is Nothing) Then
                Me.tablePreciosOfertasGridDT.InitVars
            End If
        End If
        Me.tableLayOutFacturasDT = CType(MyBase.Tables("LayOutFacturasDT"),LayOutFacturasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutFacturasDT) Is Nothing) Then
                Me.tableLayOutFacturasDT.InitVars
            End If
        End If
        Me.tableFacturasGridDT = CType(MyBase.Tables("FacturasGridDT"),FacturasGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasGridDT) Is Nothing) Then
                Me.tableFacturasGridDT.InitVars
            End If
        End If
        Me.tableLayOutProveedoresDT = CType(MyBase.Tables("LayOutProveedoresDT"),LayOutProveedoresDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutProveedoresDT) Is Nothing) Then
                Me.tableLayOutProveedoresDT.InitVars
            End If
        End If
        Me.tableConfiguracionFacturaElectronicaDT = CType(MyBase.Tables("ConfiguracionFacturaElectronicaDT"),ConfiguracionFacturaElectronicaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionFacturaElectronicaDT) Is Nothing) Then
                Me.tableConfiguracionFacturaElectronicaDT.InitVars
            End If
        End If
        Me.tableCatalogoGridDT = CType(MyBase.Tables("CatalogoGridDT"),CatalogoGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatalogoGridDT) Is Nothing) Then
                Me.tableCatalogoGridDT.InitVars
            End If
        End If
        Me.tableLayOutCatalogoDT = CType(MyBase.Tables("LayOutCatalogoDT"),LayOutCatalogoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutCatalogoDT) Is Nothing) Then
                Me.tableLayOutCatalogoDT.InitVars
            End If
        End If
        Me.tableBonificacionNCGridDT = CType(MyBase.Tables("BonificacionNCGridDT"),BonificacionNCGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBonificacionNCGridDT) Is Nothing) Then
                Me.tableBonificacionNCGridDT.InitVars
            End If
        End If
        Me.tableLayOutBonificacionNCDT = CType(MyBase.Tables("LayOutBonificacionNCDT"),LayOutBonificacionNCDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutBonificacionNCDT) Is Nothing) Then
                Me.tableLayOutBonificacionNCDT.InitVars
            End If
        End If
        Me.tableLayOutPedidosDT = CType(MyBase.Tables("LayOutPedidosDT"),LayOutPedidosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLayOutPedidosDT) Is Nothing) Then
                Me.tableLayOutPedidosDT.InitVars
            End If
        End If
        Me.tableRitmoDeVentasDT = CType(MyBase.Tables("RitmoDeVentasDT"),RitmoDeVentasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRitmoDeVentasDT) Is Nothing) Then
                Me.tableRitmoDeVentasDT.InitVars
            End If
        End If
        Me.tablecatalagoGastosDT = CType(MyBase.Tables("catalagoGastosDT"),catalagoGastosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecatalagoGastosDT) Is Nothing) Then
                Me.tablecatalagoGastosDT.InitVars
            End If
        End If
        Me.tableconfiguracionGastosDT = CType(MyBase.Tables("configuracionGastosDT"),configuracionGastosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconfiguracionGastosDT) Is Nothing) Then
                Me.tableconfiguracionGastosDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ConfiguracionGeneralDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ConfiguracionGeneralDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableConfiguracionGeneralDT = New ConfiguracionGeneralDTDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionGeneralDT)
        Me.tableimpresorasDT = New impresorasDTDataTable()
        MyBase.Tables.Add(Me.tableimpresorasDT)
        Me.tableserviciosDT = New serviciosDTDataTable()
        MyBase.Tables.Add(Me.tableserviciosDT)
        Me.tabletelefonicasLDI_DT = New telefonicasLDI_DTDataTable()
        MyBase.Tables.Add(Me.tabletelefonicasLDI_DT)
        Me.tableCambioPreciosGridDT = New CambioPreciosGridDTDataTable()
        MyBase.Tables.Add(Me.tableCambioPreciosGridDT)
        Me.tableLayOutCambioPreciosDT = New LayOutCambioPreciosDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutCambioPreciosDT)
        Me.tableLayOutPreciosPedidosDT = New LayOutPreciosPedidosDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutPreciosPedidosDT)
        Me.tablePreciosPedidosGridDT = New PreciosPedidosGridDTDataTable()
        MyBase.Tables.Add(Me.tablePreciosPedidosGridDT)
        Me.tableLayOutPreciosOfertasDT = New LayOutPreciosOfertasDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutPreciosOfertasDT)
        Me.tablePreciosOfertasGridDT = New PreciosOfertasGridDTDataTable()
        MyBase.Tables.Add(Me.tablePreciosOfertasGridDT)
        Me.tableLayOutFacturasDT = New LayOutFacturasDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutFacturasDT)
        Me.tableFacturasGridDT = New FacturasGridDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasGridDT)
        Me.tableLayOutProveedoresDT = New LayOutProveedoresDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutProveedoresDT)
        Me.tableConfiguracionFacturaElectronicaDT = New ConfiguracionFacturaElectronicaDTDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionFacturaElectronicaDT)
        Me.tableCatalogoGridDT = New CatalogoGridDTDataTable()
        MyBase.Tables.Add(Me.tableCatalogoGridDT)
        Me.tableLayOutCatalogoDT = New LayOutCatalogoDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutCatalogoDT)
        Me.tableBonificacionNCGridDT = New BonificacionNCGridDTDataTable()
        MyBase.Tables.Add(Me.tableBonificacionNCGridDT)
        Me.tableLayOutBonificacionNCDT = New LayOutBonificacionNCDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutBonificacionNCDT)
        Me.tableLayOutPedidosDT = New LayOutPedidosDTDataTable()
        MyBase.Tables.Add(Me.tableLayOutPedidosDT)
        Me.tableRitmoDeVentasDT = New RitmoDeVentasDTDataTable()
        MyBase.Tables.Add(Me.tableRitmoDeVentasDT)
        Me.tablecatalagoGastosDT = New catalagoGastosDTDataTable()
        MyBase.Tables.Add(Me.tablecatalagoGastosDT)
        Me.tableconfiguracionGastosDT = New configuracionGastosDTDataTable()
        MyBase.Tables.Add(Me.tableconfiguracionGastosDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConfiguracionGeneralDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeimpresorasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeserviciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetelefonicasLDI_DT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCambioPreciosGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutCambioPreciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutPreciosPedidosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePreciosPedidosGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutPreciosOfertasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePreciosOfertasGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutFacturasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutProveedoresDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConfiguracionFacturaElectronicaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCatalogoGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutCatalogoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBonificacionNCGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutBonificacionNCDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLayOutPedidosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRitmoDeVentasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializecatalagoGastosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeconfiguracionGastosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ConfiguracionGeneralDS = New ConfiguracionGeneralDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ConfiguracionGeneralDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnnivel As Global.System.Data.DataColumn
        
        Private columnpermitirMultiplesSesiones As Global.System.Data.DataColumn
        
        Private columnimprimirLogoEnFactura As Global.System.Data.DataColumn
        
        Private columnrestringirMargen As Global.System.Data.DataColumn
        
        Private columnpermitirDevolucionesCredito As Global.System.Data.DataColumn
        
        Private columnpresupuestoVenta As Global.System.Data.DataColumn
        
        Private columnfondoMaximoCaja As Global.System.Data.DataColumn
        
        Private columnporcentajeUtilidadMinima As Global.System.Data.DataColumn
        
        Private columnredondeo As Global.System.Data.DataColumn
        
        Private columnimprimirTicketVenta As Global.System.Data.DataColumn
        
        Private columnpedidosReposicionVenta As Global.System.Data.DataColumn
        
        Private columnexistenciaNegativo As Global.System.Data.DataColumn
        
        Private columnTasaIVA As Global.System.Data.DataColumn
        
        Private columnrutaRespaldo As Global.System.Data.DataColumn
        
        Private columnpagoConTarjetaCDP As Global.System.Data.DataColumn
        
        Private columnURLCDP As Global.System.Data.DataColumn
        
        Private columncompaniaCDP As Global.System.Data.DataColumn
        
        Private columnbranchCDP As Global.System.Data.DataColumn
        
        Private columnusuarioCDP As Global.System.Data.DataColumn
        
        Private columncontrasenaCDP As Global.System.Data.DataColumn
        
        Private columnmerchantCDP As Global.System.Data.DataColumn
        
        Private columnpagoConTarjetaLDI As Global.System.Data.DataColumn
        
        Private columnventaTAELDI As Global.System.Data.DataColumn
        
        Private columnservidorLDI As Global.System.Data.DataColumn
        
        Private columnpuertoLDI As Global.System.Data.DataColumn
        
        Private columnempresaLDI As Global.System.Data.DataColumn
        
        Private columnventaTAEPagaTodo As Global.System.Data.DataColumn
        
        Private columnpagoEmpresasPagaTodo As Global.System.Data.DataColumn
        
        Private columnrespaldarAutomaticamente As Global.System.Data.DataColumn
        
        Private columncodigoImpresora As Global.System.Data.DataColumn
        
        Private columnrutaImpresora As Global.System.Data.DataColumn
        
        Private columnutilizarCajonDinero As Global.System.Data.DataColumn
        
        Private columndiasVenta As Global.System.Data.DataColumn
        
        Private columnpagoEmpresasLDI As Global.System.Data.DataColumn
        
        Private columnnumeroAfiliacionLDI As Global.System.Data.DataColumn
        
        Private columnimprimirTicketEnPinPadLDI As Global.System.Data.DataColumn
        
        Private columnhrsVigenciaCotizaciones As Global.System.Data.DataColumn
        
        Private columnapartarInventarioCotizaciones As Global.System.Data.DataColumn
        
        Private columncolumnasTicket As Global.System.Data.DataColumn
        
        Private columnlogoEmpresa As Global.System.Data.DataColumn
        
        Private columnpedirLoteCaducidad As Global.System.Data.DataColumn
        
        Private columnmesesCaducidad As Global.System.Data.DataColumn
        
        Private columnproveedorPedidos As Global.System.Data.DataColumn
        
        Private columnporcentajeVentajaProveedor As Global.System.Data.DataColumn
        
        Private columnusuarioRecetaSALUTIS As Global.System.Data.DataColumn
        
        Private columncontraseñaRecetaSALUTIS As Global.System.Data.DataColumn
        
        Private columnregimenFiscal As Global.System.Data.DataColumn
        
        Private columncontraseñaVendedor As Global.System.Data.DataColumn
        
        Private columnventaTAEDatalogic As Global.System.Data.DataColumn
        
        Private columnusuarioDatalogic As Global.System.Data.DataColumn
        
        Private columncontrasenaDatalogic As Global.System.Data.DataColumn
        
        Private columngrupoDatalogic As Global.System.Data.DataColumn
        
        Private columncadenaDatalogic As Global.System.Data.DataColumn
        
        Private columntiendaDatalogic As Global.System.Data.DataColumn
        
        Private columnkeyDatalogic As Global.System.Data.DataColumn
        
        Private columntimeoutDatalogic As Global.System.Data.DataColumn
        
        Private columnurlDatalogic As Global.System.Data.DataColumn
        
        Private columninfoTicket As Global.System.Data.DataColumn
        
        Private columnimprimirIVA As Global.System.Data.DataColumn
        
        Private columnusuarioOperativoRecibirAbonos As Global.System.Data.DataColumn
        
        Private columnresumenDiarioTicket As Global.System.Data.DataColumn
        
        Private columnhabilitarNoMasTickets As Global.System.Data.DataColumn
        
        Private columnCIFNMT As Global.System.Data.DataColumn
        
        Private columnstoreCodeNMT As Global.System.Data.DataColumn
        
        Private columnuserNMT As Global.System.Data.DataColumn
        
        Private columnpasswordNMT As Global.System.Data.DataColumn
        
        Private columnextrasNMT As Global.System.Data.DataColumn
        
        Private columnimprimirTicketNMT As Global.System.Data.DataColumn
        
        Private columnstoreSerialNumberNMT As Global.System.Data.DataColumn
        
        Private columnproveedorTimbrado As Global.System.Data.DataColumn
        
        Private columnusuarioOperativoResumenDiario As Global.System.Data.DataColumn
        
        Private columnpagoServiciosDatalogic As Global.System.Data.DataColumn
        
        Private columnremesasPrepagoIntegral As Global.System.Data.DataColumn
        
        Private columnusuarioPI As Global.System.Data.DataColumn
        
        Private columncontrasenaPI As Global.System.Data.DataColumn
        
        Private columnidPuntoVentaPI As Global.System.Data.DataColumn
        
        Private columnventaTAE3VDigital As Global.System.Data.DataColumn
        
        Private columnurl3VDigital As Global.System.Data.DataColumn
        
        Private columnusuario3VDigital As Global.System.Data.DataColumn
        
        Private columnpassword3VDigital As Global.System.Data.DataColumn
        
        Private columntimeOut3VDigital As Global.System.Data.DataColumn
        
        Private columnventaTAEServyTAE As Global.System.Data.DataColumn
        
        Private columnurlServyTAE As Global.System.Data.DataColumn
        
        Private columnusuarioServyTAE As Global.System.Data.DataColumn
        
        Private columnpasswordServyTAE As Global.System.Data.DataColumn
        
        Private columntimeOutServyTAE As Global.System.Data.DataColumn
        
        Public Event ConfiguracionGeneralDTRowChanging As ConfiguracionGeneralDTRowChangeEventHandler
        
        Public Event ConfiguracionGeneralDTRowChanged As ConfiguracionGeneralDTRowChangeEventHandler
        
        Public Event ConfiguracionGeneralDTRowDeleting As ConfiguracionGeneralDTRowChangeEventHandler
        
        Public Event ConfiguracionGeneralDTRowDeleted As ConfiguracionGeneralDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ConfiguracionGeneralDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nivelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnivel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property permitirMultiplesSesionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpermitirMultiplesSesiones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imprimirLogoEnFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimprimirLogoEnFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property restringirMargenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrestringirMargen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property permitirDevolucionesCreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpermitirDevolucionesCredito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property presupuestoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpresupuestoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fondoMaximoCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfondoMaximoCaja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeUtilidadMinimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeUtilidadMinima
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property redondeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnredondeo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imprimirTicketVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimprimirTicketVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pedidosReposicionVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpedidosReposicionVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaNegativoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaNegativo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rutaRespaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaRespaldo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagoConTarjetaCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagoConTarjetaCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property URLCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnURLCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property companiaCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncompaniaCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property branchCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbranchCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contrasenaCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontrasenaCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property merchantCDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmerchantCDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagoConTarjetaLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagoConTarjetaLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaTAELDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaTAELDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property servidorLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservidorLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property puertoLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpuertoLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property empresaLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnempresaLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaTAEPagaTodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaTAEPagaTodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagoEmpresasPagaTodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagoEmpresasPagaTodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property respaldarAutomaticamenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrespaldarAutomaticamente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoImpresoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoImpresora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rutaImpresoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaImpresora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property utilizarCajonDineroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnutilizarCajonDinero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property diasVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiasVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagoEmpresasLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagoEmpresasLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroAfiliacionLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroAfiliacionLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imprimirTicketEnPinPadLDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimprimirTicketEnPinPadLDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property hrsVigenciaCotizacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhrsVigenciaCotizaciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property apartarInventarioCotizacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnapartarInventarioCotizaciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property columnasTicketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolumnasTicket
            End Get
        End Property
        
    End Class
    
End Class
