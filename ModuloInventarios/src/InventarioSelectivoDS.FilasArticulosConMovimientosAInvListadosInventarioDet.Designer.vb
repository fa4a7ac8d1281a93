Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ListadoTomaInvImpresionDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFamiliaNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInvImpresionDT.FamiliaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFamiliaNull()
            Me(Me.tableListadoTomaInvImpresionDT.FamiliaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ArticulosConMovimientosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableArticulosConMovimientosDT As ArticulosConMovimientosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableArticulosConMovimientosDT = CType(Me.Table,ArticulosConMovimientosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosConMovimientosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ArticulosConMovimientosDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosConMovimientosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosConMovimientosDT.DescripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescripcionProducto' in table 'ArticulosConMovimientosDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosConMovimientosDT.DescripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FolioUltimoMovimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosConMovimientosDT.FolioUltimoMovimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FolioUltimoMovimiento' in table 'ArticulosConMovimientosDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosConMovimientosDT.FolioUltimoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaUltimoMovimiento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableArticulosConMovimientosDT.fechaUltimoMovimientoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaUltimoMovimiento' in table 'ArticulosConMovimientosDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosConMovimientosDT.fechaUltimoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArticulosConMovimientosDT.CantidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'ArticulosConMovimientosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosConMovimientosDT.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosConMovimientosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableArticulosConMovimientosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosConMovimientosDT.DescripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionProductoNull()
            Me(Me.tableArticulosConMovimientosDT.DescripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFolioUltimoMovimientoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosConMovimientosDT.FolioUltimoMovimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFolioUltimoMovimientoNull()
            Me(Me.tableArticulosConMovimientosDT.FolioUltimoMovimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaUltimoMovimientoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosConMovimientosDT.fechaUltimoMovimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaUltimoMovimientoNull()
            Me(Me.tableArticulosConMovimientosDT.fechaUltimoMovimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableArticulosConMovimientosDT.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadNull()
            Me(Me.tableArticulosConMovimientosDT.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AnalisisComparativoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnalisisComparativoDT As AnalisisComparativoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnalisisComparativoDT = CType(Me.Table,AnalisisComparativoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Codigo() As String
            Get
                Return CType(Me(Me.tableAnalisisComparativoDT.CodigoColumn),String)
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descripcion' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ubicacionInventario() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.ubicacionInventarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ubicacionInventario' in table 'AnalisisComparativoDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.ubicacionInventarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Teorica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.TeoricaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Teorica' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.TeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fisica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.FisicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fisica' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.FisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Diferencia() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.DiferenciaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Diferencia' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.DiferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.ImporteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrecioFarmacia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnalisisComparativoDT.PrecioFarmaciaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrecioFarmacia' in table 'AnalisisComparativoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnalisisComparativoDT.PrecioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableAnalisisComparativoDT.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsubicacionInventarioNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.ubicacionInventarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetubicacionInventarioNull()
            Me(Me.tableAnalisisComparativoDT.ubicacionInventarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTeoricaNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.TeoricaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTeoricaNull()
            Me(Me.tableAnalisisComparativoDT.TeoricaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFisicaNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.FisicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFisicaNull()
            Me(Me.tableAnalisisComparativoDT.FisicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiferenciaNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.DiferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiferenciaNull()
            Me(Me.tableAnalisisComparativoDT.DiferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableAnalisisComparativoDT.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableAnalisisComparativoDT.PrecioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrecioFarmaciaNull()
            Me(Me.tableAnalisisComparativoDT.PrecioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invListadosInventarioDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvListadosInventarioDetDT As invListadosInventarioDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvListadosInventarioDetDT = CType(Me.Table,invListadosInventarioDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.folioListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioListado' in table 'invListadosInventarioDetDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.folioListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'invListadosInventarioDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.renglonColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'invListadosInventarioDetDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'invListadosInventarioDetDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoPromedio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.costoPromedioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoPromedio' in table 'invListadosInventarioDetDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.costoPromedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaTeorica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.existenciaTeoricaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaTeorica' in table 'invListadosInventarioDetDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.existenciaTeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFisica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.existenciaFisicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaFisica' in table 'invListadosInventarioDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.existenciaFisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.unidadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ajuste() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.AjusteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ajuste' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.AjusteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoAjuste() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.tipoAjusteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoAjuste' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.tipoAjusteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoLeido() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.NoLeidoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoLeido' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.NoLeidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property capturaAbortada() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.capturaAbortadaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'capturaAbortada' in table 'invListadosInventarioDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.capturaAbortadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoAnterior' in table 'invListadosInventarioDetD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoSiguiente() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoSiguienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoSiguiente' in table 'invListadosInventarioDet"& _ 
                            "DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.codigoRelacionadoSiguienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoArchivo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.costoArchivoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoArchivo' in table 'invListadosInventarioDetDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.costoArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.numeroLoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroLote' in table 'invListadosInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadosInventarioDetDT.fechaCaducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'invListadosInventarioDetDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadosInventarioDetDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
