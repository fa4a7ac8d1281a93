Option Strict Off
Option Explicit On

Partial Public Class ServiciosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ServiciosElectronicosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.descripcionColumn),String)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoServicioTAE() As Boolean
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.tipoServicioTAEColumn),Boolean)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.tipoServicioTAEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefonica() As Byte
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.telefonicaColumn),Byte)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.telefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property proveedor() As Byte
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.proveedorColumn),Byte)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.proveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.importeColumn),Decimal)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.tasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cobrarComision() As Boolean
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.cobrarComisionColumn),Boolean)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.cobrarComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeComision() As Decimal
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.importeComisionColumn),Decimal)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.importeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVAComision() As Decimal
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.tasaIVAComisionColumn),Decimal)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.tasaIVAComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longitudReferencia() As Byte
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.longitudReferenciaColumn),Byte)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.longitudReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caracteresPermitidosReferencia() As String
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.caracteresPermitidosReferenciaColumn),String)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.caracteresPermitidosReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property status() As String
            Get
                Return CType(Me(Me.tableServiciosElectronicosDT.statusColumn),String)
            End Get
            Set
                Me(Me.tableServiciosElectronicosDT.statusColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class telefonicasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tabletelefonicasDT As telefonicasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletelefonicasDT = CType(Me.Table,telefonicasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTelefonica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasDT.codigoTelefonicaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTelefonica' in table 'telefonicasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasDT.codigoTelefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Telefonica() As String
            Get
                Try 
                    Return CType(Me(Me.tabletelefonicasDT.TelefonicaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Telefonica' in table 'telefonicasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletelefonicasDT.TelefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTelefonicaNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasDT.codigoTelefonicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTelefonicaNull()
            Me(Me.tabletelefonicasDT.codigoTelefonicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTelefonicaNull() As Boolean
            Return Me.IsNull(Me.tabletelefonicasDT.TelefonicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTelefonicaNull()
            Me(Me.tabletelefonicasDT.TelefonicaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class detalleTelefonicaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tabledetalleTelefonicaDT As detalleTelefonicaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledetalleTelefonicaDT = CType(Me.Table,detalleTelefonicaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoServicioElectronico() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.codigoServicioElectronicoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoServicioElectronico' in table 'detalleTelefonicaDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.codigoServicioElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU() As String
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.SKUColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefonica() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.telefonicaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telefonica' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.telefonicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.importeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.tasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVA' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cobrarComision() As Byte
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.cobrarComisionColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cobrarComision' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.cobrarComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.importeComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeComision' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.importeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVAComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledetalleTelefonicaDT.tasaIVAComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVAComision' in table 'detalleTelefonicaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledetalleTelefonicaDT.tasaIVAComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoServicioElectronicoNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.codigoServicioElectronicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoServicioElectronicoNull()
            Me(Me.tabledetalleTelefonicaDT.codigoServicioElectronicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSKUNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.SKUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKUNull()
            Me(Me.tabledetalleTelefonicaDT.SKUColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tabledetalleTelefonicaDT.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstelefonicaNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.telefonicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettelefonicaNull()
            Me(Me.tabledetalleTelefonicaDT.telefonicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tabledetalleTelefonicaDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstasaIVANull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.tasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettasaIVANull()
            Me(Me.tabledetalleTelefonicaDT.tasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscobrarComisionNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.cobrarComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcobrarComisionNull()
            Me(Me.tabledetalleTelefonicaDT.cobrarComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteComisionNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.importeComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteComisionNull()
            Me(Me.tabledetalleTelefonicaDT.importeComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstasaIVAComisionNull() As Boolean
            Return Me.IsNull(Me.tabledetalleTelefonicaDT.tasaIVAComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettasaIVAComisionNull()
            Me(Me.tabledetalleTelefonicaDT.tasaIVAComisionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class serviciosDTRow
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
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoServicioElectronico' in table 'serviciosDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.codigoServicioElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SKU() As String
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.SKUColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SKU' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.SKUColumn) = value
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
        Public Property proveedor() As Short
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.proveedorColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'proveedor' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.proveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cobrarComision() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.cobrarComisionColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cobrarComision' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.cobrarComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeComision() As Double
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.importeComisionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeComision' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.importeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tasaIVAComision() As Double
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.tasaIVAComisionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tasaIVAComision' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.tasaIVAComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property longitudReferencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableserviciosDT.longitudReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'longitudReferencia' in table 'serviciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableserviciosDT.longitudReferenciaColumn) = value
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
        Public Function IsSKUNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.SKUColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSKUNull()
            Me(Me.tableserviciosDT.SKUColumn) = Global.System.Convert.DBNull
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
        Public Function IscobrarComisionNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.cobrarComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcobrarComisionNull()
            Me(Me.tableserviciosDT.cobrarComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteComisionNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.importeComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteComisionNull()
            Me(Me.tableserviciosDT.importeComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstasaIVAComisionNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.tasaIVAComisionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettasaIVAComisionNull()
            Me(Me.tableserviciosDT.tasaIVAComisionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslongitudReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableserviciosDT.longitudReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlongitudReferenciaNull()
            Me(Me.tableserviciosDT.longitudReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class conciliacionDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableconciliacionDT As conciliacionDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableconciliacionDT = CType(Me.Table,conciliacionDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.fechaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property hora() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.horaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Hora' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.horaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumeroTienda() As String
            Get
                Try 
                    Return CType(Me(Me.tableconciliacionDT.NumeroTiendaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumeroTienda' in table 'conciliacionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconciliacionDT.NumeroTiendaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
