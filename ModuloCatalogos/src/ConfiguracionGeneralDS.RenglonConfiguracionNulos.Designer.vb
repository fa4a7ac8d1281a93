Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioPIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioPI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioPIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contrasenaPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.contrasenaPIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contrasenaPI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.contrasenaPIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idPuntoVentaPI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.idPuntoVentaPIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'idPuntoVentaPI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.idPuntoVentaPIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaTAE3VDigital() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.ventaTAE3VDigitalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaTAE3VDigital' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.ventaTAE3VDigitalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property url3VDigital() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.url3VDigitalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'url3VDigital' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.url3VDigitalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuario3VDigital() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuario3VDigitalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuario3VDigital' in table 'ConfiguracionGeneralDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuario3VDigitalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property password3VDigital() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.password3VDigitalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'password3VDigital' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.password3VDigitalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timeOut3VDigital() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.timeOut3VDigitalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timeOut3VDigital' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.timeOut3VDigitalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaTAEServyTAE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.ventaTAEServyTAEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaTAEServyTAE' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.ventaTAEServyTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property urlServyTAE() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.urlServyTAEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlServyTAE' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.urlServyTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioServyTAE() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioServyTAEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioServyTAE' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioServyTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordServyTAE() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.passwordServyTAEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordServyTAE' in table 'ConfiguracionGeneralDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.passwordServyTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timeOutServyTAE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.timeOutServyTAEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timeOutServyTAE' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.timeOutServyTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnivelNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.nivelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnivelNull()
            Me(Me.tableConfiguracionGeneralDT.nivelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimprimirLogoEnFacturaNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.imprimirLogoEnFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimprimirLogoEnFacturaNull()
            Me(Me.tableConfiguracionGeneralDT.imprimirLogoEnFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.TasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTasaIVANull()
            Me(Me.tableConfiguracionGeneralDT.TasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaRespaldoNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.rutaRespaldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaRespaldoNull()
            Me(Me.tableConfiguracionGeneralDT.rutaRespaldoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoConTarjetaCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pagoConTarjetaCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoConTarjetaCDPNull()
            Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsURLCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.URLCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetURLCDPNull()
            Me(Me.tableConfiguracionGeneralDT.URLCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscompaniaCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.companiaCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcompaniaCDPNull()
            Me(Me.tableConfiguracionGeneralDT.companiaCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsbranchCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.branchCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetbranchCDPNull()
            Me(Me.tableConfiguracionGeneralDT.branchCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioCDPNull()
            Me(Me.tableConfiguracionGeneralDT.usuarioCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontrasenaCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.contrasenaCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontrasenaCDPNull()
            Me(Me.tableConfiguracionGeneralDT.contrasenaCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmerchantCDPNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.merchantCDPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmerchantCDPNull()
            Me(Me.tableConfiguracionGeneralDT.merchantCDPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoConTarjetaLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pagoConTarjetaLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoConTarjetaLDINull()
            Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaTAELDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.ventaTAELDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaTAELDINull()
            Me(Me.tableConfiguracionGeneralDT.ventaTAELDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsservidorLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.servidorLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetservidorLDINull()
            Me(Me.tableConfiguracionGeneralDT.servidorLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspuertoLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.puertoLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpuertoLDINull()
            Me(Me.tableConfiguracionGeneralDT.puertoLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsempresaLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.empresaLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetempresaLDINull()
            Me(Me.tableConfiguracionGeneralDT.empresaLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaTAEPagaTodoNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.ventaTAEPagaTodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaTAEPagaTodoNull()
            Me(Me.tableConfiguracionGeneralDT.ventaTAEPagaTodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoEmpresasPagaTodoNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pagoEmpresasPagaTodoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoEmpresasPagaTodoNull()
            Me(Me.tableConfiguracionGeneralDT.pagoEmpresasPagaTodoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrespaldarAutomaticamenteNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.respaldarAutomaticamenteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrespaldarAutomaticamenteNull()
            Me(Me.tableConfiguracionGeneralDT.respaldarAutomaticamenteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.codigoImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoImpresoraNull()
            Me(Me.tableConfiguracionGeneralDT.codigoImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrutaImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.rutaImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrutaImpresoraNull()
            Me(Me.tableConfiguracionGeneralDT.rutaImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsutilizarCajonDineroNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.utilizarCajonDineroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetutilizarCajonDineroNull()
            Me(Me.tableConfiguracionGeneralDT.utilizarCajonDineroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiasVentaNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.diasVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiasVentaNull()
            Me(Me.tableConfiguracionGeneralDT.diasVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoEmpresasLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pagoEmpresasLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoEmpresasLDINull()
            Me(Me.tableConfiguracionGeneralDT.pagoEmpresasLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroAfiliacionLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.numeroAfiliacionLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroAfiliacionLDINull()
            Me(Me.tableConfiguracionGeneralDT.numeroAfiliacionLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimprimirTicketEnPinPadLDINull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.imprimirTicketEnPinPadLDIColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimprimirTicketEnPinPadLDINull()
            Me(Me.tableConfiguracionGeneralDT.imprimirTicketEnPinPadLDIColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IshrsVigenciaCotizacionesNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.hrsVigenciaCotizacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SethrsVigenciaCotizacionesNull()
            Me(Me.tableConfiguracionGeneralDT.hrsVigenciaCotizacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsapartarInventarioCotizacionesNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.apartarInventarioCotizacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetapartarInventarioCotizacionesNull()
            Me(Me.tableConfiguracionGeneralDT.apartarInventarioCotizacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolumnasTicketNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.columnasTicketColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolumnasTicketNull()
            Me(Me.tableConfiguracionGeneralDT.columnasTicketColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslogoEmpresaNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.logoEmpresaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlogoEmpresaNull()
            Me(Me.tableConfiguracionGeneralDT.logoEmpresaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspedirLoteCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.pedirLoteCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpedirLoteCaducidadNull()
            Me(Me.tableConfiguracionGeneralDT.pedirLoteCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmesesCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.mesesCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmesesCaducidadNull()
            Me(Me.tableConfiguracionGeneralDT.mesesCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsproveedorPedidosNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.proveedorPedidosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetproveedorPedidosNull()
            Me(Me.tableConfiguracionGeneralDT.proveedorPedidosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeVentajaProveedorNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.porcentajeVentajaProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeVentajaProveedorNull()
            Me(Me.tableConfiguracionGeneralDT.porcentajeVentajaProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioRecetaSALUTISNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioRecetaSALUTISColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioRecetaSALUTISNull()
            Me(Me.tableConfiguracionGeneralDT.usuarioRecetaSALUTISColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontraseñaRecetaSALUTISNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.contraseñaRecetaSALUTISColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontraseñaRecetaSALUTISNull()
            Me(Me.tableConfiguracionGeneralDT.contraseñaRecetaSALUTISColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsregimenFiscalNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.regimenFiscalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetregimenFiscalNull()
            Me(Me.tableConfiguracionGeneralDT.regimenFiscalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontraseñaVendedorNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.contraseñaVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontraseñaVendedorNull()
            Me(Me.tableConfiguracionGeneralDT.contraseñaVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaTAEDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.ventaTAEDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaTAEDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.ventaTAEDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.usuarioDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.usuarioDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscontrasenaDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.contrasenaDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcontrasenaDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.contrasenaDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgrupoDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.grupoDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgrupoDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.grupoDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscadenaDatalogicNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionGeneralDT.cadenaDatalogicColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcadenaDatalogicNull()
            Me(Me.tableConfiguracionGeneralDT.cadenaDatalogicColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
