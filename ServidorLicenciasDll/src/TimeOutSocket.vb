Imports System.Net.Sockets

''' <summary>
''' Connects a TcpClient with a caller-chosen time limit by pairing an asynchronous connect with a
''' blocking wait on an event.
''' </summary>
Friend Class TimeOutSocket


    Private Shared currenthost As String


    ''' <summary>
    ''' Blocks the caller for up to timeoutMSec milliseconds, then returns the connected client or
    ''' closes it and throws either the error the callback captured or a TimeoutException.
    ''' </summary>
    Public Shared Function Connect(ByVal host As String, ByVal port As Integer, ByVal timeoutMSec As Integer) As TcpClient

        ' Create TimeoutObject.
        Dim obj As New objCompartido()
        ' The event must be unsignaled before the connect starts, so the wait below returns only
        ' once this attempt's callback has run.
        obj.TimeoutObject.Reset()

        ' Reset Exception 
        obj.socketexception = Nothing

        Dim tcpclient As New TcpClient()

        ' Asynchronously connect to a remote host.
        tcpclient.BeginConnect(host, port, AddressOf CallBackMethod, Tuple.Create(tcpclient, obj))

        ' CallBackMethod will be called when the asynchronous socket connection returns.
        ' Wait until timeoutMSec, unless TimeoutObject is signaled.
        If obj.TimeoutObject.WaitOne(timeoutMSec, False) Then
            If obj.IsConnectionSuccessful Then
                Return tcpclient
            Else
                tcpclient.Close()
                Throw obj.socketexception
            End If
        Else
            ' Connection was timeout.
            tcpclient.Close()

            ' The callback of an abandoned attempt may still run after this and signal an object
            ' nobody waits on.
            Throw New TimeoutException("TimeOut Exception")
        End If
    End Function


    Private Shared Sub CallBackMethod(ByVal asyncresult As IAsyncResult)

        Dim state As Tuple(Of TcpClient, objCompartido) = CType(asyncresult.AsyncState, Tuple(Of TcpClient, objCompartido))
        Dim obj As objCompartido = state.Item2

        SyncLock obj

            Try
                obj.IsConnectionSuccessful = False
                Dim tcpclientLocal As TcpClient = state.Item1

                If (Not tcpclientLocal.Client Is Nothing And asyncresult.IsCompleted) Then
                    ' EndConnect throws when the connection failed, so the error lands in the
                    ' Catch and is stored for Connect to rethrow.
                    tcpclientLocal.EndConnect(asyncresult)

                    obj.IsConnectionSuccessful = True
                End If

            Catch ex As Exception

                obj.IsConnectionSuccessful = False

                obj.socketexception = ex

            Finally
                ' Signalling in Finally wakes the waiting Connect whether the attempt succeeded or
                ' threw.
                obj.TimeoutObject.Set()
            End Try
        End SyncLock
    End Sub


End Class
