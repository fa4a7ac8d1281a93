Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutFacturasDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoOferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.descuentoOfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoOferta' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.descuentoOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos9() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos9' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoFinanciero() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.descuentoFinancieroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoFinanciero' in table 'LayOutFacturasDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.descuentoFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos10() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos10' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPedido() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.folioPedidoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioPedido' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.folioPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos11() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos11' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutFacturasDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.rutaArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutFacturasDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.directorioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutFacturasDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutFacturasDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutFacturasDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroFacturaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.numeroFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroFacturaNull()
            Me(Me.tableLayOutFacturasDT.numeroFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutFacturasDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsclienteNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.clienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetclienteNull()
            Me(Me.tableLayOutFacturasDT.clienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutFacturasDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaFacturaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.fechaFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaFacturaNull()
            Me(Me.tableLayOutFacturasDT.fechaFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutFacturasDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutFacturasDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos4Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos4Null()
            Me(Me.tableLayOutFacturasDT.datos4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tableLayOutFacturasDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos5Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos5Null()
            Me(Me.tableLayOutFacturasDT.datos5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspiezasConCargoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.piezasConCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpiezasConCargoNull()
            Me(Me.tableLayOutFacturasDT.piezasConCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos6Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos6Null()
            Me(Me.tableLayOutFacturasDT.datos6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspiezasSinCargoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.piezasSinCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpiezasSinCargoNull()
            Me(Me.tableLayOutFacturasDT.piezasSinCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos7Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos7Null()
            Me(Me.tableLayOutFacturasDT.datos7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstasaIVANull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.tasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettasaIVANull()
            Me(Me.tableLayOutFacturasDT.tasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos8Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos8Null()
            Me(Me.tableLayOutFacturasDT.datos8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoOfertaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.descuentoOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoOfertaNull()
            Me(Me.tableLayOutFacturasDT.descuentoOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos9Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos9Null()
            Me(Me.tableLayOutFacturasDT.datos9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.descuentoFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoFinancieroNull()
            Me(Me.tableLayOutFacturasDT.descuentoFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos10Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos10Null()
            Me(Me.tableLayOutFacturasDT.datos10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioPedidoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.folioPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioPedidoNull()
            Me(Me.tableLayOutFacturasDT.folioPedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos11Null() As Boolean
            Return Me.IsNull(Me.tableLayOutFacturasDT.datos11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos11Null()
            Me(Me.tableLayOutFacturasDT.datos11Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FacturasGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFacturasGridDT As FacturasGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFacturasGridDT = CType(Me.Table,FacturasGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFacturasGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'FacturasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturasGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturasGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'FacturasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturasGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturasGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'FacturasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturasGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tableFacturasGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'FacturasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFacturasGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableFacturasGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableFacturasGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tableFacturasGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tableFacturasGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tableFacturasGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tableFacturasGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tableFacturasGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tableFacturasGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LayOutProveedoresDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutProveedoresDT As LayOutProveedoresDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutProveedoresDT = CType(Me.Table,LayOutProveedoresDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'LayOutProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutProveedoresDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoZonaProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoZonaProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoZonaProveedor' in table 'LayOutProveedoresDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoZonaProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPrincipalProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoPrincipalProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPrincipalProveedor' in table 'LayOutProveedoresDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoPrincipalProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoAlternoProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoAlternoProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoAlternoProveedor' in table 'LayOutProveedoresDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoAlternoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoGrupoProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutProveedoresDT.codigoGrupoProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoGrupoProveedor' in table 'LayOutProveedoresDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutProveedoresDT.codigoGrupoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableLayOutProveedoresDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutProveedoresDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoZonaProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoZonaProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoZonaProveedorNull()
            Me(Me.tableLayOutProveedoresDT.codigoZonaProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPrincipalProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoPrincipalProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPrincipalProveedorNull()
            Me(Me.tableLayOutProveedoresDT.codigoPrincipalProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoAlternoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoAlternoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoAlternoProveedorNull()
            Me(Me.tableLayOutProveedoresDT.codigoAlternoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoGrupoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutProveedoresDT.codigoGrupoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoGrupoProveedorNull()
            Me(Me.tableLayOutProveedoresDT.codigoGrupoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ConfiguracionFacturaElectronicaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableConfiguracionFacturaElectronicaDT As ConfiguracionFacturaElectronicaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfiguracionFacturaElectronicaDT = CType(Me.Table,ConfiguracionFacturaElectronicaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaCertificado() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.rutaCertificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contraseñaCertificado() As String
            Get
                Return CType(Me(Me.tableConfiguracionFacturaElectronicaDT.contraseñaCertificadoColumn),String)
            End Get
            Set
                Me(Me.tableConfiguracionFacturaElectronicaDT.contraseñaCertificadoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
