Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ContenidoDatosVentasDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaNull()
            Me(Me.tableContenidoDatosVentasDT.fechaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ContenidoDatosPagoServiciosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableContenidoDatosPagoServiciosDT As ContenidoDatosPagoServiciosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableContenidoDatosPagoServiciosDT = CType(Me.Table,ContenidoDatosPagoServiciosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPago() As String
            Get
                Return CType(Me(Me.tableContenidoDatosPagoServiciosDT.folioPagoColumn),String)
            End Get
            Set
                Me(Me.tableContenidoDatosPagoServiciosDT.folioPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoServicio() As Short
            Get
                Return CType(Me(Me.tableContenidoDatosPagoServiciosDT.codigoServicioColumn),Short)
            End Get
            Set
                Me(Me.tableContenidoDatosPagoServiciosDT.codigoServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDato() As Short
            Get
                Return CType(Me(Me.tableContenidoDatosPagoServiciosDT.codigoDatoColumn),Short)
            End Get
            Set
                Me(Me.tableContenidoDatosPagoServiciosDT.codigoDatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contenidoDato() As String
            Get
                Return CType(Me(Me.tableContenidoDatosPagoServiciosDT.contenidoDatoColumn),String)
            End Get
            Set
                Me(Me.tableContenidoDatosPagoServiciosDT.contenidoDatoColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PagosServiciosDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePagosServiciosDetDT As PagosServiciosDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePagosServiciosDetDT = CType(Me.Table,PagosServiciosDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPago() As String
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.folioPagoColumn),String)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.folioPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoServicioElectronico() As Integer
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.codigoServicioElectronicoColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.codigoServicioElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.codigoCajaColumn),Short)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoServicio() As Short
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.tipoServicioColumn),Short)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.tipoServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaHoraTransaccion() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.fechaHoraTransaccionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaHoraTransaccion' in table 'PagosServiciosDetDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.fechaHoraTransaccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.referenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'referencia' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.referenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idOperacion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.idOperacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idOperacion' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.idOperacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property confirmacion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.confirmacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'confirmacion' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.confirmacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.importeColumn),Double)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Double
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.importeIVAColumn),Double)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noSecUnico() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.noSecUnicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noSecUnico' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.noSecUnicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noSecUnicoPT() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.noSecUnicoPTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noSecUnicoPT' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.noSecUnicoPTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.NoFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoFactura' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.NoFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRespuesta() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.codigoRespuestaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRespuesta' in table 'PagosServiciosDetDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.codigoRespuestaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cargoXServicio() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.cargoXServicioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cargoXServicio' in table 'PagosServiciosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.cargoXServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IVACargoXServicio() As Double
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.IVACargoXServicioColumn),Double)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.IVACargoXServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esNIPContingencia() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.esNIPContingenciaColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'esNIPContingencia' in table 'PagosServiciosDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.esNIPContingenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property esReversoDevol() As Byte
            Get
                Return CType(Me(Me.tablePagosServiciosDetDT.esReversoDevolColumn),Byte)
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.esReversoDevolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCambioEfectivo() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.importeCambioEfectivoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeCambioEfectivo' in table 'PagosServiciosDetDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.importeCambioEfectivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosServiciosDetDT.codigoUsuarioCajeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCajero' in table 'PagosServiciosDetDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosServiciosDetDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaHoraTransaccionNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.fechaHoraTransaccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaHoraTransaccionNull()
            Me(Me.tablePagosServiciosDetDT.fechaHoraTransaccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKUNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.SKUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKUNull()
            Me(Me.tablePagosServiciosDetDT.SKUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreferenciaNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.referenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreferenciaNull()
            Me(Me.tablePagosServiciosDetDT.referenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidOperacionNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.idOperacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidOperacionNull()
            Me(Me.tablePagosServiciosDetDT.idOperacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsconfirmacionNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.confirmacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetconfirmacionNull()
            Me(Me.tablePagosServiciosDetDT.confirmacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnoSecUnicoNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.noSecUnicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnoSecUnicoNull()
            Me(Me.tablePagosServiciosDetDT.noSecUnicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnoSecUnicoPTNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.noSecUnicoPTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnoSecUnicoPTNull()
            Me(Me.tablePagosServiciosDetDT.noSecUnicoPTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoFacturaNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.NoFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoFacturaNull()
            Me(Me.tablePagosServiciosDetDT.NoFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRespuestaNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.codigoRespuestaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRespuestaNull()
            Me(Me.tablePagosServiciosDetDT.codigoRespuestaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscargoXServicioNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.cargoXServicioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcargoXServicioNull()
            Me(Me.tablePagosServiciosDetDT.cargoXServicioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsesNIPContingenciaNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.esNIPContingenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetesNIPContingenciaNull()
            Me(Me.tablePagosServiciosDetDT.esNIPContingenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteCambioEfectivoNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.importeCambioEfectivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteCambioEfectivoNull()
            Me(Me.tablePagosServiciosDetDT.importeCambioEfectivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCajeroNull() As Boolean
            Return Me.IsNull(Me.tablePagosServiciosDetDT.codigoUsuarioCajeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCajeroNull()
            Me(Me.tablePagosServiciosDetDT.codigoUsuarioCajeroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IngresosFormaPagoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableIngresosFormaPagoDT As IngresosFormaPagoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIngresosFormaPagoDT = CType(Me.Table,IngresosFormaPagoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionFormaPago() As String
            Get
                Try 
                    Return CType(Me(Me.tableIngresosFormaPagoDT.descripcionFormaPagoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionFormaPago' in table 'IngresosFormaPagoDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosFormaPagoDT.descripcionFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importePago() As Double
            Get
                Try 
                    Return CType(Me(Me.tableIngresosFormaPagoDT.importePagoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importePago' in table 'IngresosFormaPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosFormaPagoDT.importePagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tableIngresosFormaPagoDT.descripcionFormaPagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionFormaPagoNull()
            Me(Me.tableIngresosFormaPagoDT.descripcionFormaPagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimportePagoNull() As Boolean
            Return Me.IsNull(Me.tableIngresosFormaPagoDT.importePagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimportePagoNull()
            Me(Me.tableIngresosFormaPagoDT.importePagoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VentasDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableVentasDetDT As VentasDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasDetDT = CType(Me.Table,VentasDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.folioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioVenta' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.renglonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.cantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVentasDetDT.precioUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'VentasDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasDetDT.precioUnitarioColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
