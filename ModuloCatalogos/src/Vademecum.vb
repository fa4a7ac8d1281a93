Imports System.Xml
Imports System.Net
Imports System.IO

Public Class ItemUltraCombo

    Private lvalueMember As Integer
    Private lvalueDispaly As String

    Sub New(ByVal value As Integer, ByVal display As String)
        lvalueMember = value
        lvalueDispaly = display
    End Sub

    Public Property prValueMember() As Integer
        Get
            Return lvalueMember
        End Get
        Set(ByVal value As Integer)
            lvalueMember = value
        End Set
    End Property
    Public Property prValueDisplay() As String
        Get
            Return lvalueDispaly
        End Get
        Set(ByVal value As String)
            lvalueDispaly = value
        End Set
    End Property

End Class

Public Class ValidaCredencialesResult

    Public Property Codigo() As Integer
        Get
            Return lcodigo
        End Get
        Set(ByVal Value As Integer)
            lcodigo = Value
        End Set
    End Property

    Public Property Mensaje() As String
        Get
            Return lMessage
        End Get
        Set(ByVal Value As String)
            lMessage = Value
        End Set
    End Property

#Region "Private Properties"
    Private lcodigo As Integer
    Private lMessage As String
    Private _empty As String
    Private _empty1 As String
#End Region

    Sub New()
    End Sub

    Sub New(ByVal codigo As String, ByVal message As String)
        Me.lcodigo = codigo
        Me.lMessage = message
    End Sub

End Class

Public Class ResultadoBusqueda
    Sub New()
    End Sub
    Sub New(ByVal numero As Integer, ByVal descripcion As String)
        lnumero = numero
        ldescripcion = descripcion
    End Sub
    Sub New(ByVal numero As Integer, ByVal descripcion As String, ByVal presentacion As String, ByVal division As String)
        lnumero = numero
        ldescripcion = descripcion
        lpresentacion = presentacion
        ldivision = division
    End Sub
    Private lnumero As Integer
    Private ldescripcion As String
    Private lpresentacion As String
    Private ldivision As String

    Public Property prNumero() As Integer
        Get
            Return lnumero
        End Get
        Set(ByVal Value As Integer)
            lnumero = Value
        End Set
    End Property
    Public Property prDescripcion() As String
        Get
            Return ldescripcion
        End Get
        Set(ByVal Value As String)
            ldescripcion = Value
        End Set
    End Property
    Public Property prPresentacion() As String
        Get
            Return lpresentacion
        End Get
        Set(ByVal Value As String)
            lpresentacion = Value
        End Set
    End Property
    Public Property prDivision() As String
        Get
            Return ldivision
        End Get
        Set(ByVal Value As String)
            ldivision = Value
        End Set
    End Property
End Class

Public Class VademecumProducto
    Inherits ResultadoBusqueda

    Private lLaboratorio As String
    Private lPropaganda As String
    Private lRegistro As String
    Private lClasificacion As String
    Private lFechaActualizacion As String
    Private lingradientes As String
    Private lindicaciones As String
    Private lcontraindicaciones As String
    Private lFormaFarmaceutica As String

    Public Property prLaboratorio() As String
        Get
            Return lLaboratorio
        End Get
        Set(ByVal Value As String)
            lLaboratorio = Value
        End Set
    End Property
    Public Property prPropaganda() As String
        Get
            Return lPropaganda
        End Get
        Set(ByVal Value As String)
            lPropaganda = Value
        End Set
    End Property

    Public Property prRegistro() As String
        Get
            Return lRegistro
        End Get
        Set(ByVal Value As String)
            lRegistro = Value
        End Set
    End Property

    Public Property prClasificacion() As String
        Get
            Return lClasificacion
        End Get
        Set(ByVal Value As String)
            lClasificacion = Value
        End Set
    End Property

    Public Property prFechaActualizacion() As String
        Get
            Return lFechaActualizacion
        End Get
        Set(ByVal Value As String)
            lFechaActualizacion = Value
        End Set
    End Property

    Public Property prIngredientes() As String
        Get
            Return lingradientes
        End Get
        Set(ByVal Value As String)
            lingradientes = Value
        End Set
    End Property

    Public Property prIndicaciones() As String
        Get
            Return lindicaciones
        End Get
        Set(ByVal Value As String)
            lindicaciones = Value
        End Set
    End Property

    Public Property prContraindicaciones() As String
        Get
            Return lcontraindicaciones
        End Get
        Set(ByVal Value As String)
            lcontraindicaciones = Value
        End Set
    End Property

    Public Property prFormaFarmaceutica() As String
        Get
            Return lFormaFarmaceutica
        End Get
        Set(ByVal Value As String)
            lFormaFarmaceutica = Value
        End Set
    End Property
End Class

Public Class Vademecum
    Private USER_SISTEM As String = My.MySettings.Default.VademecumUsuarioSistema
    Private USER_SISTE_PASS As String = My.MySettings.Default.VademecumContraseñaSistema
    Private USER_LOGIN As String = My.MySettings.Default.VademecumUsuario
    Private USER_LOGIN_PASS As String = My.MySettings.Default.VademecumContraseña
    Private ReadOnly USER_ACCOUNT As String = "{" & USER_SISTEM & "}/{" & USER_SISTE_PASS & "}/{" & USER_LOGIN & "}/{" & USER_LOGIN_PASS & "}"
    Private ReadOnly URL_SERVICIO As String = My.MySettings.Default.VademecumServicio

    Private lInformacionGeneral As List(Of ResultadoBusqueda) = New List(Of ResultadoBusqueda)


    Private lresult As XmlDocument = New XmlDocument

    Private lnodeList As XmlNodeList

    Public Property prInformacionGeneral() As List(Of ResultadoBusqueda)
        Get
            Return lInformacionGeneral
        End Get
        Set(ByVal Value As List(Of ResultadoBusqueda))
            lInformacionGeneral = Value
        End Set
    End Property

    Public Sub New()
        lresult.XmlResolver = Nothing
    End Sub

    Private Function LoadInformationFromMultipleValues(ByVal mainTag As String, ByVal arrayTag As String, ByVal textoToSearch As String) As Boolean
        lnodeList = lresult.GetElementsByTagName(mainTag)
        lInformacionGeneral = New List(Of ResultadoBusqueda)
        Dim contador As Integer
        Const INICIO_ID_UNO As Integer = 1
        If lnodeList.Count > 0 Then
            contador = INICIO_ID_UNO
            For Each nodebase As XmlNode In lnodeList
                If nodebase(arrayTag).InnerXml <> String.Empty Then
                    For Each item As String In nodebase(arrayTag).InnerXml.Split(";")
                        If item.Contains(textoToSearch) Then
                            Dim TextoEncontrado As String = item.Trim()
                            Dim exist As Boolean = False
                            For Each ultimoItem As ResultadoBusqueda In lInformacionGeneral
                                If ultimoItem.prDescripcion = TextoEncontrado Then
                                    exist = True
                                    Exit For
                                End If
                            Next
                            If exist = False Then
                                lInformacionGeneral.Add(New ResultadoBusqueda(contador, TextoEncontrado))
                                contador += 1
                            End If
                        End If
                    Next
                End If
            Next
            Return True
        End If
        Return False
    End Function

    Private Function GetElementsFromMultipleValues(ByVal mainTag As String, ByVal arrayTag As String, ByVal textoToSearch As String) As List(Of ResultadoBusqueda)
        lnodeList = lresult.GetElementsByTagName(mainTag)
        Dim catalogo As New List(Of ResultadoBusqueda)
        Dim contador As Integer
        Const INICIO_ID_UNO As Integer = 1
        If lnodeList.Count > 0 Then
            contador = INICIO_ID_UNO
            For Each nodebase As XmlNode In lnodeList
                If nodebase(arrayTag).InnerXml <> String.Empty Then
                    For Each item As String In nodebase(arrayTag).InnerXml.Split(";")
                        If item.Contains(textoToSearch) Then
                            Dim TextoEncontrado As String = item.Trim()
                            Dim exist As Boolean = False
                            For Each ultimoItem As ResultadoBusqueda In catalogo
                                If ultimoItem.prDescripcion = TextoEncontrado Then
                                    exist = True
                                    Exit For
                                End If
                            Next
                            If exist = False Then
                                catalogo.Add(New ResultadoBusqueda(contador, nodebase("a:NOMBRECOMERCIAL").InnerXml, nodebase("a:PRESENTACION").InnerXml, nodebase("a:Division").InnerXml))
                                contador += 1
                            End If
                        End If
                    Next
                End If
            Next
        End If

        Return catalogo

    End Function

    Public Function ObtenerTiposBusquedas() As List(Of ItemUltraCombo)
        Dim catalogo As New List(Of ItemUltraCombo)
        catalogo.Add(New ItemUltraCombo(1, "POR MARCA"))
        catalogo.Add(New ItemUltraCombo(2, "POR PRINCIPIO ACTIVO"))
        catalogo.Add(New ItemUltraCombo(3, "POR INDICACIONES"))
        catalogo.Add(New ItemUltraCombo(4, "POR CONTRAINDICACIONES"))
        catalogo.Add(New ItemUltraCombo(5, "POR CONTRAINDICACIONES POR MARCA"))
        catalogo.Add(New ItemUltraCombo(6, "POR INTERACCIONES"))
        Return catalogo
    End Function


    Public Function ValidarCredenciales() As ValidaCredencialesResult
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "validacredencialesX/" & USER_ACCOUNT))
        lnodeList = lresult.GetElementsByTagName("ValidaCredencialesXResult")
        If lnodeList.Count > 0 Then
            Return New ValidaCredencialesResult(lnodeList(0).ChildNodes(0).InnerXml, lnodeList(0).ChildNodes(1).InnerXml)
        End If
        Return New ValidaCredencialesResult("0", String.Empty)
    End Function

    Public Function ObtenerInformacionPorMarca(ByVal texto As String) As Boolean
        Me.lInformacionGeneral = New List(Of ResultadoBusqueda)
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "GetMarcaListX/" & USER_ACCOUNT & "/{" & Uri.EscapeDataString(texto) & "}/{2}"))
        lnodeList = lresult.GetElementsByTagName("a:Product")
        If lnodeList.Count > 0 Then
            Dim contador As Integer = 1
            For Each naseNode As XmlNode In lnodeList
                Me.lInformacionGeneral.Add(New ResultadoBusqueda(contador, naseNode("a:NOMBRECOMERCIAL").InnerXml, naseNode("a:PRESENTACION").InnerXml, naseNode("a:Division").InnerXml))
                contador += 1
            Next
            Return True
        Else
            Me.lInformacionGeneral = New List(Of ResultadoBusqueda)
            Return False
        End If
    End Function

    Public Function ObtenerInformacionPorPrincipio(ByVal texto As String) As Boolean
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "GetPrincipioXmarcaListX/" & USER_ACCOUNT & "/{" & Uri.EscapeDataString(texto) & "}/{2}"))
        Return LoadInformationFromMultipleValues("a:PrincipioActivo", "a:LSINGREDIENTE", texto)
    End Function

    Public Function ObtenerInformacionPorIndicaciones(ByVal texto As String) As Boolean
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "GetIndicacionXmarcaListX/" & USER_ACCOUNT & "/{" & Uri.EscapeDataString(texto) & "}/{2}"))
        Return LoadInformationFromMultipleValues("a:Indicacion", "a:LSINDICACION", texto)
    End Function

    Public Function ObtenerInforamcionPorContraIndiciones(ByVal texto As String)
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "GetContraIndicacionXmarcaListX/" & USER_ACCOUNT & "/{" & Uri.EscapeDataString(texto) & "}/{2}"))
        Return LoadInformationFromMultipleValues("a:ContraIndicacion", "a:LSCONTRAINDICACION", texto)

    End Function

    Public Function ObtenerInformacionPorInteracciones(ByVal texto As String) As Boolean
        Me.lInformacionGeneral = New List(Of ResultadoBusqueda)
        lresult.LoadXml(ExecuteRequest(URL_SERVICIO & "GetInteraccionXmarcaListX/" & USER_ACCOUNT & "/{" & Uri.EscapeDataString(texto) & "}/{2}"))
        lnodeList = lresult.GetElementsByTagName("a:Interaccion")
        If lnodeList.Count > 0 Then
            Dim contador As Integer = 1
            For Each nodeBase As XmlNode In lnodeList
                Dim exist As Boolean
                Dim textInteraction As String
                textInteraction = nodeBase("a:LSINTERACCION").InnerXml.Trim()
                exist = False
                For Each ultimoItem As ResultadoBusqueda In Me.lInformacionGeneral
                    If ultimoItem.prDescripcion = textInteraction Then
                        exist = True
                        Exit For
                    End If
                Next
                If exist = False Then
                    Me.lInformacionGeneral.Add(New ResultadoBusqueda(contador, textInteraction))
                    contador += 1
                End If

            Next
            Return True
        Else
            Me.lInformacionGeneral = New List(Of ResultadoBusqueda)
            Return False
        End If

    End Function

    Public Function MarcasPorPrincipioActivo(ByVal principioActivo As String, ByVal solo As Boolean) As List(Of ResultadoBusqueda)
        Dim catalogo As New List(Of ResultadoBusqueda)
        If Not IsNothing(lnodeList) Then
            Dim formulacion As String = IIf(solo, "SOLO", "COMBINADO")
            lnodeList = lresult.GetElementsByTagName("a:PrincipioActivo")
            If lnodeList.Count > 0 Then
                Dim cotador As Integer = 1
                For Each naseNode As XmlNode In lnodeList
                    If naseNode("a:FORMULACION").InnerXml = formulacion And naseNode("a:LSINGREDIENTE").InnerXml.Contains(principioActivo) Then
                        catalogo.Add(New ResultadoBusqueda(cotador, naseNode("a:NOMBRECOMERCIAL").InnerXml, naseNode("a:PRESENTACION").InnerXml, naseNode("a:Division").InnerXml))
                        cotador += 1
                    End If
                Next
            End If
        End If
        Return catalogo
    End Function

    Public Function MarscasPorIndicacion(ByVal Indicacion As String) As List(Of ResultadoBusqueda)
        Return GetElementsFromMultipleValues("a:Indicacion", "a:LSINDICACION", Indicacion)
    End Function

    Public Function MarcasPorContraindicacion(ByVal contraIndicacion As String) As List(Of ResultadoBusqueda)
        Return GetElementsFromMultipleValues("a:ContraIndicacion", "a:LSCONTRAINDICACION", contraIndicacion)
    End Function

    Public Function ContraindicacionesPorMarcas(ByVal marca As String) As List(Of ResultadoBusqueda)
        Dim catalogo As New List(Of ResultadoBusqueda)
        lnodeList = lresult.GetElementsByTagName("a:Product")
        If lnodeList.Count > 0 Then
            Dim contador As Integer = 1
            For Each nodebase As XmlNode In lnodeList
                If nodebase("a:NOMBRECOMERCIAL").InnerXml.Contains(marca) And nodebase("a:LSCONTRAINDICACION").InnerXml <> String.Empty Then

                    For Each ContraIndicacion As String In nodebase("a:LSCONTRAINDICACION").InnerXml.Split(";")
                        catalogo.Add(New ResultadoBusqueda(contador, ContraIndicacion.Trim()))
                        contador += 1
                    Next
                End If
            Next
        End If
        Return catalogo
    End Function

    Private Function ExecuteRequest(ByVal uri As String) As String
        Dim reader As StreamReader
        Dim request As HttpWebRequest = HttpWebRequest.Create(uri)
        Dim response As HttpWebResponse = request.GetResponse()
        reader = New StreamReader(response.GetResponseStream())
        Dim Result As String = reader.ReadToEnd()
        response.Close()
        Return Result
    End Function

    Public Function ObtenerProducto(ByVal marca As String, ByVal presentacion As String, ByRef tipoConsulta As TipoConsultaVademecum)
        Dim producto As VademecumProducto = New VademecumProducto
        Select Case tipoConsulta
            Case TipoConsultaVademecum.Marca
                lnodeList = lresult.GetElementsByTagName("a:Product")
            Case TipoConsultaVademecum.ContraIndicacionesPorMarca
                lnodeList = lresult.GetElementsByTagName("a:Product")
            Case TipoConsultaVademecum.PrincipoActivo
                lnodeList = lresult.GetElementsByTagName("a:PrincipioActivo")
            Case TipoConsultaVademecum.Indicaciones
                lnodeList = lresult.GetElementsByTagName("a:Indicacion")
            Case TipoConsultaVademecum.ContraIndicaciones
                lnodeList = lresult.GetElementsByTagName("a:ContraIndicacion")
            Case TipoConsultaVademecum.Interacciones
                lnodeList = lresult.GetElementsByTagName("a:PrincipioActivo")
        End Select

        If lnodeList.Count > 0 Then
            For Each nodeBase As XmlNode In lnodeList
                If nodeBase("a:NOMBRECOMERCIAL").InnerXml.Trim() = marca And nodeBase("a:PRESENTACION").InnerXml.Trim() = presentacion Then
                    With producto
                        .prDivision = nodeBase("a:Division").InnerXml
                        .prDescripcion = nodeBase("a:NOMBRECOMERCIAL").InnerXml
                        .prPresentacion = nodeBase("a:PRESENTACION").InnerXml
                        .prLaboratorio = nodeBase("a:RAZONSOCIAL").InnerXml
                        .prPropaganda = nodeBase("a:PROPAGANDA").InnerXml
                        .prRegistro = nodeBase("a:REGISTRO").InnerXml
                        .prClasificacion = nodeBase("a:CLASIFICACIONSSA").InnerXml
                        .prFechaActualizacion = If(nodeBase("a:FECHAACTUALIZACION").InnerXml.Length = 8, nodeBase("a:FECHAACTUALIZACION").InnerXml.ToString.Substring(6, 2) & "/" & nodeBase("a:FECHAACTUALIZACION").InnerXml.Substring(4, 2) & "/" & nodeBase("a:FECHAACTUALIZACION").InnerXml.Substring(0, 4), nodeBase("a:FECHAACTUALIZACION").InnerXml)
                        .prIngredientes = nodeBase("a:LSINGREDIENTE").InnerXml
                        .prIndicaciones = nodeBase("a:LSINDICACION").InnerXml
                        .prContraindicaciones = nodeBase("a:LSCONTRAINDICACION").InnerXml
                        If nodeBase("a:FORMAFARMACEUTICAFORMULACION") IsNot Nothing Then
                            .prFormaFarmaceutica = nodeBase("a:FORMAFARMACEUTICAFORMULACION").InnerXml
                        Else
                            .prFormaFarmaceutica = "<p>Sin Formama farmaceutica</p>"
                        End If
                    End With
                    Exit For
                End If
            Next
        End If
        Return producto
    End Function

    Private Function DescripcionCoincide(ByVal item As ResultadoBusqueda, ByVal searchArg As String) As Boolean
        Return item.prDescripcion.Equals(searchArg)
    End Function


End Class
