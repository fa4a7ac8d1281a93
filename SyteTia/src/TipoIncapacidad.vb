Imports System.Xml.Serialization

Partial Public Class SATCatalogos
''' <summary>
''' Tipo de incapacidad para el nodo de comprobante de nómina
''' </summary>
Public Enum TipoIncapacidad As Integer
    ''' <summary>
    ''' The values are catalog keys from 1 to 3. 0 matches no incapacity type.
    ''' </summary>
    RIESGO_DE_TRABAJO = 1
    ENFERMEDAD = 2
    MATERNIDAD = 3
End Enum
End Class
