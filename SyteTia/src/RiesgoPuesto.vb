Imports System.Xml.Serialization

Partial Public Class SATCatalogos
''' <summary>
''' Grado de riesgo del puesto de trabajo
''' </summary>
Public Enum RiesgoPuesto As Integer
    ''' <summary>
    ''' The value equals the class number, from 1 to 5. 0 matches no member.
    ''' </summary>
    CLASE_1 = 1
    CLASE_2 = 2
    CLASE_3 = 3
    CLASE_4 = 4
    CLASE_5 = 5
End Enum
End Class
