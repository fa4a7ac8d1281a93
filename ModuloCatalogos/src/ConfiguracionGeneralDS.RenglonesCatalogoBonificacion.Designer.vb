Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutCatalogoDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aplicaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.aplicaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aplicaIVA' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.aplicaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmacia() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.precioFarmaciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos4' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublico() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.precioPublicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublico' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.precioPublicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos5() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos5' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.seguimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.seguimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos6() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos6' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.caducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos7() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutCatalogoDT.datos7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos7' in table 'LayOutCatalogoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutCatalogoDT.datos7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutCatalogoDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.rutaArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutCatalogoDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.directorioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutCatalogoDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutCatalogoDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutCatalogoDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutCatalogoDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutCatalogoDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableLayOutCatalogoDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutCatalogoDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsaplicaIVANull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.aplicaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetaplicaIVANull()
            Me(Me.tableLayOutCatalogoDT.aplicaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutCatalogoDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tableLayOutCatalogoDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos4Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos4Null()
            Me(Me.tableLayOutCatalogoDT.datos4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.precioPublicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoNull()
            Me(Me.tableLayOutCatalogoDT.precioPublicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos5Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos5Null()
            Me(Me.tableLayOutCatalogoDT.datos5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            Me(Me.tableLayOutCatalogoDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos6Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos6Null()
            Me(Me.tableLayOutCatalogoDT.datos6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tableLayOutCatalogoDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos7Null() As Boolean
            Return Me.IsNull(Me.tableLayOutCatalogoDT.datos7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos7Null()
            Me(Me.tableLayOutCatalogoDT.datos7Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BonificacionNCGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableBonificacionNCGridDT As BonificacionNCGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBonificacionNCGridDT = CType(Me.Table,BonificacionNCGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'BonificacionNCGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dato() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCGridDT.datoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'dato' in table 'BonificacionNCGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCGridDT.datoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property del() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCGridDT.delColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'del' in table 'BonificacionNCGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCGridDT.delColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property al() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCGridDT.alColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'al' in table 'BonificacionNCGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCGridDT.alColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableBonificacionNCGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdatoNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCGridDT.datoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdatoNull()
            Me(Me.tableBonificacionNCGridDT.datoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdelNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCGridDT.delColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdelNull()
            Me(Me.tableBonificacionNCGridDT.delColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsalNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCGridDT.alColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetalNull()
            Me(Me.tableBonificacionNCGridDT.alColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LayOutBonificacionNCDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutBonificacionNCDT As LayOutBonificacionNCDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutBonificacionNCDT = CType(Me.Table,LayOutBonificacionNCDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'LayOutBonificacionNCDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.rutaArchivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaArchivo' in table 'LayOutBonificacionNCDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.directorioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'directorioFTP' in table 'LayOutBonificacionNCDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.usuarioFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioFTP' in table 'LayOutBonificacionNCDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.passwordFTPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordFTP' in table 'LayOutBonificacionNCDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'LayOutBonificacionNCDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
