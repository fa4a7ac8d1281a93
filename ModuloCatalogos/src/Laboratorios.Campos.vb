Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Laboratorios
    Inherits ClaseBase

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New LaboratoriosDS.LaboratoriosDTDataTable)
    End Sub

#Region "Enumeraciones"
    ''' <summary>
    ''' Opciones de dbo.upCLaboratorios.
    ''' </summary>
    Private Enum tipoOpcion
        todosRegistros = 1
        unRegistroPorCodigo = 2
    End Enum

    ''' <summary>
    ''' Opciones de dbo.upCLaboratorios para llenar la tabla del grid (fillData con tabla).
    ''' </summary>
    Public Enum tipoConsulta
        Busqueda_Codigo_Provedor_Tabla_Productos = 4
    End Enum

    ''' <summary>
    ''' Posición de cada columna de LaboratoriosDT.
    ''' </summary>
    Public Enum campo
        codigoLaboratorio = 0
        descripcionLaboratorio = 1
        Modificar = 2
    End Enum
#End Region

End Class
