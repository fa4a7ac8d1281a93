Option Strict Off
Option Explicit On

Namespace CirculoDeLaSaludWS

    '''<remarks>Base de las respuestas de Reference.RespuestasEventos.vb: la bandera de error y su mensaje, como en las demás respuestas del servicio.</remarks>
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")> _
    Public Class ResponseBase

        Private huboErrorField As Boolean

        Private mensajeErrorField As String

        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set(ByVal value As Boolean)
                Me.huboErrorField = value
            End Set
        End Property

        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set(ByVal value As String)
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
End Namespace
