Option Strict Off
Option Explicit On

Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invListadoTomaInventarioCabDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.descripcionListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionListadoNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.descripcionListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.fechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.fechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.tipoListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoListadoNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.tipoListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.precioInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioInicialNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.precioInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.precioFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.precioFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.codigoDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoDepartamentoNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.codigoDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.fechaInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaInicialNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.fechaInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFinalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.fechaFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFinalNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.fechaFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadArticulosMostrarNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.cantidadArticulosMostrarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadArticulosMostrarNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.cantidadArticulosMostrarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tableinvListadoTomaInventarioCabDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invListadoTomaInventarioDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvListadoTomaInventarioDetDT As invListadoTomaInventarioDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvListadoTomaInventarioDetDT = CType(Me.Table,invListadoTomaInventarioDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioListado() As String
            Get
                Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.folioListadoColumn),String)
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.folioListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'invListadoTomaInventarioDetDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.renglonColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'invListadoTomaInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaTeorica() As Single
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.existenciaTeoricaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaTeorica' in table 'invListadoTomaInventarioDetDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.existenciaTeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFisica() As Single
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.existenciaFisicaColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaFisica' in table 'invListadoTomaInventarioDetDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.existenciaFisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property capturaAbortada() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.capturaAbortadaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'capturaAbortada' in table 'invListadoTomaInventarioDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.capturaAbortadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.numeroLoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroLote' in table 'invListadoTomaInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioDetDT.fechaCaducidadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'invListadoTomaInventarioDetDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioDetDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrenglonNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.renglonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrenglonNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.renglonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaTeoricaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.existenciaTeoricaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaTeoricaNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.existenciaTeoricaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaFisicaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.existenciaFisicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaFisicaNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.existenciaFisicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscapturaAbortadaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.capturaAbortadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcapturaAbortadaNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.capturaAbortadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroLoteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.numeroLoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroLoteNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.numeroLoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioDetDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableinvListadoTomaInventarioDetDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invElectronicoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvElectronicoDT As invElectronicoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvElectronicoDT = CType(Me.Table,invElectronicoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableinvElectronicoDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Return CType(Me(Me.tableinvElectronicoDT.renglonColumn),Integer)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableinvElectronicoDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.codigoRelacionadoAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoAnterior' in table 'invElectronicoDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.codigoRelacionadoAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoSiguiente() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.codigoRelacionadoSiguienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoSiguiente' in table 'invElectronicoDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.codigoRelacionadoSiguienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ubicacionInventario() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.ubicacionInventarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ubicacionInventario' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.ubicacionInventarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaTeorica() As Double
            Get
                Return CType(Me(Me.tableinvElectronicoDT.existenciaTeoricaColumn),Double)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.existenciaTeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFisica() As Double
            Get
                Return CType(Me(Me.tableinvElectronicoDT.existenciaFisicaColumn),Double)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.existenciaFisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diferencia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.diferenciaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diferencia' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.diferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.unidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.costoUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoUnitario' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property capturaAbortada() As Boolean
            Get
                Return CType(Me(Me.tableinvElectronicoDT.capturaAbortadaColumn),Boolean)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.capturaAbortadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property arreglado() As Boolean
            Get
                Return CType(Me(Me.tableinvElectronicoDT.arregladoColumn),Boolean)
            End Get
            Set
                Me(Me.tableinvElectronicoDT.arregladoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinalVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.precioFinalVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinalVenta' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.precioFinalVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.importeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ValorAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvElectronicoDT.ValorAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ValorAnterior' in table 'invElectronicoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvElectronicoDT.ValorAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tableinvElectronicoDT.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoAnteriorNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.codigoRelacionadoAnteriorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoAnteriorNull()
            Me(Me.tableinvElectronicoDT.codigoRelacionadoAnteriorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoSiguienteNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.codigoRelacionadoSiguienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoSiguienteNull()
            Me(Me.tableinvElectronicoDT.codigoRelacionadoSiguienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsubicacionInventarioNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.ubicacionInventarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetubicacionInventarioNull()
            Me(Me.tableinvElectronicoDT.ubicacionInventarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiferenciaNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.diferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiferenciaNull()
            Me(Me.tableinvElectronicoDT.diferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableinvElectronicoDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.costoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoUnitarioNull()
            Me(Me.tableinvElectronicoDT.costoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.precioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalVentaNull()
            Me(Me.tableinvElectronicoDT.precioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableinvElectronicoDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsValorAnteriorNull() As Boolean
            Return Me.IsNull(Me.tableinvElectronicoDT.ValorAnteriorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetValorAnteriorNull()
            Me(Me.tableinvElectronicoDT.ValorAnteriorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invReportesInventarioDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvReportesInventarioDT As invReportesInventarioDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvReportesInventarioDT = CType(Me.Table,invReportesInventarioDTDataTable)
        End Sub
        
    End Class
    
End Class
