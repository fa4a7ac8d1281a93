Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutPreciosPedidosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutPreciosPedidosDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.directorioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutPreciosPedidosDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutPreciosPedidosDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutPreciosPedidosDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutPreciosPedidosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutPreciosPedidosDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableLayOutPreciosPedidosDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutPreciosPedidosDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tableLayOutPreciosPedidosDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutPreciosPedidosDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoFinancieroNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.descuentoFinancieroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoFinancieroNull()
            Me(Me.tableLayOutPreciosPedidosDT.descuentoFinancieroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos4Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.datos4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos4Null()
            Me(Me.tableLayOutPreciosPedidosDT.datos4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsantibioticoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.antibioticoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetantibioticoNull()
            Me(Me.tableLayOutPreciosPedidosDT.antibioticoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos5Null() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.datos5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos5Null()
            Me(Me.tableLayOutPreciosPedidosDT.datos5Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PreciosPedidosGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePreciosPedidosGridDT As PreciosPedidosGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePreciosPedidosGridDT = CType(Me.Table,PreciosPedidosGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreciosPedidosGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'PreciosPedidosGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosPedidosGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosPedidosGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'PreciosPedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosPedidosGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosPedidosGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'PreciosPedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosPedidosGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreciosPedidosGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'PreciosPedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreciosPedidosGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tablePreciosPedidosGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tablePreciosPedidosGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tablePreciosPedidosGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tablePreciosPedidosGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tablePreciosPedidosGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tablePreciosPedidosGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tablePreciosPedidosGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tablePreciosPedidosGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LayOutPreciosOfertasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutPreciosOfertasDT As LayOutPreciosOfertasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutPreciosOfertasDT = CType(Me.Table,LayOutPreciosOfertasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutPreciosOfertasDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutPreciosOfertasDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutPreciosOfertasDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutPreciosOfertasDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutPreciosOfertasDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diasVigenciaOfertas() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.diasVigenciaOfertasColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diasVigenciaOfertas' in table 'LayOutPreciosOfertasDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.diasVigenciaOfertasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property zonaProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.zonaProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'zonaProveedor' in table 'LayOutPreciosOfertasDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.zonaProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutPreciosOfertasDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'LayOutPreciosOfertasDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmacia() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.precioFarmaciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'LayOutPreciosOfertasDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos4' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoOferta() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.descuentoOfertaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoOferta' in table 'LayOutPreciosOfertasDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.descuentoOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos5() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos5' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property piezasConCargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.piezasConCargoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'piezasConCargo' in table 'LayOutPreciosOfertasDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.piezasConCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos6() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos6' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property piezasSinCargo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.piezasSinCargoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'piezasSinCargo' in table 'LayOutPreciosOfertasDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.piezasSinCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos7() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos7' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoFinanciero() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.descuentoFinancieroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoFinanciero' in table 'LayOutPreciosOfertasDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.descuentoFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos8() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos8' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property antibiotico() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.antibioticoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'antibiotico' in table 'LayOutPreciosOfertasDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.antibioticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos9() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosOfertasDT.datos9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos9' in table 'LayOutPreciosOfertasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosOfertasDT.datos9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutPreciosOfertasDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.rutaArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutPreciosOfertasDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosOfertasDT.directorioFTPColumn)
        End Function
        
    End Class
    
End Class
