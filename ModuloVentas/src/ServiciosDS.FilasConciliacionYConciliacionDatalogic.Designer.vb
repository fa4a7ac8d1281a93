Option Strict Off
Option Explicit On

Partial Public Class ServiciosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class conciliacionDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroTerminal() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroTerminalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroTerminal' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroTerminalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroTransaccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroTransaccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroTransaccion' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroTransaccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodigoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.CodigoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoProducto' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.CodigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.ImporteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroReferencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroReferencia' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroConfirmacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroConfirmacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroConfirmacion' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroConfirmacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroTransaccionPagatodo() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroTransaccionPagatodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroTransaccionPagatodo' in table 'conciliacionDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroTransaccionPagatodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroClientePagatodo() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroClientePagatodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroClientePagatodo' in table 'conciliacionDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroClientePagatodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroFolio() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroFolioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroFolio' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroFolioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.fechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaNull()
            Me(Me.tableconciliacionDT.fechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IshoraNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.horaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SethoraNull()
            Me(Me.tableconciliacionDT.horaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroTiendaNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroTiendaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroTiendaNull()
            Me(Me.tableconciliacionDT.NumeroTiendaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroTerminalNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroTerminalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroTerminalNull()
            Me(Me.tableconciliacionDT.NumeroTerminalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroTransaccionNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroTransaccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroTransaccionNull()
            Me(Me.tableconciliacionDT.NumeroTransaccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.CodigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodigoProductoNull()
            Me(Me.tableconciliacionDT.CodigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableconciliacionDT.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroReferenciaNull()
            Me(Me.tableconciliacionDT.NumeroReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroConfirmacionNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroConfirmacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroConfirmacionNull()
            Me(Me.tableconciliacionDT.NumeroConfirmacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroTransaccionPagatodoNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroTransaccionPagatodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroTransaccionPagatodoNull()
            Me(Me.tableconciliacionDT.NumeroTransaccionPagatodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroClientePagatodoNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroClientePagatodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroClientePagatodoNull()
            Me(Me.tableconciliacionDT.NumeroClientePagatodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroFolioNull() As Boolean
            Return Me.IsNull(Me.tableconciliacionDT.NumeroFolioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroFolioNull()
            Me(Me.tableconciliacionDT.NumeroFolioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ConciliacionDatalogicDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableConciliacionDatalogicDT As ConciliacionDatalogicDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConciliacionDatalogicDT = CType(Me.Table,ConciliacionDatalogicDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Indicador() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.IndicadorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Indicador' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.IndicadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Contador() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.ContadorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Contador' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.ContadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.FechaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Hora() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.HoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hora' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.HoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodigoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.CodigoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoProducto' in table 'ConciliacionDatalogicDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.CodigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroAutorizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.NumeroAutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroAutorizacion' in table 'ConciliacionDatalogicDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.NumeroAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Referencia' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.ImporteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comision() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.ComisionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comision' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.ComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TerminalID() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.TerminalIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TerminalID' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.TerminalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Transaccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableConciliacionDatalogicDT.TransaccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transaccion' in table 'ConciliacionDatalogicDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConciliacionDatalogicDT.TransaccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIndicadorNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.IndicadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIndicadorNull()
            Me(Me.tableConciliacionDatalogicDT.IndicadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContadorNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.ContadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContadorNull()
            Me(Me.tableConciliacionDatalogicDT.ContadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me(Me.tableConciliacionDatalogicDT.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHoraNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.HoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHoraNull()
            Me(Me.tableConciliacionDatalogicDT.HoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.CodigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodigoProductoNull()
            Me(Me.tableConciliacionDatalogicDT.CodigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumeroAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.NumeroAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumeroAutorizacionNull()
            Me(Me.tableConciliacionDatalogicDT.NumeroAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableConciliacionDatalogicDT.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me(Me.tableConciliacionDatalogicDT.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsComisionNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.ComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetComisionNull()
            Me(Me.tableConciliacionDatalogicDT.ComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTerminalIDNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.TerminalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTerminalIDNull()
            Me(Me.tableConciliacionDatalogicDT.TerminalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransaccionNull() As Boolean
            Return Me.IsNull(Me.tableConciliacionDatalogicDT.TransaccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransaccionNull()
            Me(Me.tableConciliacionDatalogicDT.TransaccionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class remesasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableremesasDT As remesasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableremesasDT = CType(Me.Table,remesasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoServicioElectronico() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.codigoServicioElectronicoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoServicioElectronico' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.codigoServicioElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU() As String
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.proveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedor' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.proveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.importeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.tasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVA' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cobrarComision() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableremesasDT.cobrarComisionColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cobrarComision' in table 'remesasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableremesasDT.cobrarComisionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
