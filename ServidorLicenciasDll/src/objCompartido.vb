Imports System.Threading

''' <summary>
''' Carries the outcome of one connection attempt from the callback thread back to the waiting
''' caller: a success flag, the captured exception and the event that signals completion.
''' </summary>
Public Class objCompartido

    Private lIsConnectionSuccessful As Boolean = False
    Private lsocketexception As Exception
    ''' <summary>
    ''' Starts unsignaled, and after Set it stays signaled until Reset, so a wait that begins after
    ''' the callback has finished still returns at once.
    ''' </summary>
    Private lTimeoutObject As New ManualResetEvent(False)
    Private currenthost As String

    Public Property IsConnectionSuccessful() As Boolean
        Get
            Return lIsConnectionSuccessful
        End Get
        Set(ByVal Value As Boolean)

            lIsConnectionSuccessful = Value
        End Set
    End Property

    Public Property socketexception() As Exception
        Get
            Return lsocketexception
        End Get
        Set(ByVal Value As Exception)

            lsocketexception = Value
        End Set
    End Property

    Public Property TimeoutObject() As ManualResetEvent
        Get
            Return lTimeoutObject
        End Get
        Set(ByVal Value As ManualResetEvent)

            lTimeoutObject = Value
        End Set
    End Property
End Class
