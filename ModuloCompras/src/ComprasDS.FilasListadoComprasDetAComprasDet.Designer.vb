Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListadoComprasDetRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.precioUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeOferta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.porcentajeOfertaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeOferta' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.porcentajeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.importeOfertaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeOferta' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeFinanciero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.porcentajeFinancieroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeFinanciero' in table 'ListadoComprasDet' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.porcentajeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.importeFinancieroColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeFinanciero' in table 'ListadoComprasDet' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.codigoTasaIVAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.porcentajeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeTasaIVA' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.importeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeTasaIVA' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioconIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.precioconIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioConIVA' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.precioconIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListadoComprasCabRow() As ListadoComprasCabRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ListadoComprasCab_ListadoComprasDet")),ListadoComprasCabRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ListadoComprasCab_ListadoComprasDet"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableListadoComprasDet.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadCompraNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.cantidadCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadCompraNull()
            Me(Me.tableListadoComprasDet.cantidadCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadDevueltaNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.cantidadDevueltaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadDevueltaNull()
            Me(Me.tableListadoComprasDet.cantidadDevueltaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.precioUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioUnitarioNull()
            Me(Me.tableListadoComprasDet.precioUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeOfertaNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.porcentajeOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeOfertaNull()
            Me(Me.tableListadoComprasDet.porcentajeOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteOfertaNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.importeOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteOfertaNull()
            Me(Me.tableListadoComprasDet.importeOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.porcentajeFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeFinancieroNull()
            Me(Me.tableListadoComprasDet.porcentajeFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.importeFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteFinancieroNull()
            Me(Me.tableListadoComprasDet.importeFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me(Me.tableListadoComprasDet.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.porcentajeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeTasaIVANull()
            Me(Me.tableListadoComprasDet.porcentajeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.importeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTasaIVANull()
            Me(Me.tableListadoComprasDet.importeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioconIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasDet.precioconIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioconIVANull()
            Me(Me.tableListadoComprasDet.precioconIVAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ComprasCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableComprasCabDT As ComprasCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComprasCabDT = CType(Me.Table,ComprasCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableComprasCabDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableComprasCabDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCabDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCompra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableComprasCabDT.fechaCompraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCompra' in table 'ComprasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCabDT.fechaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaDocumento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableComprasCabDT.fechaDocumentoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaDocumento' in table 'ComprasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCabDT.fechaDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPedido() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.folioPedidoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.folioPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioRecepcion() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.folioRecepcionColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.folioRecepcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                Return CType(Me(Me.tableComprasCabDT.subTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasCabDT.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                Return CType(Me(Me.tableComprasCabDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasCabDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tableComprasCabDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasCabDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tableComprasCabDT.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasCabDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCompra() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.tipoCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.tipoCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioFactura() As String
            Get
                Return CType(Me(Me.tableComprasCabDT.folioFacturaColumn),String)
            End Get
            Set
                Me(Me.tableComprasCabDT.folioFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableComprasCabDT.nombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreProveedor' in table 'ComprasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCabDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionLaboratorio() As String
            Get
                Try 
                    Return CType(Me(Me.tableComprasCabDT.descripcionLaboratorioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionLaboratorio' in table 'ComprasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCabDT.descripcionLaboratorioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RFCProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableComprasCabDT.RFCProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFCProveedor' in table 'ComprasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCabDT.RFCProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCompraNull() As Boolean
            Return Me.IsNull(Me.tableComprasCabDT.fechaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCompraNull()
            Me(Me.tableComprasCabDT.fechaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableComprasCabDT.fechaDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaDocumentoNull()
            Me(Me.tableComprasCabDT.fechaDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreProveedorNull() As Boolean
            Return Me.IsNull(Me.tableComprasCabDT.nombreProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreProveedorNull()
            Me(Me.tableComprasCabDT.nombreProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionLaboratorioNull() As Boolean
            Return Me.IsNull(Me.tableComprasCabDT.descripcionLaboratorioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionLaboratorioNull()
            Me(Me.tableComprasCabDT.descripcionLaboratorioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRFCProveedorNull() As Boolean
            Return Me.IsNull(Me.tableComprasCabDT.RFCProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRFCProveedorNull()
            Me(Me.tableComprasCabDT.RFCProveedorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ComprasDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableComprasDetDT As ComprasDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComprasDetDT = CType(Me.Table,ComprasDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableComprasDetDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasDetDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableComprasDetDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasDetDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableComprasDetDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Return CType(Me(Me.tableComprasDetDT.renglonColumn),Short)
            End Get
            Set
                Me(Me.tableComprasDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableComprasDetDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableComprasDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableComprasDetDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ComprasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasDetDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadCompra() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.cantidadCompraColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.cantidadCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadDevuelta() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.cantidadDevueltaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.cantidadDevueltaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadPedida() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.cantidadPedidaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.cantidadPedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadSurtida() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.cantidadSurtidaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.cantidadSurtidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.precioUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeOferta() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.porcentajeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.porcentajeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.porcentajeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.porcentajeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Return CType(Me(Me.tableComprasDetDT.codigoTasaIVAColumn),Short)
            End Get
            Set
                Me(Me.tableComprasDetDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.porcentajeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableComprasDetDT.importeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasDetDT.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableComprasDetDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableComprasDetDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
