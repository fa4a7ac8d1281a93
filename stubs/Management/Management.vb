' Sustituto (stand-in) de WMI (System.Management): Mono trae System.Management sin implementación.
' Solo lo que llaman 006, 012 y 013: ManagementClass(ruta).GetInstances(), ManagementObjectSearcher(consulta).Get()
' con un WHERE sencillo (condiciones unidas con AND: =, <>, != y LIKE), ManagementObjectCollection y
' ManagementObject con su Item(nombre) por omisión. Las instancias se leen de esta máquina (Equipo.vb).
Imports System.Text.RegularExpressions

Namespace System.Management

    ''' <summary>
    ''' Una instancia de una clase de WMI: sus propiedades por nombre, sin distinguir mayúsculas.
    ''' Una propiedad que la máquina no da vale Nothing, como en WMI.
    ''' </summary>
    Public Class ManagementObject
        Private ReadOnly mPropiedades As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New()
        End Sub

        Default Public Property Item(ByVal propertyName As String) As Object
            Get
                If Not mPropiedades.ContainsKey(propertyName) Then
                    Throw New ArgumentException("No se encontró la propiedad " & propertyName)
                End If
                Return mPropiedades(propertyName)
            End Get
            Friend Set(ByVal value As Object)
                mPropiedades(propertyName) = value
            End Set
        End Property

        Friend Function TienePropiedad(ByVal nombre As String) As Boolean
            Return mPropiedades.ContainsKey(nombre)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly mObjetos As List(Of ManagementObject)

        Friend Sub New(ByVal objetos As List(Of ManagementObject))
            mObjetos = objetos
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mObjetos.GetEnumerator
        End Function
    End Class

    Public Class ManagementClass
        Private ReadOnly mClase As String

        ''' <param name="path">nombre de la clase, con o sin el espacio de nombres ("root\cimv2:Win32_...")</param>
        Public Sub New(ByVal path As String)
            mClase = path.Substring(path.LastIndexOf(":"c) + 1).Trim
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection(Equipo.Instancias(mClase))
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly mConsulta As String

        Public Sub New(ByVal queryString As String)
            mConsulta = queryString
        End Sub

        ''' <summary>
        ''' Corre la consulta "SELECT * FROM clase [WHERE propiedad op valor [AND ...]]" sobre las instancias
        ''' de la clase. Como en WQL, las cadenas se comparan sin distinguir mayúsculas y una propiedad sin valor
        ''' no cumple ninguna condición.
        ''' </summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim consulta As Match = Regex.Match(mConsulta, "^\s*SELECT\s+\*\s+FROM\s+(\w+)(?:\s+WHERE\s+(.+?))?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not consulta.Success Then
                Throw New NotSupportedException("Consulta no válida: " & mConsulta)
            End If

            Dim condiciones As New List(Of Match)
            If consulta.Groups(2).Success Then
                For Each texto As String In Regex.Split(consulta.Groups(2).Value, "\s+AND\s+", RegexOptions.IgnoreCase)
                    Dim condicion As Match = Regex.Match(texto, "^\s*(\w+)\s*(<>|!=|=|\sLIKE\s)\s*(?:'([^']*)'|""([^""]*)""|(\S+))\s*$", RegexOptions.IgnoreCase)
                    If Not condicion.Success Then
                        Throw New NotSupportedException("Condición no válida: " & texto)
                    End If
                    condiciones.Add(condicion)
                Next
            End If

            Dim resultado As New List(Of ManagementObject)
            For Each instancia As ManagementObject In Equipo.Instancias(consulta.Groups(1).Value)
                If condiciones.TrueForAll(Function(c) Cumple(instancia, c)) Then
                    resultado.Add(instancia)
                End If
            Next
            Return New ManagementObjectCollection(resultado)
        End Function

        Private Shared Function Cumple(ByVal instancia As ManagementObject, ByVal condicion As Match) As Boolean
            Dim propiedad As String = condicion.Groups(1).Value
            If Not instancia.TienePropiedad(propiedad) Then
                Throw New NotSupportedException("Propiedad no válida: " & propiedad)
            End If
            Dim valor As Object = instancia(propiedad)
            If valor Is Nothing Then Return False

            Dim actual As String = valor.ToString
            Dim esperado As String = condicion.Groups(3).Value & condicion.Groups(4).Value & condicion.Groups(5).Value
            Select Case condicion.Groups(2).Value.Trim.ToUpper
                Case "="
                    Return String.Equals(actual, esperado, StringComparison.OrdinalIgnoreCase)
                Case "<>", "!="
                    Return Not String.Equals(actual, esperado, StringComparison.OrdinalIgnoreCase)
                Case Else
                    ' LIKE: % cualquier texto, _ un carácter
                    Dim patron As String = Regex.Escape(esperado).Replace("%", ".*").Replace("_", ".")
                    Return Regex.IsMatch(actual, "^" & patron & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            End Select
        End Function
    End Class

End Namespace
