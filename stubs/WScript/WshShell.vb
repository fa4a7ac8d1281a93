' Sustituto (stand-in) de Windows Script Host (IWshRuntimeLibrary): WshShell/WshShellClass con el
' ProgId "WScript.Shell" para que CreateObject lo encuentre. No hay COM: Exec arranca el programa
' nombrado en la linea de comandos en esta maquina, SpecialFolders responde con las carpetas de esta
' maquina y CreateShortcut guarda el acceso directo como una entrada de escritorio de texto.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

    Public Interface IWshShell3
        ReadOnly Property SpecialFolders() As IWshCollection
        Function CreateShortcut(ByVal PathLink As String) As Object
        Function Exec(ByVal Command As String) As WshExec
    End Interface

    <ProgId("WScript.Shell")>
    Public Class WshShellClass
        Implements IWshShell3

        Public ReadOnly Property SpecialFolders() As IWshCollection Implements IWshShell3.SpecialFolders
            Get
                Return New IWshCollection
            End Get
        End Property

        Public Function CreateShortcut(ByVal PathLink As String) As Object Implements IWshShell3.CreateShortcut
            Return New WshShortcut(PathLink)
        End Function

        Public Function Exec(ByVal Command As String) As WshExec Implements IWshShell3.Exec
            Return New WshExec(Command)
        End Function
    End Class

    Public Class WshShell
        Inherits WshShellClass
    End Class

    ''' <summary>
    ''' Carpetas especiales por nombre (Desktop, Programs, StartMenu, Startup, MyDocuments, ...).
    ''' Un nombre desconocido devuelve "".
    ''' </summary>
    Public Class IWshCollection
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Dim strNombre As String = CStr(Index)
                Dim carpeta As Environment.SpecialFolder

                Select Case strNombre.ToUpper
                    Case "ALLUSERSDESKTOP" : carpeta = Environment.SpecialFolder.CommonDesktopDirectory
                    Case "ALLUSERSSTARTMENU" : carpeta = Environment.SpecialFolder.CommonStartMenu
                    Case "ALLUSERSPROGRAMS" : carpeta = Environment.SpecialFolder.CommonPrograms
                    Case "ALLUSERSSTARTUP" : carpeta = Environment.SpecialFolder.CommonStartup
                    Case "APPDATA" : carpeta = Environment.SpecialFolder.ApplicationData
                    Case Else
                        If Not [Enum].TryParse(strNombre, True, carpeta) Then Return ""
                End Select

                Return Environment.GetFolderPath(carpeta)
            End Get
        End Property
    End Class

    Public Interface IWshShortcut
        Property TargetPath() As String
        Property Description() As String
        Property IconLocation() As String
        Sub Save()
    End Interface

    Public Class WshShortcut
        Implements IWshShortcut

        Private ReadOnly mRuta As String

        Friend Sub New(ByVal Ruta As String)
            mRuta = Ruta
        End Sub

        Public Property TargetPath() As String Implements IWshShortcut.TargetPath
        Public Property Description() As String Implements IWshShortcut.Description
        Public Property IconLocation() As String Implements IWshShortcut.IconLocation

        'Se guarda como entrada de escritorio (texto) en la ruta pedida.
        Public Sub Save() Implements IWshShortcut.Save
            Dim strCarpeta As String = Path.GetDirectoryName(mRuta)
            If strCarpeta <> "" Then Directory.CreateDirectory(strCarpeta)
            File.WriteAllText(mRuta, "[Desktop Entry]" & vbLf &
                                     "Type=Application" & vbLf &
                                     "Name=" & Path.GetFileNameWithoutExtension(mRuta) & vbLf &
                                     "Comment=" & Description & vbLf &
                                     "Exec=" & TargetPath & vbLf &
                                     "Icon=" & IconLocation & vbLf)
        End Sub
    End Class

    ''' <summary>
    ''' Proceso arrancado por Exec: el primer elemento de la linea de comandos (entre comillas o no)
    ''' es el programa, el resto sus argumentos. No espera a que termine.
    ''' </summary>
    Public Class WshExec
        Private ReadOnly mProceso As Process

        Friend Sub New(ByVal Command As String)
            Dim strLinea As String = Command.Trim
            Dim strPrograma As String
            Dim strArgumentos As String = ""
            Dim intFin As Integer

            If strLinea.StartsWith("""") Then
                intFin = strLinea.IndexOf(""""c, 1)
                If intFin < 0 Then intFin = strLinea.Length
                strPrograma = strLinea.Substring(1, intFin - 1)
                If intFin < strLinea.Length Then strArgumentos = strLinea.Substring(intFin + 1).Trim
            Else
                intFin = strLinea.IndexOf(" "c)
                If intFin < 0 Then intFin = strLinea.Length
                strPrograma = strLinea.Substring(0, intFin)
                strArgumentos = strLinea.Substring(intFin).Trim
            End If

            mProceso = Process.Start(New ProcessStartInfo(strPrograma, strArgumentos) With {.UseShellExecute = False})
        End Sub
    End Class

End Namespace
