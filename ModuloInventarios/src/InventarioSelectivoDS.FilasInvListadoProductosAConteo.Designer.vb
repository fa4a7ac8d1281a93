Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invListadoProductosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.caducidadColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.numeroLoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroLote' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.fechaCaducidadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'invListadoProductosDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaActual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.existenciaActualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaActual' in table 'invListadoProductosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.existenciaActualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoProductosDT.renglonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'invListadoProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoProductosDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableinvListadoProductosDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableinvListadoProductosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableinvListadoProductosDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoPromedioNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.costoPromedioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoPromedioNull()
            Me(Me.tableinvListadoProductosDT.costoPromedioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaTeoricaNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.existenciaTeoricaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaTeoricaNull()
            Me(Me.tableinvListadoProductosDT.existenciaTeoricaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableinvListadoProductosDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tableinvListadoProductosDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroLoteNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.numeroLoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroLoteNull()
            Me(Me.tableinvListadoProductosDT.numeroLoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableinvListadoProductosDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaActualNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.existenciaActualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaActualNull()
            Me(Me.tableinvListadoProductosDT.existenciaActualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrenglonNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoProductosDT.renglonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrenglonNull()
            Me(Me.tableinvListadoProductosDT.renglonColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListadoTomaInventarioDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoTomaInventarioDetDT As ListadoTomaInventarioDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoTomaInventarioDetDT = CType(Me.Table,ListadoTomaInventarioDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioListado() As String
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.folioListadoColumn),String)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.folioListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.renglonColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaTeorica() As Decimal
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.existenciaTeoricaColumn),Decimal)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.existenciaTeoricaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFisica() As Decimal
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.existenciaFisicaColumn),Decimal)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.existenciaFisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property capturaAbortada() As Boolean
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.capturaAbortadaColumn),Boolean)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.capturaAbortadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ajuste() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.AjusteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ajuste' in table 'ListadoTomaInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.AjusteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoAjuste() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.tipoAjusteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoAjuste' in table 'ListadoTomaInventarioDetDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.tipoAjusteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noLeido() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.noLeidoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noLeido' in table 'ListadoTomaInventarioDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.noLeidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoAnterior() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoAnteriorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoAnterior' in table 'ListadoTomaInventario"& _ 
                            "DetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoAnteriorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionadoSiguiente() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoSiguienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionadoSiguiente' in table 'ListadoTomaInventari"& _ 
                            "oDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoSiguienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoArchivo() As Decimal
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.costoArchivoColumn),Decimal)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.costoArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Return CType(Me(Me.tableListadoTomaInventarioDetDT.numeroLoteColumn),String)
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInventarioDetDT.fechaCaducidadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'ListadoTomaInventarioDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInventarioDetDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAjusteNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.AjusteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAjusteNull()
            Me(Me.tableListadoTomaInventarioDetDT.AjusteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoAjusteNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.tipoAjusteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoAjusteNull()
            Me(Me.tableListadoTomaInventarioDetDT.tipoAjusteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnoLeidoNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.noLeidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnoLeidoNull()
            Me(Me.tableListadoTomaInventarioDetDT.noLeidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoAnteriorNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoAnteriorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoAnteriorNull()
            Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoAnteriorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoSiguienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoSiguienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoSiguienteNull()
            Me(Me.tableListadoTomaInventarioDetDT.codigoRelacionadoSiguienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInventarioDetDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableListadoTomaInventarioDetDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConteoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableConteoDT As ConteoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConteoDT = CType(Me.Table,ConteoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.cantidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.unidadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costo() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.costoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costo' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.costoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.numeroLoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroLote' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.fechaCaducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoIncidencia() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConteoDT.tipoIncidenciaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoIncidencia' in table 'ConteoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConteoDT.tipoIncidenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableConteoDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableConteoDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableConteoDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableConteoDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableConteoDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.costoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoNull()
            Me(Me.tableConteoDT.costoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroLoteNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.numeroLoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroLoteNull()
            Me(Me.tableConteoDT.numeroLoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableConteoDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoIncidenciaNull() As Boolean
            Return Me.IsNull(Me.tableConteoDT.tipoIncidenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoIncidenciaNull()
            Me(Me.tableConteoDT.tipoIncidenciaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class catProductosSeleccionadosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As catProductosSeleccionadosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
    End Class
    
End Class
