Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FacturaDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrenglonNull()
            Me(Me.tableFacturaDT.renglonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFacturaNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.fechaFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFacturaNull()
            Me(Me.tableFacturaDT.fechaFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableFacturaDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadConCargoNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.cantidadConCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadConCargoNull()
            Me(Me.tableFacturaDT.cantidadConCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadSinCargoNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.cantidadSinCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadSinCargoNull()
            Me(Me.tableFacturaDT.cantidadSinCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tableFacturaDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstasaIVANull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.tasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettasaIVANull()
            Me(Me.tableFacturaDT.tasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoOfertaNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.descuentoOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoOfertaNull()
            Me(Me.tableFacturaDT.descuentoOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.descuentoFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoFinancieroNull()
            Me(Me.tableFacturaDT.descuentoFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioPedidoNull() As Boolean
            Return Me.IsNull(Me.tableFacturaDT.folioPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioPedidoNull()
            Me(Me.tableFacturaDT.folioPedidoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductosProveedoresBonificacionNCDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosProveedoresBonificacionNCDT As ProductosProveedoresBonificacionNCDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosProveedoresBonificacionNCDT = CType(Me.Table,ProductosProveedoresBonificacionNCDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Return CType(Me(Me.tableProductosProveedoresBonificacionNCDT.fechaColumn),Date)
            End Get
            Set
                Me(Me.tableProductosProveedoresBonificacionNCDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableProductosProveedoresBonificacionNCDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableProductosProveedoresBonificacionNCDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableProductosProveedoresBonificacionNCDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableProductosProveedoresBonificacionNCDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableProductosProveedoresBonificacionNCDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableProductosProveedoresBonificacionNCDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeBonificacion() As Decimal
            Get
                Return CType(Me(Me.tableProductosProveedoresBonificacionNCDT.porcentajeBonificacionColumn),Decimal)
            End Get
            Set
                Me(Me.tableProductosProveedoresBonificacionNCDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReporteComprasVistaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteComprasVistaDT As ReporteComprasVistaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteComprasVistaDT = CType(Me.Table,ReporteComprasVistaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableReporteComprasVistaDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableReporteComprasVistaDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEAN() As String
            Get
                Return CType(Me(Me.tableReporteComprasVistaDT.codigoEANColumn),String)
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.codigoEANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFactura() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.fechaFacturaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaFactura' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.fechaFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.nombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreProveedor' in table 'ReporteComprasVistaDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.codigoUsuarioCajeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCajero' in table 'ReporteComprasVistaDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ReporteComprasVistaDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.cantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.precioUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.importeOfertaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeOferta' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.importeFinancieroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeFinanciero' in table 'ReporteComprasVistaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.importeTasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeTasaIVA' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.subTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'subTotal' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.totalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'total' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.totalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property devoluciones() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.devolucionesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'devoluciones' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.devolucionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.seguimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.seguimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.tipoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoProducto' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.tipoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gravaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.gravaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gravaIVA' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.gravaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property departamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.departamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'departamento' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.departamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducable() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteComprasVistaDT.caducableColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducable' in table 'ReporteComprasVistaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.caducableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador1() As String
            Get
                If Me.Isagrupador1Null Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableReporteComprasVistaDT.agrupador1Column),String)
                End If
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.agrupador1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador2() As String
            Get
                If Me.Isagrupador2Null Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableReporteComprasVistaDT.agrupador2Column),String)
                End If
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.agrupador2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador3() As String
            Get
                If Me.Isagrupador3Null Then
                    Return Nothing
                Else
                    Return CType(Me(Me.tableReporteComprasVistaDT.agrupador3Column),String)
                End If
            End Get
            Set
                Me(Me.tableReporteComprasVistaDT.agrupador3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFacturaNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.fechaFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFacturaNull()
            Me(Me.tableReporteComprasVistaDT.fechaFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreProveedorNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.nombreProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreProveedorNull()
            Me(Me.tableReporteComprasVistaDT.nombreProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCajeroNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.codigoUsuarioCajeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCajeroNull()
            Me(Me.tableReporteComprasVistaDT.codigoUsuarioCajeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableReporteComprasVistaDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableReporteComprasVistaDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.precioUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioUnitarioNull()
            Me(Me.tableReporteComprasVistaDT.precioUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteOfertaNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.importeOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteOfertaNull()
            Me(Me.tableReporteComprasVistaDT.importeOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.importeFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteFinancieroNull()
            Me(Me.tableReporteComprasVistaDT.importeFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.importeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTasaIVANull()
            Me(Me.tableReporteComprasVistaDT.importeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssubTotalNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.subTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsubTotalNull()
            Me(Me.tableReporteComprasVistaDT.subTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstotalNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.totalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettotalNull()
            Me(Me.tableReporteComprasVistaDT.totalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdevolucionesNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.devolucionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdevolucionesNull()
            Me(Me.tableReporteComprasVistaDT.devolucionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            Me(Me.tableReporteComprasVistaDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.tipoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoProductoNull()
            Me(Me.tableReporteComprasVistaDT.tipoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgravaIVANull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.gravaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgravaIVANull()
            Me(Me.tableReporteComprasVistaDT.gravaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.departamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdepartamentoNull()
            Me(Me.tableReporteComprasVistaDT.departamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducableNull() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.caducableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducableNull()
            Me(Me.tableReporteComprasVistaDT.caducableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador1Null() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.agrupador1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagrupador1Null()
            Me(Me.tableReporteComprasVistaDT.agrupador1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador2Null() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.agrupador2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagrupador2Null()
            Me(Me.tableReporteComprasVistaDT.agrupador2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador3Null() As Boolean
            Return Me.IsNull(Me.tableReporteComprasVistaDT.agrupador3Column)
        End Function
        
    End Class
    
End Class
