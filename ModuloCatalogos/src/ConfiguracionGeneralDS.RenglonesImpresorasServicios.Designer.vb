Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstiendaDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.tiendaDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettiendaDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.tiendaDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IskeyDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.keyDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetkeyDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.keyDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeoutDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.timeoutDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeoutDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.timeoutDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsurlDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.urlDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeturlDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.urlDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsinfoTicketNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.infoTicketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetinfoTicketNull()
            Me(Me.tableConfiguracionGeneralDT.infoTicketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimprimirIVANull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.imprimirIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimprimirIVANull()
            Me(Me.tableConfiguracionGeneralDT.imprimirIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioOperativoRecibirAbonosNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioOperativoRecibirAbonosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioOperativoRecibirAbonosNull()
            Me(Me.tableConfiguracionGeneralDT.usuarioOperativoRecibirAbonosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsresumenDiarioTicketNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.resumenDiarioTicketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetresumenDiarioTicketNull()
            Me(Me.tableConfiguracionGeneralDT.resumenDiarioTicketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IshabilitarNoMasTicketsNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.habilitarNoMasTicketsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SethabilitarNoMasTicketsNull()
            Me(Me.tableConfiguracionGeneralDT.habilitarNoMasTicketsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCIFNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.CIFNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCIFNMTNull()
            Me(Me.tableConfiguracionGeneralDT.CIFNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstoreCodeNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.storeCodeNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstoreCodeNMTNull()
            Me(Me.tableConfiguracionGeneralDT.storeCodeNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsuserNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.userNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetuserNMTNull()
            Me(Me.tableConfiguracionGeneralDT.userNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.passwordNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordNMTNull()
            Me(Me.tableConfiguracionGeneralDT.passwordNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsextrasNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.extrasNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetextrasNMTNull()
            Me(Me.tableConfiguracionGeneralDT.extrasNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimprimirTicketNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.imprimirTicketNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimprimirTicketNMTNull()
            Me(Me.tableConfiguracionGeneralDT.imprimirTicketNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstoreSerialNumberNMTNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.storeSerialNumberNMTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstoreSerialNumberNMTNull()
            Me(Me.tableConfiguracionGeneralDT.storeSerialNumberNMTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproveedorTimbradoNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.proveedorTimbradoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproveedorTimbradoNull()
            Me(Me.tableConfiguracionGeneralDT.proveedorTimbradoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioOperativoResumenDiarioNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioOperativoResumenDiarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioOperativoResumenDiarioNull()
            Me(Me.tableConfiguracionGeneralDT.usuarioOperativoResumenDiarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoServiciosDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pagoServiciosDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoServiciosDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.pagoServiciosDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsremesasPrepagoIntegralNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.remesasPrepagoIntegralColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetremesasPrepagoIntegralNull()
            Me(Me.tableConfiguracionGeneralDT.remesasPrepagoIntegralColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioPINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioPIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioPINull()
            Me(Me.tableConfiguracionGeneralDT.usuarioPIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontrasenaPINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.contrasenaPIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontrasenaPINull()
            Me(Me.tableConfiguracionGeneralDT.contrasenaPIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidPuntoVentaPINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.idPuntoVentaPIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidPuntoVentaPINull()
            Me(Me.tableConfiguracionGeneralDT.idPuntoVentaPIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaTAE3VDigitalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.ventaTAE3VDigitalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaTAE3VDigitalNull()
            Me(Me.tableConfiguracionGeneralDT.ventaTAE3VDigitalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isurl3VDigitalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.url3VDigitalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Seturl3VDigitalNull()
            Me(Me.tableConfiguracionGeneralDT.url3VDigitalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isusuario3VDigitalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuario3VDigitalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setusuario3VDigitalNull()
            Me(Me.tableConfiguracionGeneralDT.usuario3VDigitalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Ispassword3VDigitalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.password3VDigitalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setpassword3VDigitalNull()
            Me(Me.tableConfiguracionGeneralDT.password3VDigitalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeOut3VDigitalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.timeOut3VDigitalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeOut3VDigitalNull()
            Me(Me.tableConfiguracionGeneralDT.timeOut3VDigitalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaTAEServyTAENull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.ventaTAEServyTAEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaTAEServyTAENull()
            Me(Me.tableConfiguracionGeneralDT.ventaTAEServyTAEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsurlServyTAENull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.urlServyTAEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeturlServyTAENull()
            Me(Me.tableConfiguracionGeneralDT.urlServyTAEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioServyTAENull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioServyTAEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioServyTAENull()
            Me(Me.tableConfiguracionGeneralDT.usuarioServyTAEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspasswordServyTAENull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.passwordServyTAEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpasswordServyTAENull()
            Me(Me.tableConfiguracionGeneralDT.passwordServyTAEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstimeOutServyTAENull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.timeOutServyTAEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettimeOutServyTAENull()
            Me(Me.tableConfiguracionGeneralDT.timeOutServyTAEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class impresorasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableimpresorasDT As impresorasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableimpresorasDT = CType(Me.Table,impresorasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreImpresora() As String
            Get
                Try 
                    Return CType(Me(Me.tableimpresorasDT.nombreImpresoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreImpresora' in table 'impresorasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableimpresorasDT.nombreImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoImpresora() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableimpresorasDT.codigoImpresoraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoImpresora' in table 'impresorasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableimpresorasDT.codigoImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableimpresorasDT.nombreImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreImpresoraNull()
            Me(Me.tableimpresorasDT.nombreImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableimpresorasDT.codigoImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoImpresoraNull()
            Me(Me.tableimpresorasDT.codigoImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class serviciosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableserviciosDT As serviciosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableserviciosDT = CType(Me.Table,serviciosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoServicioElectronico() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.codigoServicioElectronicoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoServicioElectronico' in table 'serviciosDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.codigoServicioElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.proveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedor' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.proveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.statusColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'status' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.statusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedorServicio() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.proveedorServicioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedorServicio' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.proveedorServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoServicioElectronicoNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.codigoServicioElectronicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoServicioElectronicoNull()
            Me(Me.tableserviciosDT.codigoServicioElectronicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tableserviciosDT.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproveedorNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.proveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproveedorNull()
            Me(Me.tableserviciosDT.proveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsstatusNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.statusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetstatusNull()
            Me(Me.tableserviciosDT.statusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproveedorServicioNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.proveedorServicioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproveedorServicioNull()
            Me(Me.tableserviciosDT.proveedorServicioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class telefonicasLDI_DTRow
        Inherits Global.System.Data.DataRow
        
        Private tabletelefonicasLDI_DT As telefonicasLDI_DTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletelefonicasLDI_DT = CType(Me.Table,telefonicasLDI_DTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTelefonica() As Short
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasLDI_DT.codigoTelefonicaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTelefonica' in table 'telefonicasLDI_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasLDI_DT.codigoTelefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefonica() As String
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasLDI_DT.telefonicaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telefonica' in table 'telefonicasLDI_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasLDI_DT.telefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property direccionIP() As String
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasLDI_DT.direccionIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'direccionIP' in table 'telefonicasLDI_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasLDI_DT.direccionIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroPuerto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasLDI_DT.numeroPuertoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroPuerto' in table 'telefonicasLDI_DT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasLDI_DT.numeroPuertoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTelefonicaNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasLDI_DT.codigoTelefonicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTelefonicaNull()
            Me(Me.tabletelefonicasLDI_DT.codigoTelefonicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstelefonicaNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasLDI_DT.telefonicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettelefonicaNull()
            Me(Me.tabletelefonicasLDI_DT.telefonicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdireccionIPNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasLDI_DT.direccionIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdireccionIPNull()
            Me(Me.tabletelefonicasLDI_DT.direccionIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroPuertoNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasLDI_DT.numeroPuertoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroPuertoNull()
            Me(Me.tabletelefonicasLDI_DT.numeroPuertoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CambioPreciosGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCambioPreciosGridDT As CambioPreciosGridDTDataTable
        
    End Class
    
End Class
