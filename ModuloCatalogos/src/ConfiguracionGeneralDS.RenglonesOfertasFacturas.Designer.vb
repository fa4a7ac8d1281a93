Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutPreciosOfertasDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutPreciosOfertasDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutPreciosOfertasDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutPreciosOfertasDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiasVigenciaOfertasNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.diasVigenciaOfertasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiasVigenciaOfertasNull()
            Me(Me.tableLayOutPreciosOfertasDT.diasVigenciaOfertasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IszonaProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.zonaProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetzonaProveedorNull()
            Me(Me.tableLayOutPreciosOfertasDT.zonaProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutPreciosOfertasDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableLayOutPreciosOfertasDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tableLayOutPreciosOfertasDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos4Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos4Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoOfertaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.descuentoOfertaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoOfertaNull()
            Me(Me.tableLayOutPreciosOfertasDT.descuentoOfertaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos5Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos5Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspiezasConCargoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.piezasConCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpiezasConCargoNull()
            Me(Me.tableLayOutPreciosOfertasDT.piezasConCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos6Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos6Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspiezasSinCargoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.piezasSinCargoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpiezasSinCargoNull()
            Me(Me.tableLayOutPreciosOfertasDT.piezasSinCargoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos7Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos7Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.descuentoFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoFinancieroNull()
            Me(Me.tableLayOutPreciosOfertasDT.descuentoFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos8Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos8Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsantibioticoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.antibioticoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetantibioticoNull()
            Me(Me.tableLayOutPreciosOfertasDT.antibioticoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos9Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.datos9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos9Null()
            Me(Me.tableLayOutPreciosOfertasDT.datos9Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PreciosOfertasGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePreciosOfertasGridDT As PreciosOfertasGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePreciosOfertasGridDT = CType(Me.Table,PreciosOfertasGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreciosOfertasGridDT.codigoProveedor3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor3' in table 'PreciosOfertasGridDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosOfertasGridDT.codigoProveedor3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosOfertasGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'PreciosOfertasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosOfertasGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosOfertasGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'PreciosOfertasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosOfertasGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosOfertasGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'PreciosOfertasGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosOfertasGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedor3Null() As Boolean
            Return Me.IsNull(Me.tablePreciosOfertasGridDT.codigoProveedor3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedor3Null()
            Me(Me.tablePreciosOfertasGridDT.codigoProveedor3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tablePreciosOfertasGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tablePreciosOfertasGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tablePreciosOfertasGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tablePreciosOfertasGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tablePreciosOfertasGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tablePreciosOfertasGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LayOutFacturasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutFacturasDT As LayOutFacturasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutFacturasDT = CType(Me.Table,LayOutFacturasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutFacturasDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.numeroFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroFactura' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.numeroFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.clienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cliente' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.clienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.fechaFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaFactura' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.fechaFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutFacturasDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos4' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmacia() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.precioFarmaciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'LayOutFacturasDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos5() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos5' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property piezasConCargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.piezasConCargoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'piezasConCargo' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.piezasConCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos6() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos6' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property piezasSinCargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.piezasSinCargoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'piezasSinCargo' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.piezasSinCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos7() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos7' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.tasaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVA' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos8() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutFacturasDT.datos8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos8' in table 'LayOutFacturasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutFacturasDT.datos8Column) = value
            End Set
        End Property
        
    End Class
    
End Class
