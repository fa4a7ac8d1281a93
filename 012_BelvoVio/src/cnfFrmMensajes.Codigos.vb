''' <summary>
''' Códigos de la tabla de mensajes de cnfFrmMensajes (agregarMensajes), por nombre.
''' </summary>
Friend Enum mensajes
    CAMPOS_VACIOS = 95
    msFormato242 = 242
    msFormato243 = 243
    msFormato244 = 244
    msFormato246 = 246
    msFormato259 = 259
End Enum
