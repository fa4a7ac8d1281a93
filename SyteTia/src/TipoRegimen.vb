Imports System.Xml.Serialization

Partial Public Class SATCatalogos
''' <summary>
''' Tipos de regimen para el nodo de info de comprobante de nómina
''' </summary>
Public Enum TipoRegimen As Integer
    ''' <summary>
    ''' The keys start at 2, so 0 or 1 matches no regime. Each number is the catalog key and must
    ''' keep its value.
    ''' </summary>
    SUELDOS_Y_SALARIOS = 2
    JUBILADOS = 3
    PENSIONADOS = 4
    MIEMBROS_DE_LAS_SOCIEDADES_COOPERATIVAS_DE_PRODUCCION = 5
    INTEGRANTES_DE_SOCIEDADES_Y_ASOCIACIONES_CIVILES = 6
    MIEMBROS_DE_CONSEJOS_DIRECTIVOS_DE_VIGILANCIA_CONSULTIVOS_HONORARIOS_A_ADMINISTRADORES_COMISARIOS_Y_GERENTES_GENERALES = 7
    COMISIONISTAS = 8
    HONORARIOS_ASIMILADOS_A_SALARIOS = 9
    INGRESOS_ACCIONES_O_TITULOS_VALOR = 10
End Enum
End Class
