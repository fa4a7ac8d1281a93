Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class BonificacionesNC
    Inherits ClaseBase

#Region "Definicion"
    Private ldtBonificacionesNCDet As BonificacionesNCDS.BonificacionesNCDetDTDataTable

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New BonificacionesNCDS.BonificacionesNCCabDTDataTable)
        Try
            ldtBonificacionesNCDet = New BonificacionesNCDS.BonificacionesNCDetDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de BonificacionesNC.", ex)
        End Try
    End Sub
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Posición de cada columna de BonificacionesNCCabDT.
    ''' </summary>
    Public Enum campo
        folioBonificacion = 0 : folio = 0
        codigoSucursal = 1
        codigoProveedor = 2
        fechaBonificacion = 3
        folioCompra = 4
        documento = 5
        importeBonificacion = 6
        estatus = 7
        folioNota = 8
        importeIVA = 9
        codigoUsuario = 10
    End Enum
#End Region

End Class
