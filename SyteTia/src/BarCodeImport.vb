Imports System.Runtime.InteropServices
Imports System
Public Class BarCodeImport
    ''' <summary>
    ''' These methods are P/Invoke stubs with empty bodies. The runtime binds them to
    ''' BarCodeLibrary.dll on the first call, and throws DllNotFoundException if the DLL is not on
    ''' the search path.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("BarCodeLibrary.dll", SetLastError:=True)> _
    Public Shared Function SetConfiguration(ByVal size As Integer, ByVal imageFormat As Integer) As String
    End Function

    <System.Runtime.InteropServices.DllImport("BarCodeLibrary.dll")> _
    Public Shared Sub GenerateFile(ByVal text As String, ByVal fileName As String)
    End Sub

    <System.Runtime.InteropServices.DllImport("BarCodeLibrary.dll")> _
    Friend Shared Function LibraryVersion() As String
    End Function

    ''' <summary>
    ''' Formatos de imagen que se pueden generar
    ''' </summary>
    Public Enum FormatoImagen As Integer
        ''' <summary>
        ''' SI SE GUARDA CON EXTENSION BMP
        ''' </summary>
        BMP = 0
        ''' <summary>
        ''' SI SE GUARDA CON EXTENSION JPG
        ''' </summary>
        JPG = 1
        ''' <summary>
        ''' SI SE GUARDA CON EXTENSION PNG
        ''' </summary>
        PNG = 2
    End Enum
End Class
