' Defines the completion arguments and handler delegates for asynchronous service calls:
' activation, license revocation, client registration, license update, license-server data lookup
' and a fingerprint-based product check. Each arguments class receives the raw results array plus
' the error, cancellation flag and user state. Its Result property first rethrows any failure,
' then casts the first array element to the call's response type. Handlers must check Error or
' Cancelled, or catch, before reading Result, because reading Result on a failed or cancelled call
' throws.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioActivacion
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VerificarExisteProductoPorHuellaDigitalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw values returned by the call; only index 0 is read, as the typed result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend access means only code in this assembly can create these arguments; the base
        ''' class stores the error, cancellation flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given, without copying or checking its length.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As LicenciaExistente
            Get
                ' Throws InvalidOperationException if the call was cancelled, or a
                ' TargetInvocationException wrapping Error if it failed. This must run before
                ' indexing results, which may not hold a valid value after a failure.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off this is a run-time conversion. A Nothing element returns
                ' Nothing, and an element of another type throws InvalidCastException.
                Return CType(Me.results(0),LicenciaExistente)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActivarProductoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ActivacionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Same order as above: rethrow any failure first, then cast element 0. Callers
                ' then still check prActivacionSpecified and prCodigoError on the returned
                ' response.
                Return CType(Me.results(0),ActivacionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RevocarLicenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RevocacionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Rethrows a cancellation or error before the cast. The returned
                ' RevocacionResponse has no Specified flags, so its values are always defaulted
                ' when missing.
                Return CType(Me.results(0),RevocacionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class registrarClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RegistraClienteResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Failure check first, then cast of element 0 to the registration response.
                Return CType(Me.results(0),RegistraClienteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizarLicenciasClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ActualizaLicenciasClienteResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Rethrows before the cast, like the other Result getters. A successful call can
                ' still report prActualizado False with an error code.
                Return CType(Me.results(0),ActualizaLicenciasClienteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ObtenerDatosServidorLicenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ObtenerDatosServidorLicenciasResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the lookup response after the failure check. Its LicenciasCliente member
                ' can be Nothing even when the call itself succeeded.
                Return CType(Me.results(0),ObtenerDatosServidorLicenciasResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ActivarProductoCompletedEventHandler(ByVal sender As Object, ByVal e As ActivarProductoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ActualizarLicenciasClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizarLicenciasClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub ObtenerDatosServidorLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerDatosServidorLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub RevocarLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As RevocarLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub VerificarExisteProductoPorHuellaDigitalCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarExisteProductoPorHuellaDigitalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub registrarClienteCompletedEventHandler(ByVal sender As Object, ByVal e As registrarClienteCompletedEventArgs)
End Namespace
