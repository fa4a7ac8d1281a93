''' <summary>
''' Integer codes 1 to 6 for kinds of catalogue lookup; PrincipoActivo and principioActivo both
''' equal 2.
''' </summary>
Public Enum TipoConsultaVademecum
    Marca = 1
    PrincipoActivo = 2
    principioActivo = 2
    Indicaciones = 3
    ContraIndicaciones = 4
    ContraIndicacionesPorMarca = 5
    Interacciones = 6
End Enum
