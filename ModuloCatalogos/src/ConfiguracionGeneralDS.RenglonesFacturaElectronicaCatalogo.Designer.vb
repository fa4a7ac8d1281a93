Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionFacturaElectronicaDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaLlave() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.rutaLlaveColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.rutaLlaveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAprobacion() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property añoAprobacion() As Integer
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.añoAprobacionColumn),Integer)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.añoAprobacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioInicial() As Integer
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.folioInicialColumn),Integer)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.folioInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioFinal() As Integer
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.folioFinalColumn),Integer)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.folioFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property consecutivo() As Integer
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.consecutivoColumn),Integer)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.consecutivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property serie() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.serieColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.serieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivosXMLyPDF() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.rutaArchivosXMLyPDFColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.rutaArchivosXMLyPDFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property impresionEnTicket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.impresionEnTicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'impresionEnTicket' in table 'ConfiguracionFacturaElectronicaDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.impresionEnTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoFacturacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.tipoFacturacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoFacturacion' in table 'ConfiguracionFacturaElectronicaDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.tipoFacturacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property webServiceProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'webServiceProveedor' in table 'ConfiguracionFacturaElectronicaDT"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaCertificadoProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaCertificadoProveedor' in table 'ConfiguracionFacturaElectroni"& _ 
                            "caDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAprobacionCBB() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionCBBColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroAprobacionCBB' in table 'ConfiguracionFacturaElectronicaDT"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionCBBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaAprobacionCBB() As Date
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.fechaAprobacionCBBColumn),Date)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.fechaAprobacionCBBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imagenCBB() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.imagenCBBColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'imagenCBB' in table 'ConfiguracionFacturaElectronicaDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.imagenCBBColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPersona() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.tipoPersonaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPersona' in table 'ConfiguracionFacturaElectronicaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.tipoPersonaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property facturaGlobal() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.facturaGlobalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'facturaGlobal' in table 'ConfiguracionFacturaElectronicaDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.facturaGlobalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property webServiceCancelacionProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceCancelacionProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'webServiceCancelacionProveedor' in table 'ConfiguracionFacturaEle"& _ 
                            "ctronicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceCancelacionProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property urlTimbradoPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.urlTimbradoPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlTimbradoPAX' in table 'ConfiguracionFacturaElectronicaDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.urlTimbradoPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioTimbradoPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioTimbradoPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioTimbradoPAX' in table 'ConfiguracionFacturaElectronicaDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioTimbradoPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contrasenaTimbradoPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaTimbradoPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contrasenaTimbradoPAX' in table 'ConfiguracionFacturaElectronicaD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaTimbradoPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property urlCancelacionPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.urlCancelacionPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlCancelacionPAX' in table 'ConfiguracionFacturaElectronicaDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.urlCancelacionPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioCancelacionPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioCancelacionPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioCancelacionPAX' in table 'ConfiguracionFacturaElectronicaD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioCancelacionPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contrasenaCancelacionPAX() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaCancelacionPAXColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contrasenaCancelacionPAX' in table 'ConfiguracionFacturaElectroni"& _ 
                            "caDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaCancelacionPAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimpresionEnTicketNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.impresionEnTicketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimpresionEnTicketNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.impresionEnTicketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoFacturacionNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.tipoFacturacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoFacturacionNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.tipoFacturacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IswebServiceProveedorNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.webServiceProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetwebServiceProveedorNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaCertificadoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaCertificadoProveedorNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroAprobacionCBBNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionCBBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroAprobacionCBBNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.numeroAprobacionCBBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimagenCBBNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.imagenCBBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimagenCBBNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.imagenCBBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPersonaNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.tipoPersonaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPersonaNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.tipoPersonaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfacturaGlobalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.facturaGlobalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfacturaGlobalNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.facturaGlobalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IswebServiceCancelacionProveedorNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.webServiceCancelacionProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetwebServiceCancelacionProveedorNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.webServiceCancelacionProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsurlTimbradoPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.urlTimbradoPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeturlTimbradoPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.urlTimbradoPAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioTimbradoPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.usuarioTimbradoPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioTimbradoPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioTimbradoPAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontrasenaTimbradoPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.contrasenaTimbradoPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontrasenaTimbradoPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaTimbradoPAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsurlCancelacionPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.urlCancelacionPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeturlCancelacionPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.urlCancelacionPAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioCancelacionPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.usuarioCancelacionPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioCancelacionPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.usuarioCancelacionPAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontrasenaCancelacionPAXNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionFacturaElectronicaDT.contrasenaCancelacionPAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontrasenaCancelacionPAXNull()
            Me(Me.tableConfiguracionFacturaElectronicaDT.contrasenaCancelacionPAXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CatalogoGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCatalogoGridDT As CatalogoGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCatalogoGridDT = CType(Me.Table,CatalogoGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCatalogoGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'CatalogoGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalogoGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalogoGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'CatalogoGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalogoGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalogoGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'CatalogoGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalogoGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tableCatalogoGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'CatalogoGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCatalogoGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableCatalogoGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableCatalogoGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tableCatalogoGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tableCatalogoGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tableCatalogoGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tableCatalogoGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tableCatalogoGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tableCatalogoGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LayOutCatalogoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutCatalogoDT As LayOutCatalogoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutCatalogoDT = CType(Me.Table,LayOutCatalogoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.rutaArchivoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
