Option Strict Off
Option Explicit On

Partial Public Class DevolucionesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevolucionesEgresosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableDevolucionesEgresosDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Return CType(Me(Me.tableDevolucionesEgresosDT.codigoCajaColumn),Short)
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Return CType(Me(Me.tableDevolucionesEgresosDT.codigoUsuarioCajeroColumn),String)
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaEgreso() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionesEgresosDT.fechaEgresoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaEgreso' in table 'DevolucionesEgresosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.fechaEgresoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaHoraEgreso() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionesEgresosDT.fechaHoraEgresoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaHoraEgreso' in table 'DevolucionesEgresosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.fechaHoraEgresoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionesEgresosDT.numeroDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroDocumento' in table 'DevolucionesEgresosDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.numeroDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAutorizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionesEgresosDT.numeroAutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroAutorizacion' in table 'DevolucionesEgresosDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.numeroAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importePago() As Decimal
            Get
                Return CType(Me(Me.tableDevolucionesEgresosDT.importePagoColumn),Decimal)
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.importePagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCambio() As Decimal
            Get
                Return CType(Me(Me.tableDevolucionesEgresosDT.tipoCambioColumn),Decimal)
            End Get
            Set
                Me(Me.tableDevolucionesEgresosDT.tipoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaEgresoNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionesEgresosDT.fechaEgresoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaEgresoNull()
            Me(Me.tableDevolucionesEgresosDT.fechaEgresoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaHoraEgresoNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionesEgresosDT.fechaHoraEgresoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaHoraEgresoNull()
            Me(Me.tableDevolucionesEgresosDT.fechaHoraEgresoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionesEgresosDT.numeroDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroDocumentoNull()
            Me(Me.tableDevolucionesEgresosDT.numeroDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionesEgresosDT.numeroAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroAutorizacionNull()
            Me(Me.tableDevolucionesEgresosDT.numeroAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class venDevolucionesDetRow
        Inherits Global.System.Data.DataRow
        
        Private tablevenDevolucionesDet As venDevolucionesDetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevenDevolucionesDet = CType(Me.Table,venDevolucionesDetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioDevolucion() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.folioDevolucionColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.folioDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevenDevolucionesDet.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'venDevolucionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.renglonColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenDevolucionesDet.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'venDevolucionesDet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.cantidadColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadDevuelta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenDevolucionesDet.cantidadDevueltaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadDevuelta' in table 'venDevolucionesDet' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.cantidadDevueltaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.costoUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.precioUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeDescuento() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.porcentajeDescuentoColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.porcentajeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.importeDescuentoColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.codigoTasaIVAColumn),Short)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.porcentajeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesDet.importeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suma() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevenDevolucionesDet.SumaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Suma' in table 'venDevolucionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenDevolucionesDet.SumaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tablevenDevolucionesDet.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tablevenDevolucionesDet.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tablevenDevolucionesDet.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tablevenDevolucionesDet.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadDevueltaNull() As Boolean
            Return Me.IsNull(Me.tablevenDevolucionesDet.cantidadDevueltaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadDevueltaNull()
            Me(Me.tablevenDevolucionesDet.cantidadDevueltaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSumaNull() As Boolean
            Return Me.IsNull(Me.tablevenDevolucionesDet.SumaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSumaNull()
            Me(Me.tablevenDevolucionesDet.SumaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class venDevolucionesCabRow
        Inherits Global.System.Data.DataRow
        
        Private tablevenDevolucionesCab As venDevolucionesCabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevenDevolucionesCab = CType(Me.Table,venDevolucionesCabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioDevolucion() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.folioDevolucionColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.folioDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaDevolucion() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevenDevolucionesCab.fechaDevolucionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaDevolucion' in table 'venDevolucionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.fechaDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoDevolucion() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.tipoDevolucionColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.tipoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.folioVentaColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.codigoCajaColumn),Short)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.codigoUsuarioCajeroColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioAutorizacion() As String
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.codigoUsuarioAutorizacionColumn),String)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.codigoUsuarioAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.subTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.importeDescuentoColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeRedondeo() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.importeRedondeoColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.importeRedondeoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCopago() As Decimal
            Get
                Return CType(Me(Me.tablevenDevolucionesCab.importeCopagoColumn),Decimal)
            End Get
            Set
                Me(Me.tablevenDevolucionesCab.importeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaDevolucionNull() As Boolean
            Return Me.IsNull(Me.tablevenDevolucionesCab.fechaDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaDevolucionNull()
            Me(Me.tablevenDevolucionesCab.fechaDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DevolucionDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableDevolucionDT As DevolucionDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDevolucionDT = CType(Me.Table,DevolucionDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Codigo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.CodigoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Codigo' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descripcion' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ubicacionInventario() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.ubicacionInventarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ubicacionInventario' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.ubicacionInventarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Precio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.PrecioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Precio' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descuento() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.DescuentoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descuento' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.DescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.ImporteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableDevolucionDT.CodRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodRelacionado' in table 'DevolucionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDevolucionDT.CodRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionDT.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodigoNull()
            Me(Me.tableDevolucionDT.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionDT.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableDevolucionDT.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsubicacionInventarioNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionDT.ubicacionInventarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetubicacionInventarioNull()
            Me(Me.tableDevolucionDT.ubicacionInventarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionDT.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableDevolucionDT.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tableDevolucionDT.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrecioNull()
            Me(Me.tableDevolucionDT.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
