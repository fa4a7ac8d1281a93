Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagoEmpresasLDI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pagoEmpresasLDIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pagoEmpresasLDI' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pagoEmpresasLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAfiliacionLDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.numeroAfiliacionLDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroAfiliacionLDI' in table 'ConfiguracionGeneralDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.numeroAfiliacionLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imprimirTicketEnPinPadLDI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.imprimirTicketEnPinPadLDIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'imprimirTicketEnPinPadLDI' in table 'ConfiguracionGeneralD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.imprimirTicketEnPinPadLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hrsVigenciaCotizaciones() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.hrsVigenciaCotizacionesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'hrsVigenciaCotizaciones' in table 'ConfiguracionGeneralDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.hrsVigenciaCotizacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property apartarInventarioCotizaciones() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.apartarInventarioCotizacionesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'apartarInventarioCotizaciones' in table 'ConfiguracionGener"& _ 
                            "alDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.apartarInventarioCotizacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property columnasTicket() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.columnasTicketColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'columnasTicket' in table 'ConfiguracionGeneralDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.columnasTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property logoEmpresa() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.logoEmpresaColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'logoEmpresa' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.logoEmpresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pedirLoteCaducidad() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pedirLoteCaducidadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pedirLoteCaducidad' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pedirLoteCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mesesCaducidad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.mesesCaducidadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mesesCaducidad' in table 'ConfiguracionGeneralDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.mesesCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedorPedidos() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.proveedorPedidosColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedorPedidos' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.proveedorPedidosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeVentajaProveedor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.porcentajeVentajaProveedorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeVentajaProveedor' in table 'ConfiguracionGeneralDT"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.porcentajeVentajaProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioRecetaSALUTIS() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioRecetaSALUTISColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioRecetaSALUTIS' in table 'ConfiguracionGeneralDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioRecetaSALUTISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contraseñaRecetaSALUTIS() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.contraseñaRecetaSALUTISColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contraseñaRecetaSALUTIS' in table 'ConfiguracionGeneralDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.contraseñaRecetaSALUTISColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property regimenFiscal() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.regimenFiscalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'regimenFiscal' in table 'ConfiguracionGeneralDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.regimenFiscalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contraseñaVendedor() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.contraseñaVendedorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contraseñaVendedor' in table 'ConfiguracionGeneralDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.contraseñaVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaTAEDatalogic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.ventaTAEDatalogicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaTAEDatalogic' in table 'ConfiguracionGeneralDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.ventaTAEDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioDatalogic' in table 'ConfiguracionGeneralDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contrasenaDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.contrasenaDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contrasenaDatalogic' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.contrasenaDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property grupoDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.grupoDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'grupoDatalogic' in table 'ConfiguracionGeneralDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.grupoDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cadenaDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.cadenaDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cadenaDatalogic' in table 'ConfiguracionGeneralDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.cadenaDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tiendaDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.tiendaDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tiendaDatalogic' in table 'ConfiguracionGeneralDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.tiendaDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property keyDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.keyDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'keyDatalogic' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.keyDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property timeoutDatalogic() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.timeoutDatalogicColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'timeoutDatalogic' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.timeoutDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property urlDatalogic() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.urlDatalogicColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'urlDatalogic' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.urlDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property infoTicket() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.infoTicketColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'infoTicket' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.infoTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imprimirIVA() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.imprimirIVAColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'imprimirIVA' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.imprimirIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioOperativoRecibirAbonos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioOperativoRecibirAbonosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioOperativoRecibirAbonos' in table 'ConfiguracionGenera"& _ 
                            "lDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioOperativoRecibirAbonosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property resumenDiarioTicket() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.resumenDiarioTicketColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resumenDiarioTicket' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.resumenDiarioTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property habilitarNoMasTickets() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.habilitarNoMasTicketsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'habilitarNoMasTickets' in table 'ConfiguracionGeneralDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.habilitarNoMasTicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIFNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.CIFNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIFNMT' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.CIFNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property storeCodeNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.storeCodeNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'storeCodeNMT' in table 'ConfiguracionGeneralDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.storeCodeNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property userNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.userNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'userNMT' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.userNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property passwordNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.passwordNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'passwordNMT' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.passwordNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property extrasNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.extrasNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'extrasNMT' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.extrasNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imprimirTicketNMT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.imprimirTicketNMTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'imprimirTicketNMT' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.imprimirTicketNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property storeSerialNumberNMT() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.storeSerialNumberNMTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'storeSerialNumberNMT' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.storeSerialNumberNMTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedorTimbrado() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.proveedorTimbradoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedorTimbrado' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.proveedorTimbradoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioOperativoResumenDiario() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioOperativoResumenDiarioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioOperativoResumenDiario' in table 'ConfiguracionGenera"& _ 
                            "lDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioOperativoResumenDiarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagoServiciosDatalogic() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pagoServiciosDatalogicColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pagoServiciosDatalogic' in table 'ConfiguracionGeneralDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pagoServiciosDatalogicColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property remesasPrepagoIntegral() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.remesasPrepagoIntegralColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'remesasPrepagoIntegral' in table 'ConfiguracionGeneralDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.remesasPrepagoIntegralColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
