Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Departamentos
    Inherits ClaseBase

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New DepartamentosDS.DepartamentosDTDataTable)
    End Sub

#Region "Enumeraciones"
    ''' <summary>
    ''' Opciones de dbo.upCDepartamentos.
    ''' </summary>
    Private Enum tipoOpcion
        todosRegistros = 1
        unRegistroPorCodigo = 2
    End Enum

    ''' <summary>
    ''' Posición de cada columna de DepartamentosDT; factorPedidos_Optimo llega del procedimiento
    ''' después de las columnas de la tabla.
    ''' </summary>
    Public Enum campo
        codigoDepartamento = 0
        descripcionDepartamento = 1
        diasInventario = 2
        Modificar = 3
        factorPedidos_Optimo = 4
    End Enum
#End Region

End Class
