Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReporteCOFEPRISDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreMedico() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.nombreMedicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreMedico' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.nombreMedicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cedula() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.cedulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cedula' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.cedulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property domicilioMedico() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.domicilioMedicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'domicilioMedico' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.domicilioMedicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property receta() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.recetaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'receta' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.recetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property consecutivo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.consecutivoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'consecutivo' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.consecutivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property consecutivoReceta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.consecutivoRecetaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'consecutivoReceta' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.consecutivoRecetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existencia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporteCOFEPRISDT.existenciaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existencia' in table 'ReporteCOFEPRISDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCOFEPRISDT.existenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioMovimientoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.folioMovimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioMovimientoNull()
            Me(Me.tableReporteCOFEPRISDT.folioMovimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreferenciaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.referenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreferenciaNull()
            Me(Me.tableReporteCOFEPRISDT.referenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaEntradaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.fechaEntradaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaEntradaNull()
            Me(Me.tableReporteCOFEPRISDT.fechaEntradaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaSalidaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.fechaSalidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaSalidaNull()
            Me(Me.tableReporteCOFEPRISDT.fechaSalidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableReporteCOFEPRISDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableReporteCOFEPRISDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableReporteCOFEPRISDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableReporteCOFEPRISDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreMedicoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.nombreMedicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreMedicoNull()
            Me(Me.tableReporteCOFEPRISDT.nombreMedicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscedulaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.cedulaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcedulaNull()
            Me(Me.tableReporteCOFEPRISDT.cedulaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdomicilioMedicoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.domicilioMedicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdomicilioMedicoNull()
            Me(Me.tableReporteCOFEPRISDT.domicilioMedicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrecetaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.recetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrecetaNull()
            Me(Me.tableReporteCOFEPRISDT.recetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsconsecutivoNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.consecutivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetconsecutivoNull()
            Me(Me.tableReporteCOFEPRISDT.consecutivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsconsecutivoRecetaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.consecutivoRecetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetconsecutivoRecetaNull()
            Me(Me.tableReporteCOFEPRISDT.consecutivoRecetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCOFEPRISDT.existenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaNull()
            Me(Me.tableReporteCOFEPRISDT.existenciaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReporteCirculoSDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteCirculoSDT As ReporteCirculoSDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteCirculoSDT = CType(Me.Table,ReporteCirculoSDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tarjeta() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.TarjetaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Tarjeta' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.TarjetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.FechaHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaHora' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.FechaHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sesion() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.SesionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sesion' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.SesionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FolioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.FolioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FolioVenta' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.FolioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Autorizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.AutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Autorizacion' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.AutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodigoCadena() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.CodigoCadenaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoCadena' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.CodigoCadenaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodigoSucursal() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.CodigoSucursalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoSucursal' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.CodigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Producto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.ProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Producto' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.ProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PiezasPagadas() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.PiezasPagadasColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PiezasPagadas' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.PiezasPagadasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PiezasGratis() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.PiezasGratisColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PiezasGratis' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.PiezasGratisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrecioFijo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.PrecioFijoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioFijo' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.PrecioFijoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PorcentajeDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.PorcentajeDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PorcentajeDescuento' in table 'ReporteCirculoSDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.PorcentajeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MontoDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.MontoDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MontoDescuento' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.MontoDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.tipoPrecioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPrecio' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioMaximoPublico() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.precioMaximoPublicoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioMaximoPublico' in table 'ReporteCirculoSDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.precioMaximoPublicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioMostrador() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.precioMostradorColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioMostrador' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.precioMostradorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.agrupador1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agrupador1' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.agrupador1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteCirculoSDT.agrupador2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agrupador2' in table 'ReporteCirculoSDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteCirculoSDT.agrupador2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTarjetaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.TarjetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTarjetaNull()
            Me(Me.tableReporteCirculoSDT.TarjetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaHoraNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.FechaHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaHoraNull()
            Me(Me.tableReporteCirculoSDT.FechaHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSesionNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.SesionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSesionNull()
            Me(Me.tableReporteCirculoSDT.SesionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFolioVentaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.FolioVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFolioVentaNull()
            Me(Me.tableReporteCirculoSDT.FolioVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.AutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutorizacionNull()
            Me(Me.tableReporteCirculoSDT.AutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodigoCadenaNull() As Boolean
            Return Me.IsNull(Me.tableReporteCirculoSDT.CodigoCadenaColumn)
        End Function
        
    End Class
    
End Class
