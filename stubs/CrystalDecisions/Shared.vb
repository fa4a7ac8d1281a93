' Sustituto (stand-in) de CrystalDecisions.Shared: opciones de exportacion e impresion que usa el
' codigo. El motor sustituto (ReportDocument.Export) las lee.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        NoFormat
        PortableDocFormat
        Text
    End Enum

    Public Enum ExportDestinationType
        NoDestination
        DiskFile
    End Enum

    Public Enum PaperOrientation
        DefaultPaperOrientation
        Portrait
        Landscape
    End Enum

    Public Class ExportOptions
        Public Property ExportFormatType() As ExportFormatType = ExportFormatType.NoFormat
        Public Property ExportDestinationType() As ExportDestinationType = ExportDestinationType.NoDestination
        Public Property DestinationOptions() As Object
    End Class

    Public Class DiskFileDestinationOptions
        Public Property DiskFileName() As String
    End Class

    ''' <summary>
    ''' Datos de la peticion con que se pide un reporte guardado en cache (sin contenido aqui).
    ''' </summary>
    Public Class RequestContext
    End Class

End Namespace
