' Reads the system menu through the stored procedure dbo.upCMenu; the @Consulta value chooses
' between an existence check and a full menu load. SepararItemSeguridad pulls one value out of a
' pipe-delimited security string of key=value segments. DatosItem gives each segment's position in
' that string.
Imports Torvavan.ConexionSQL
Imports Torvavan.ConexionSQL.Conexion
Imports System.Data
Imports System.Data.SqlClient

Public Class Menu : Inherits segClaseBase
    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
    End Sub

    Friend Enum ConsultasMenu As Integer
        ConsultaMenu = 1
        ExisteMenu = 2
    End Enum

    ''' <summary>
    ''' Zero-based segment positions inside the pipe-delimited item string.
    ''' </summary>
    Public Enum DatosItem As Integer
        NombreForma = 0
        IDAplicacion = 1
        NombreAplicacion = 2
        IDModulo = 3
        NombreModulo = 4
        IDFuncion = 5
        NombreFuncion = 6
    End Enum

#Region "Métodos Publicos"

    Public Function ExisteElMenu() As Boolean
        Try
            Dim Tabla As MenuDS.MenuDataTable = New MenuDS.MenuDataTable

            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCMenu"
                    .CommandType = CommandType.StoredProcedure

                    With .Parameters
                        .Clear()
                        ' The existence check does not depend on an application or user, so it
                        ' sends 0 and an empty user.
                        .Add("@IDAplicacion", SqlDbType.Int).Value = 0
                        .Add("@Consulta", SqlDbType.Int).Value = ConsultasMenu.ExisteMenu
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = ""
                    End With
                End With

                .ExecSPQuery(Tabla, True, SchemaType.Source, True)

            End With

            ' True when the check query returns at least one row.
            If Tabla.Rows.Count > 0 Then Return True Else Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si existe el menu.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The caller's table is filled with the menu for the given application and user; the user id
    ''' is sent as a five-character field.
    ''' </summary>
    Public Sub ObtenerMenu(ByRef DTMenu As MenuDS.MenuDataTable, ByVal IDAplicacion As Integer, ByVal IDUsuario As String)
        Try
            With Me.lcnConexion
                With .Command
                    .CommandText = "dbo.upCMenu"
                    .CommandType = CommandType.StoredProcedure

                    With .Parameters
                        .Clear()
                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@Consulta", SqlDbType.Int).Value = ConsultasMenu.ConsultaMenu
                        .Add("@IDUsuario", SqlDbType.Char, 5).Value = IDUsuario
                    End With
                End With

                .ExecSPQuery(DTMenu, True, SchemaType.Source, True)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el menu del sistema.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' For example, "F=frm|IDAplicacion=3|..." with Dato IDAplicacion (1) takes segment
    ''' "IDAplicacion=3" and returns "3".
    ''' </summary>
    Public Function SepararItemSeguridad(ByVal Dato As DatosItem, ByVal Cadena As String) As String
        Try
            Dim StrDatos() As String = Split(Cadena, "|")
            Dim StrDato() As String

            ' Split returns at least one element, so a string with fewer segments than Dato's
            ' position reaches an index error, which is wrapped below.
            If StrDatos.Length > 0 Then
                StrDato = Split(StrDatos(Dato), "=")
                ' A segment without "=" returns "". Text after a second "=" is dropped, because
                ' only the second piece is returned.
                If StrDato.Length > 1 Then Return StrDato(1) Else Return ""
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el dato del item de la seguridad.", ex)
        End Try
    End Function

#End Region

End Class
