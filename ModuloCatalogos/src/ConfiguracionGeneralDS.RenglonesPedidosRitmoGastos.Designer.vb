Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Public Partial Class LayOutBonificacionNCDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.datos1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos1' in table 'LayOutBonificacionNCDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.datos1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeBonificacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.porcentajeBonificacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeBonificacion' in table 'LayOutBonificacionNCDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.datos2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos2' in table 'LayOutBonificacionNCDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.datos2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grupo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.grupoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'grupo' in table 'LayOutBonificacionNCDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.grupoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.datos3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos3' in table 'LayOutBonificacionNCDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.datos3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPrincipal() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.codigoPrincipalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPrincipal' in table 'LayOutBonificacionNCDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.codigoPrincipalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property datos4() As String
            Get
                Try 
                    Return CType(Me(Me.tableLayOutBonificacionNCDT.datos4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'datos4' in table 'LayOutBonificacionNCDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLayOutBonificacionNCDT.datos4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableLayOutBonificacionNCDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaArchivoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.rutaArchivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaArchivoNull()
            Me(Me.tableLayOutBonificacionNCDT.rutaArchivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdirectorioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.directorioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdirectorioFTPNull()
            Me(Me.tableLayOutBonificacionNCDT.directorioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.usuarioFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioFTPNull()
            Me(Me.tableLayOutBonificacionNCDT.usuarioFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordFTPNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.passwordFTPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordFTPNull()
            Me(Me.tableLayOutBonificacionNCDT.passwordFTPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableLayOutBonificacionNCDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos1Null() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.datos1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos1Null()
            Me(Me.tableLayOutBonificacionNCDT.datos1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.porcentajeBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeBonificacionNull()
            Me(Me.tableLayOutBonificacionNCDT.porcentajeBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos2Null() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.datos2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos2Null()
            Me(Me.tableLayOutBonificacionNCDT.datos2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgrupoNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.grupoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgrupoNull()
            Me(Me.tableLayOutBonificacionNCDT.grupoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos3Null() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.datos3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos3Null()
            Me(Me.tableLayOutBonificacionNCDT.datos3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPrincipalNull() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.codigoPrincipalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPrincipalNull()
            Me(Me.tableLayOutBonificacionNCDT.codigoPrincipalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdatos4Null() As Boolean
            Return Me.IsNull(Me.tableLayOutBonificacionNCDT.datos4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdatos4Null()
            Me(Me.tableLayOutBonificacionNCDT.datos4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LayOutPedidosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableLayOutPedidosDT As LayOutPedidosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLayOutPedidosDT = CType(Me.Table,LayOutPedidosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaArchivo() As String
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.rutaArchivoColumn),String)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.rutaArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property directorioFTP() As String
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.directorioFTPColumn),String)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.directorioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioFTP() As String
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.usuarioFTPColumn),String)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.usuarioFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordFTP() As String
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.passwordFTPColumn),String)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.passwordFTPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nodo() As String
            Get
                Return CType(Me(Me.tableLayOutPedidosDT.nodoColumn),String)
            End Get
            Set
                Me(Me.tableLayOutPedidosDT.nodoColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RitmoDeVentasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableRitmoDeVentasDT As RitmoDeVentasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRitmoDeVentasDT = CType(Me.Table,RitmoDeVentasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property periodo() As String
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.periodoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'periodo' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.periodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property enero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.eneroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'enero' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.eneroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property febrero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.febreroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'febrero' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.febreroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property marzo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.marzoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'marzo' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.marzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property abril() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.abrilColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abril' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.abrilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mayo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.mayoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mayo' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.mayoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property junio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.junioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'junio' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.junioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property julio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.julioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'julio' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.julioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agosto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.agostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agosto' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.agostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property septiembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.septiembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'septiembre' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.septiembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property octubre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.octubreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'octubre' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.octubreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noviembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.noviembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noviembre' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.noviembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diciembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableRitmoDeVentasDT.diciembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diciembre' in table 'RitmoDeVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRitmoDeVentasDT.diciembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableRitmoDeVentasDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsperiodoNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.periodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetperiodoNull()
            Me(Me.tableRitmoDeVentasDT.periodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseneroNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.eneroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteneroNull()
            Me(Me.tableRitmoDeVentasDT.eneroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfebreroNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.febreroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfebreroNull()
            Me(Me.tableRitmoDeVentasDT.febreroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmarzoNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.marzoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmarzoNull()
            Me(Me.tableRitmoDeVentasDT.marzoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsabrilNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.abrilColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetabrilNull()
            Me(Me.tableRitmoDeVentasDT.abrilColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmayoNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.mayoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmayoNull()
            Me(Me.tableRitmoDeVentasDT.mayoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjunioNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.junioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjunioNull()
            Me(Me.tableRitmoDeVentasDT.junioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsjulioNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.julioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetjulioNull()
            Me(Me.tableRitmoDeVentasDT.julioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsagostoNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.agostoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetagostoNull()
            Me(Me.tableRitmoDeVentasDT.agostoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseptiembreNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.septiembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseptiembreNull()
            Me(Me.tableRitmoDeVentasDT.septiembreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsoctubreNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.octubreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetoctubreNull()
            Me(Me.tableRitmoDeVentasDT.octubreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnoviembreNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.noviembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnoviembreNull()
            Me(Me.tableRitmoDeVentasDT.noviembreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiciembreNull() As Boolean
            Return Me.IsNull(Me.tableRitmoDeVentasDT.diciembreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiciembreNull()
            Me(Me.tableRitmoDeVentasDT.diciembreColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class catalagoGastosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablecatalagoGastosDT As catalagoGastosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecatalagoGastosDT = CType(Me.Table,catalagoGastosDTDataTable)
        End Sub
        
    End Class
    
End Class
