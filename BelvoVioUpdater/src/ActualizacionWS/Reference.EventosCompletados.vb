' Wraps the outcome of each asynchronous remote call in an event-args object, and pairs it with a
' delegate type that a completion handler must match. Each class takes an object array of results
' along with the exception, the cancellation flag and the caller's user state, and hands the last
' three to AsyncCompletedEventArgs. Each typed property first lets the base class throw if the
' call failed or was cancelled, and only then casts one slot of the array to the type the remote
' method returns. Slot 0 always holds the return value; slot 1, where a class reads it, holds a
' second value such as a request or a table. With Option Strict Off, those casts are resolved by
' the Visual Basic conversion rules, so a slot holding the wrong type fails only when the property
' is read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ActualizacionWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GuardaMovimientosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the remote call's values in a fixed order: slot 0 is the string return value, and
        ''' there is no other slot this class reads.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in the same assembly can build one; callers outside it only receive
        ''' instances through the completion event.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the error, cancellation flag and user state to the base class, which exposes
            ' them as Error, Cancelled and UserState and uses them later in
            ' RaiseExceptionIfNecessary.
            MyBase.New(exception, cancelled, userState)
            ' Stores a reference to the caller's array rather than a copy, so later changes to
            ' that array show through Result.
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled; either way the array is never
                ' read, so a handler must check Error and Cancelled first or catch here.
                Me.RaiseExceptionIfNecessary
                ' A slot holding Nothing converts to Nothing rather than failing, so a null string
                ' reply reaches the handler as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GuardaMovimientosCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaMovimientosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaImagenesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 carries the ImagenesDS data set and slot 1 the image-name table; both properties
        ''' index into this single array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built the same way as the other completion arguments; the array must reach this
        ''' constructor already filled, since nothing here checks its length.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As ImagenesDS
            Get
                ' Same guard as every other property here: reading Result on a failed or cancelled
                ' call throws instead of returning partial data.
                Me.RaiseExceptionIfNecessary
                ' Casts to the typed ImagenesDS data set; any other object in slot 0 raises
                ' InvalidCastException at read time, not at construction.
                Return CType(Me.results(0),ImagenesDS)
            End Get
        End Property
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property nombreImagenesPV() As ImagenesDS.ImagenesDTDataTable
            Get
                ' The second value is guarded as well, so a failed call cannot expose a stale
                ' table through this property either.
                Me.RaiseExceptionIfNecessary
                ' Reads slot 1, so the array needs at least two elements; a one-element array
                ' makes this property throw IndexOutOfRangeException even when Result works.
                Return CType(Me.results(1),ImagenesDS.ImagenesDTDataTable)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaImagenesCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaImagenesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaMensajesBannerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only slot 0 is used here; it must hold a plain DataSet.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The cancelled flag given here decides later whether Result throws
        ''' InvalidOperationException, regardless of what the array contains.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Checked on every read, not once, so each access to Result on a failed call
                ' throws again.
                Me.RaiseExceptionIfNecessary
                ' Returns the untyped DataSet; a handler must find tables and columns by name
                ' because no typed schema is applied here.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaMensajesBannerCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaMensajesBannerCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaImpresorasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is expected to be a DataSet; the array is not checked until Result is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' When both an error and cancellation are set, the base class reports the error
                ' first, so the handler sees the wrapped exception rather than the cancellation.
                Me.RaiseExceptionIfNecessary
                ' The same DataSet object is handed back on each read, so changes a handler makes
                ' to its tables stay visible to later readers of Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaImpresorasCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaImpresorasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaServiciosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same one-slot layout as the other DataSet results: index 0 only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' userState comes back unchanged through UserState, which lets a handler tell apart
            ' several calls that are running at once.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Guarding before the cast keeps a null array from a failed call from surfacing as
                ' a NullReferenceException instead of the real error.
                Me.RaiseExceptionIfNecessary
                ' An empty array reaches this line only on a successful call and then fails with
                ' IndexOutOfRangeException on index 0.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaServiciosCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaServiciosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaInformacionClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a boxed Boolean.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Success of the remote method and success of the call are separate: the guard
                ' covers transport failure or cancellation, while the Boolean below is the
                ' method's own answer.
                Me.RaiseExceptionIfNecessary
                ' Uses the Visual Basic conversion, so a Nothing slot yields False rather than an
                ' exception; a reply of True reads as True, and a missing value looks the same as
                ' False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaInformacionClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaInformacionClienteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GuardarExcepcionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same Boolean layout as the result above, index 0 only.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws before the Boolean is converted, so a failed call never reads as a plain
                ' False.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, a string slot such as "True" is also converted to True
                ' here; a string that is not a Boolean word throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GuardarExcepcionCompletedEventHandler(ByVal sender As Object, ByVal e As GuardarExcepcionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegresaEstadosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 must hold an EstadosDTDataTable, the nested table type of Estados.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As Estados.EstadosDTDataTable
            Get
                ' Reading the typed table is blocked after a failure, so the handler never binds
                ' to a table that was not returned.
                Me.RaiseExceptionIfNecessary
                ' Returns the typed table, whose rows expose named column properties; a plain
                ' DataTable in the slot is not accepted and throws InvalidCastException.
                Return CType(Me.results(0),Estados.EstadosDTDataTable)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaEstadosCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaEstadosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RegresaColoniasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 must hold a ColoniasDTDataTable, the nested table type of ColoniasDS.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As ColoniasDS.ColoniasDTDataTable
            Get
                ' Raises the stored error wrapped in TargetInvocationException; the original
                ' exception is in InnerException.
                Me.RaiseExceptionIfNecessary
                ' A Nothing slot returns Nothing, so a handler binding the table should test for
                ' it before use.
                Return CType(Me.results(0),ColoniasDS.ColoniasDTDataTable)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaColoniasCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaColoniasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizaCatalogoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the string reply of the catalog call.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the four values without checking them; any inconsistency appears only when a
        ''' property is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As String
            Get
                ' The guard lets a handler wrap the whole read in one Try block instead of testing
                ' Error and Cancelled by hand.
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing when the slot is Nothing, and otherwise the string conversion of
                ' the slot's value.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaCatalogoCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaCatalogoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetUpdatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds a GetLastUpdates object, cast only on read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As GetLastUpdates
            Get
                ' Reading Result is the point where a stored failure turns into an exception,
                ' because the constructor itself never throws.
                Me.RaiseExceptionIfNecessary
                ' The cast fails with InvalidCastException when slot 0 holds an object of a
                ' different type, even if it has the same members.
                Return CType(Me.results(0),GetLastUpdates)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetUpdatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdatesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ArchivosIgualesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is the ResponsePeticion answer and slot 1 the RequestPeticion value passed back
        ''' with it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As ResponsePeticion
            Get
                ' Both properties share this guard, so neither the answer nor the request is
                ' available after a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 gives the answer object; it does not depend on slot 1 being present.
                Return CType(Me.results(0),ResponsePeticion)
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property request() As RequestPeticion
            Get
                ' The request is also kept behind the guard, so it cannot be inspected through
                ' this property after a failure; Error is the only source then.
                Me.RaiseExceptionIfNecessary
                ' Needs a second array element; if the array holds only the answer, reading
                ' request throws IndexOutOfRangeException.
                Return CType(Me.results(1),RequestPeticion)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ArchivosIgualesCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivosIgualesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ActualizacionesDisponiblesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 is a string array and slot 1 the request value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same layout as the other two-value results; construction succeeds even when slot 1 is
        ''' missing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As String()
            Get
                ' Guards the list read, so an empty list can only come from a call that succeeded.
                Me.RaiseExceptionIfNecessary
                ' Casts the whole array without copying it; a Nothing slot gives Nothing, which a
                ' handler must tell apart from a zero-length array.
                Return CType(Me.results(0),String())
            End Get
        End Property
        
        '''<remarks/>
        Public ReadOnly Property request() As RequestPeticion
            Get
                ' The guard runs again for this property, independent of any earlier read of
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' Slot 1 gives the request object; a two-element array is needed, for example one
                ' whose second element is the request.
                Return CType(Me.results(1),RequestPeticion)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizacionesDisponiblesCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizacionesDisponiblesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class descargarArchivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Slot 0 holds the FiletoDownLoad object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception is kept as given, so its type and message reach the handler inside the
        ''' wrapper thrown by the guard.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As FiletoDownLoad
            Get
                ' Prevents a handler from treating the file object of a failed call as a finished
                ' download.
                Me.RaiseExceptionIfNecessary
                ' Returns the same FiletoDownLoad instance each time; two reads give the same
                ' object, not two copies.
                Return CType(Me.results(0),FiletoDownLoad)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub descargarArchivoCompletedEventHandler(ByVal sender As Object, ByVal e As descargarArchivoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class descargarScriptCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-slot layout as the file result above, with a FiletoDownLoad object at index
        ''' 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend again, so code outside the assembly cannot build these arguments to fake a
        ''' completed call.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Se recupera el resultado de la llamada al método remoto.
        '''</summary>
        Public ReadOnly Property Result() As FiletoDownLoad
            Get
                ' A cancelled call throws InvalidOperationException here even if a file object was
                ' already placed in the array.
                Me.RaiseExceptionIfNecessary
                ' Any type other than FiletoDownLoad in slot 0 throws InvalidCastException when
                ' this property is read.
                Return CType(Me.results(0),FiletoDownLoad)
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Represents the method that handles the <see cref="Classname.MethodName_Completed" /> event.
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub descargarScriptCompletedEventHandler(ByVal sender As Object, ByVal e As descargarScriptCompletedEventArgs)
    
End Namespace
