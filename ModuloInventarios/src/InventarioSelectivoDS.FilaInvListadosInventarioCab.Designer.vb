Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invListadosInventarioDetDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.caducidadColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agregado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.agregadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agregado' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.agregadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.folioListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioListadoNull()
            Me(Me.tableinvListadosInventarioDetDT.folioListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableinvListadosInventarioDetDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrenglonNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.renglonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrenglonNull()
            Me(Me.tableinvListadosInventarioDetDT.renglonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableinvListadosInventarioDetDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoPromedioNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.costoPromedioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoPromedioNull()
            Me(Me.tableinvListadosInventarioDetDT.costoPromedioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaTeoricaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.existenciaTeoricaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaTeoricaNull()
            Me(Me.tableinvListadosInventarioDetDT.existenciaTeoricaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaFisicaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.existenciaFisicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaFisicaNull()
            Me(Me.tableinvListadosInventarioDetDT.existenciaFisicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableinvListadosInventarioDetDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAjusteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.AjusteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAjusteNull()
            Me(Me.tableinvListadosInventarioDetDT.AjusteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoAjusteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.tipoAjusteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoAjusteNull()
            Me(Me.tableinvListadosInventarioDetDT.tipoAjusteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoLeidoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.NoLeidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoLeidoNull()
            Me(Me.tableinvListadosInventarioDetDT.NoLeidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscapturaAbortadaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.capturaAbortadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcapturaAbortadaNull()
            Me(Me.tableinvListadosInventarioDetDT.capturaAbortadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoAnteriorNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.codigoRelacionadoAnteriorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoAnteriorNull()
            Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoAnteriorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoSiguienteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.codigoRelacionadoSiguienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoSiguienteNull()
            Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoSiguienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoArchivoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.costoArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoArchivoNull()
            Me(Me.tableinvListadosInventarioDetDT.costoArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroLoteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.numeroLoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroLoteNull()
            Me(Me.tableinvListadosInventarioDetDT.numeroLoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableinvListadosInventarioDetDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tableinvListadosInventarioDetDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsagregadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioDetDT.agregadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetagregadoNull()
            Me(Me.tableinvListadosInventarioDetDT.agregadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class invListadosInventarioCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvListadosInventarioCabDT As invListadosInventarioCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvListadosInventarioCabDT = CType(Me.Table,invListadosInventarioCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.folioListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioListado' in table 'invListadosInventarioCabDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.folioListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'invListadosInventarioCabDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.descripcionListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionListado' in table 'invListadosInventarioCabDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.descripcionListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.fechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fecha' in table 'invListadosInventarioCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.tipoListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoListado' in table 'invListadosInventarioCabDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.tipoListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioInicial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.precioInicialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioInicial' in table 'invListadosInventarioCabDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.precioInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.precioFinalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinal' in table 'invListadosInventarioCabDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.precioFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDepartamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.codigoDepartamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoDepartamento' in table 'invListadosInventarioCabDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.codigoDepartamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaInicial() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.fechaInicialColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaInicial' in table 'invListadosInventarioCabDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.fechaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFinal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.fechaFinalColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaFinal' in table 'invListadosInventarioCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.fechaFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadArticulosMostrar() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.cantidadArticulosMostrarColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadArticulosMostrar' in table 'invListadosInventarioCab"& _ 
                            "DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.cantidadArticulosMostrarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioCabDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'invListadosInventarioCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioCabDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.folioListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioListadoNull()
            Me(Me.tableinvListadosInventarioCabDT.folioListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableinvListadosInventarioCabDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.descripcionListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionListadoNull()
            Me(Me.tableinvListadosInventarioCabDT.descripcionListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.fechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaNull()
            Me(Me.tableinvListadosInventarioCabDT.fechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoListadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.tipoListadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoListadoNull()
            Me(Me.tableinvListadosInventarioCabDT.tipoListadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.precioInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioInicialNull()
            Me(Me.tableinvListadosInventarioCabDT.precioInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.precioFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalNull()
            Me(Me.tableinvListadosInventarioCabDT.precioFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.codigoDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoDepartamentoNull()
            Me(Me.tableinvListadosInventarioCabDT.codigoDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.fechaInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaInicialNull()
            Me(Me.tableinvListadosInventarioCabDT.fechaInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFinalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.fechaFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFinalNull()
            Me(Me.tableinvListadosInventarioCabDT.fechaFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadArticulosMostrarNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.cantidadArticulosMostrarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadArticulosMostrarNull()
            Me(Me.tableinvListadosInventarioCabDT.cantidadArticulosMostrarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableinvListadosInventarioCabDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tableinvListadosInventarioCabDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invListadoProductosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvListadoProductosDT As invListadoProductosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvListadoProductosDT = CType(Me.Table,invListadoProductosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'invListadoProductosDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'invListadoProductosDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoPromedio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.costoPromedioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoPromedio' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.costoPromedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaTeorica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.existenciaTeoricaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaTeorica' in table 'invListadoProductosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.existenciaTeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.unidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.unidadColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
