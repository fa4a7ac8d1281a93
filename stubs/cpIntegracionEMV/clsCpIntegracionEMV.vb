' Sustituto (stand-in) de la interop COM de la terminal de cobro con tarjeta (cpIntegracionEMV:
' clsCpIntegracionEMV y su coclase clsCpIntegracionEMVClass). Es un dispositivo: aqui no hay lector
' ni terminal conectados, asi que la lectura no da tarjeta (chkCc_Number vacio) y el cobro directo
' responde "error" con su codigo y descripcion.

Namespace cpIntegracionEMV

    Public Interface clsCpIntegracionEMV
        Property dbgSetUrl() As String
        ReadOnly Property chkCc_Number() As String
        ReadOnly Property chkCc_Name() As String
        ReadOnly Property chkCc_ExpMonth() As String
        ReadOnly Property chkCc_ExpYear() As String
        Sub dbgClearDLL()
        Sub dbgSetReader(ByVal tipoLector As String, ByVal puerto As Object)
        Sub dbgStartTxEMV(ByVal importe As Double)
        Sub dbgCancelOperation()
        Sub dbgEndOperation()
        Sub sndVtaDirectaEMV(ByVal usuario As String, ByVal contrasena As String, ByVal compania As String, ByVal sucursal As String, ByVal serie As String, ByVal pais As String, ByVal medio As String, ByVal comercio As String, ByVal folio As String, ByVal tienda As String, ByVal moneda As String, ByVal productos As String, ByVal numOperacion As String, ByVal seguridad As String)
        Function getRspDsResponse() As String
        Function getRspVoucher() As String
        Function getRspOperationNumber() As String
        Function getRspAuth() As String
        Function getRspCdError() As String
        Function getRspDsError() As String
    End Interface

    Public Class clsCpIntegracionEMVClass
        Implements clsCpIntegracionEMV

        Private lUrl As String = ""
        Private lLector As String = ""
        Private lNumero As String = ""
        Private lRespuesta As String = ""
        Private lCodigoError As String = ""
        Private lDescripcionError As String = ""

        Public Property dbgSetUrl() As String Implements clsCpIntegracionEMV.dbgSetUrl
            Get
                Return lUrl
            End Get
            Set(ByVal value As String)
                lUrl = value
            End Set
        End Property

        'Sin lector no hay datos de tarjeta
        Public ReadOnly Property chkCc_Number() As String Implements clsCpIntegracionEMV.chkCc_Number
            Get
                Return lNumero
            End Get
        End Property

        Public ReadOnly Property chkCc_Name() As String Implements clsCpIntegracionEMV.chkCc_Name
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property chkCc_ExpMonth() As String Implements clsCpIntegracionEMV.chkCc_ExpMonth
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property chkCc_ExpYear() As String Implements clsCpIntegracionEMV.chkCc_ExpYear
            Get
                Return ""
            End Get
        End Property

        Public Sub dbgClearDLL() Implements clsCpIntegracionEMV.dbgClearDLL
            lNumero = ""
            lRespuesta = ""
            lCodigoError = ""
            lDescripcionError = ""
        End Sub

        Public Sub dbgSetReader(ByVal tipoLector As String, ByVal puerto As Object) Implements clsCpIntegracionEMV.dbgSetReader
            lLector = tipoLector
        End Sub

        'No hay lector conectado: la lectura termina sin tarjeta
        Public Sub dbgStartTxEMV(ByVal importe As Double) Implements clsCpIntegracionEMV.dbgStartTxEMV
            lNumero = ""
        End Sub

        Public Sub dbgCancelOperation() Implements clsCpIntegracionEMV.dbgCancelOperation
            lNumero = ""
        End Sub

        Public Sub dbgEndOperation() Implements clsCpIntegracionEMV.dbgEndOperation
        End Sub

        'No hay terminal que autorice el cobro
        Public Sub sndVtaDirectaEMV(ByVal usuario As String, ByVal contrasena As String, ByVal compania As String, ByVal sucursal As String, ByVal serie As String, ByVal pais As String, ByVal medio As String, ByVal comercio As String, ByVal folio As String, ByVal tienda As String, ByVal moneda As String, ByVal productos As String, ByVal numOperacion As String, ByVal seguridad As String) Implements clsCpIntegracionEMV.sndVtaDirectaEMV
            lRespuesta = "error"
            lCodigoError = "-1"
            lDescripcionError = "No hay terminal de cobro conectada"
        End Sub

        Public Function getRspDsResponse() As String Implements clsCpIntegracionEMV.getRspDsResponse
            Return lRespuesta
        End Function

        Public Function getRspVoucher() As String Implements clsCpIntegracionEMV.getRspVoucher
            Return ""
        End Function

        Public Function getRspOperationNumber() As String Implements clsCpIntegracionEMV.getRspOperationNumber
            Return ""
        End Function

        Public Function getRspAuth() As String Implements clsCpIntegracionEMV.getRspAuth
            Return ""
        End Function

        Public Function getRspCdError() As String Implements clsCpIntegracionEMV.getRspCdError
            Return lCodigoError
        End Function

        Public Function getRspDsError() As String Implements clsCpIntegracionEMV.getRspDsError
            Return lDescripcionError
        End Function
    End Class
End Namespace
