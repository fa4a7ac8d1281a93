Partial Public Class ProveedoresDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProveedoresDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProveedor() As Short
            Get
                Return CType(Me(Me.tableProveedoresDT.tipoProveedorColumn),Short)
            End Get
            Set
                Me(Me.tableProveedoresDT.tipoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.direccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'direccion' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.direccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colonia() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.coloniaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colonia' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.coloniaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPostal() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.codigoPostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPostal' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.codigoPostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ciudad() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.ciudadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ciudad' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.ciudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property municipioDelegacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.municipioDelegacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'municipioDelegacion' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.municipioDelegacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estado() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.estadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estado' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.telefonoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telefono' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.telefonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property observaciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.observacionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'observaciones' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.observacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoFinanciero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.descuentoFinancieroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoFinanciero' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.descuentoFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nivelSurtimiento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.nivelSurtimientoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nivelSurtimiento' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.nivelSurtimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diasCredito() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.diasCreditoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diasCredito' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.diasCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.saldoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeNotasCredito() As Double
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresDT.importeNotasCreditoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeNotasCredito' in table 'ProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresDT.importeNotasCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaAltaNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.fechaAltaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaAltaNull()
            Me(Me.tableProveedoresDT.fechaAltaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdireccionNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.direccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdireccionNull()
            Me(Me.tableProveedoresDT.direccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscoloniaNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.coloniaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcoloniaNull()
            Me(Me.tableProveedoresDT.coloniaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPostalNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.codigoPostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPostalNull()
            Me(Me.tableProveedoresDT.codigoPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsciudadNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.ciudadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetciudadNull()
            Me(Me.tableProveedoresDT.ciudadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmunicipioDelegacionNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.municipioDelegacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmunicipioDelegacionNull()
            Me(Me.tableProveedoresDT.municipioDelegacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestadoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.estadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestadoNull()
            Me(Me.tableProveedoresDT.estadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstelefonoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.telefonoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettelefonoNull()
            Me(Me.tableProveedoresDT.telefonoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsobservacionesNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.observacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetobservacionesNull()
            Me(Me.tableProveedoresDT.observacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.descuentoFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoFinancieroNull()
            Me(Me.tableProveedoresDT.descuentoFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnivelSurtimientoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.nivelSurtimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnivelSurtimientoNull()
            Me(Me.tableProveedoresDT.nivelSurtimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiasCreditoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.diasCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiasCreditoNull()
            Me(Me.tableProveedoresDT.diasCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableProveedoresDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNotasCreditoNull() As Boolean
            Return Me.IsNull(Me.tableProveedoresDT.importeNotasCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNotasCreditoNull()
            Me(Me.tableProveedoresDT.importeNotasCreditoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProveedoresListadoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProveedoresListadoDT As ProveedoresListadoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProveedoresListadoDT = CType(Me.Table,ProveedoresListadoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableProveedoresListadoDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableProveedoresListadoDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Return CType(Me(Me.tableProveedoresListadoDT.nombreProveedorColumn),String)
            End Get
            Set
                Me(Me.tableProveedoresListadoDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableProveedoresListadoDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableProveedoresListadoDT.estatusColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TiposProveedorDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableTiposProveedorDT As TiposProveedorDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTiposProveedorDT = CType(Me.Table,TiposProveedorDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTipoProveedor() As Short
            Get
                Return CType(Me(Me.tableTiposProveedorDT.codigoTipoProveedorColumn),Short)
            End Get
            Set
                Me(Me.tableTiposProveedorDT.codigoTipoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionTipoProveedor() As String
            Get
                Return CType(Me(Me.tableTiposProveedorDT.descripcionTipoProveedorColumn),String)
            End Get
            Set
                Me(Me.tableTiposProveedorDT.descripcionTipoProveedorColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ComprasCreditoDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableComprasCreditoDetDT As ComprasCreditoDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComprasCreditoDetDT = CType(Me.Table,ComprasCreditoDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.descripcionProductoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadCompra() As Decimal
            Get
                Return CType(Me(Me.tableComprasCreditoDetDT.cantidadCompraColumn),Decimal)
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.cantidadCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoDetDT.precioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precio' in table 'ComprasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.precioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoDetDT.importeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'ComprasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoDetDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoDetDT.precioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNull()
            Me(Me.tableComprasCreditoDetDT.precioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoDetDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableComprasCreditoDetDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ComprasCreditoCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableComprasCreditoCabDT As ComprasCreditoCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComprasCreditoCabDT = CType(Me.Table,ComprasCreditoCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableComprasCreditoCabDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoCabDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoCabDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableComprasCreditoCabDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCompra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoCabDT.fechaCompraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCompra' in table 'ComprasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.fechaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoCabDT.importeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'ComprasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property abonos() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoCabDT.abonosColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abonos' in table 'ComprasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.abonosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoCabDT.saldoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'ComprasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoCabDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCompraNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoCabDT.fechaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCompraNull()
            Me(Me.tableComprasCreditoCabDT.fechaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoCabDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableComprasCreditoCabDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsabonosNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoCabDT.abonosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetabonosNull()
            Me(Me.tableComprasCreditoCabDT.abonosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoCabDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableComprasCreditoCabDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ComprasCreditoAbonosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableComprasCreditoAbonosDT As ComprasCreditoAbonosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComprasCreditoAbonosDT = CType(Me.Table,ComprasCreditoAbonosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableComprasCreditoAbonosDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.folioCompraColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
