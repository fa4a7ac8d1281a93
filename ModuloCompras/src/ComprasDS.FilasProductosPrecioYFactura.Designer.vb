Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class RepDevolucionesCompraDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableRepDevolucionesCompraDT As RepDevolucionesCompraDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioCompraNull()
            Me(Me.tableRepDevolucionesCompraDT.folioCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.fechaDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaDevolucionNull()
            Me(Me.tableRepDevolucionesCompraDT.fechaDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssubTotalNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.subTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsubTotalNull()
            Me(Me.tableRepDevolucionesCompraDT.subTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteOfertaNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.importeOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteOfertaNull()
            Me(Me.tableRepDevolucionesCompraDT.importeOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.importeFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteFinancieroNull()
            Me(Me.tableRepDevolucionesCompraDT.importeFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.importeBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteBonificacionNull()
            Me(Me.tableRepDevolucionesCompraDT.importeBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteIVANull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.importeIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteIVANull()
            Me(Me.tableRepDevolucionesCompraDT.importeIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableRepDevolucionesCompraDT.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableRepDevolucionesCompraDT.TotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class productosPrecioDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableproductosPrecioDT As productosPrecioDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableproductosPrecioDT = CType(Me.Table,productosPrecioDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigopProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.codigopProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigopProducto' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.codigopProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublico() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.precioPublicoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublico' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.precioPublicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.costoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costo' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.costoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.descuento1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento1' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.descuento1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precio2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.precio2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precio2' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.precio2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.descuento2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento2' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.descuento2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioEspecial() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.precioEspecialColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioEspecial' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.precioEspecialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioNeto() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.precioNetoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioNeto' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.precioNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margenPV() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.margenPVColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margenPV' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.margenPVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margen() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.margenColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margen' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.margenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosPrecioDT.porcentajeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeTasaIVA' in table 'productosPrecioDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosPrecioDT.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigopProductoNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.codigopProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigopProductoNull()
            Me(Me.tableproductosPrecioDT.codigopProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tableproductosPrecioDT.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableproductosPrecioDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.precioPublicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoNull()
            Me(Me.tableproductosPrecioDT.precioPublicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.costoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoNull()
            Me(Me.tableproductosPrecioDT.costoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento1Null() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.descuento1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento1Null()
            Me(Me.tableproductosPrecioDT.descuento1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isprecio2Null() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.precio2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setprecio2Null()
            Me(Me.tableproductosPrecioDT.precio2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento2Null() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.descuento2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento2Null()
            Me(Me.tableproductosPrecioDT.descuento2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioEspecialNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.precioEspecialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioEspecialNull()
            Me(Me.tableproductosPrecioDT.precioEspecialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNetoNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.precioNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNetoNull()
            Me(Me.tableproductosPrecioDT.precioNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenPVNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.margenPVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenPVNull()
            Me(Me.tableproductosPrecioDT.margenPVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenNull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.margenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenNull()
            Me(Me.tableproductosPrecioDT.margenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableproductosPrecioDT.porcentajeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeTasaIVANull()
            Me(Me.tableproductosPrecioDT.porcentajeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FacturaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFacturaDT As FacturaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFacturaDT = CType(Me.Table,FacturaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.folioFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioFactura' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.folioFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.codigoProductoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.renglonColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFactura() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.fechaFacturaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaFactura' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.fechaFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadConCargo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.cantidadConCargoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadConCargo' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.cantidadConCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadSinCargo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.cantidadSinCargoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadSinCargo' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.cantidadSinCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmacia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.precioFarmaciaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.tasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVA' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoOferta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.descuentoOfertaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoOferta' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.descuentoOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoFinanciero() As Double
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.descuentoFinancieroColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoFinanciero' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.descuentoFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPedido() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturaDT.folioPedidoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioPedido' in table 'FacturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturaDT.folioPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableFacturaDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableFacturaDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioFacturaNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.folioFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioFacturaNull()
            Me(Me.tableFacturaDT.folioFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableFacturaDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrenglonNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.renglonColumn)
        End Function
        
    End Class
    
End Class
