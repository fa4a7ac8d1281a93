' Nests the payroll deduction-type enumeration in the partial SATCatalogos class, numbering its 21
' members in order from 1 to 21.
Imports System.Xml.Serialization

Partial Public Class SATCatalogos
''' <summary>
''' Catalogo para el control de los tipos de deducción del sat  para nóminas
''' </summary>
Public Enum TipoDeduccion As Integer
    SEGURIDAD_SOCIAL = 1
    ISR = 2
    ''' <summary>
    ''' Some identifiers contain accented letters such as Í, which VB accepts. Enum.ToString and
    ''' Enum.Parse use these exact spellings, so an unaccented name will not parse.
    ''' </summary>
    APORTACIONES_A_RETIRO_CESANTÍA_EN_EDAD_AVANZADA_Y_VEJEZ = 3
    OTROS = 4
    APORTACIONES_A_FONDO_DE_VIVIENDA = 5
    DESCUENTO_POR_INCAPACIDAD = 6
    PENSION_ALIMENTICIA = 7
    RENTA = 8
    PRESTAMOS_PROVENIENTES_DEL_FONDO_NACIONAL_DE_LA_VIVIENDA_PARA_LOS_TRABAJADORES = 9
    PAGO_POR_CREDITO_DE_VIVIENDA = 10
    PAGO_DE_ABONOS_INFONACOT = 11
    ANTICIPO_DE_SALARIOS = 12
    PAGOS_HECHOS_CON_EXCESO_AL_TRABAJADOR = 13
    ERRORES = 14
    PERDIDAS = 15
    AVERIAS = 16
    ADQUISICIÓN_DE_ARTÍCULOS_PRODUCIDOS_POR_LA_EMPRESA_O_ESTABLECIMIENTO = 17
    CUOTAS_PARA_LA_CONSTITUCIÓN_Y_FOMENTO_DE_SOCIEDADES_COOPERATIVAS_Y_DE_CAJAS_DE_AHORRO = 18
    CUOTAS_SINDICALES = 19
    AUSENTISMO = 20
    CUOTAS_OBRERO_PATRONALES = 21
End Enum
End Class
