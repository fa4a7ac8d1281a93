' Sustituto (stand-in) de SQL Server Management Objects (SMO): solo lo que llama el actualizador
' (013) para ejecutar un script .sql por la conexión de System.Data.SqlClient.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

Namespace Microsoft.SqlServer.Management.Common

    Public Class ServerConnection
        Private ReadOnly mConexion As SqlConnection

        Public Sub New(ByVal conexion As SqlConnection)
            mConexion = conexion
        End Sub

        ' Ejecuta el script lote por lote: como en SQL Server, una línea GO separa los lotes.
        ' Regresa el total de renglones afectados.
        Public Function ExecuteNonQuery(ByVal script As String) As Integer
            Dim total As Integer = 0
            Dim abrio As Boolean = mConexion.State = ConnectionState.Closed
            If abrio Then mConexion.Open()
            Try
                For Each lote As String In Regex.Split(script, "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    If lote.Trim <> "" Then
                        Using cm As New SqlCommand(lote, mConexion)
                            total += Math.Max(cm.ExecuteNonQuery(), 0)
                        End Using
                    End If
                Next
            Finally
                If abrio Then mConexion.Close()
            End Try
            Return total
        End Function
    End Class

End Namespace

Namespace Microsoft.SqlServer.Management.Smo

    Public Class Server
        Private ReadOnly mConexion As Common.ServerConnection

        Public Sub New(ByVal conexion As Common.ServerConnection)
            mConexion = conexion
        End Sub

        Public ReadOnly Property ConnectionContext() As Common.ServerConnection
            Get
                Return mConexion
            End Get
        End Property
    End Class

End Namespace
