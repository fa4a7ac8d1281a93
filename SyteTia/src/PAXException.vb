' Holds a numeric error code alongside the message, and turns strings made of a leading number, a
' dash and text into such an exception.
Imports System
Public Class PAXException
    Inherits Exception

    Public Sub New(message As String, errorNumber As Integer)
        MyBase.New(message)
        _errorNumber = errorNumber
    End Sub

    Private _errorNumber As Integer
    Public ReadOnly Property ErrorNumber() As Integer
        Get
            Return _errorNumber
        End Get
    End Property

    Public Shared Function IsExceptionMessage(message As String) As Boolean
        If String.IsNullOrEmpty(message) Then
            Return False
        End If

        Return Char.IsDigit(message(0))
    End Function

    Public Shared Function CreateException(message As String) As PAXException
        Dim indexOf As Integer = message.IndexOf("-")
        ' The number ends one character before the dash, so "12 - Falla" gives 12 and " Falla";
        ' with no dash, IndexOf returns -1 and Substring throws.
        Dim errorNumber As Integer = CInt(message.Substring(0, indexOf - 1))
        Dim errorMessage As String = message.Substring(indexOf + 1)

        Return New PAXException(errorMessage, errorNumber)
    End Function
End Class
