Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CambioPreciosGridDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCambioPreciosGridDT = CType(Me.Table,CambioPreciosGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableCambioPreciosGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tableCambioPreciosGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tableCambioPreciosGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tableCambioPreciosGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LayOutCambioPreciosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutCambioPreciosDT As LayOutCambioPreciosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutCambioPreciosDT = CType(Me.Table,LayOutCambioPreciosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutCambioPreciosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutCambioPreciosDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutCambioPreciosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutCambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutCambioPreciosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutCambioPreciosDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutCambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'LayOutCambioPreciosDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutCambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublico() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.precioPublicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublico' in table 'LayOutCambioPreciosDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.precioPublicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCambioPreciosDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutCambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCambioPreciosDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutCambioPreciosDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.rutaArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutCambioPreciosDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.directorioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutCambioPreciosDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutCambioPreciosDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutCambioPreciosDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutCambioPreciosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutCambioPreciosDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableLayOutCambioPreciosDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutCambioPreciosDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.precioPublicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoNull()
            Me(Me.tableLayOutCambioPreciosDT.precioPublicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCambioPreciosDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutCambioPreciosDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LayOutPreciosPedidosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutPreciosPedidosDT As LayOutPreciosPedidosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutPreciosPedidosDT = CType(Me.Table,LayOutPreciosPedidosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutPreciosPedidosDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutPreciosPedidosDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutPreciosPedidosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutPreciosPedidosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutPreciosPedidosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutPreciosPedidosDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutPreciosPedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'LayOutPreciosPedidosDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutPreciosPedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmacia() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.precioFarmaciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'LayOutPreciosPedidosDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutPreciosPedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoFinanciero() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.descuentoFinancieroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoFinanciero' in table 'LayOutPreciosPedidosDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.descuentoFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.datos4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos4' in table 'LayOutPreciosPedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.datos4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property antibiotico() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.antibioticoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'antibiotico' in table 'LayOutPreciosPedidosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.antibioticoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos5() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutPreciosPedidosDT.datos5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos5' in table 'LayOutPreciosPedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutPreciosPedidosDT.datos5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutPreciosPedidosDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutPreciosPedidosDT.rutaArchivoColumn)
        End Function
        
    End Class
    
End Class
