' Validates one supplier's layout settings before saving by running six grid checks and reporting
' the first one that fails. All six checks run before any result is examined, so each one executes
' even when an earlier one would fail. On the first failure, taken in a fixed order, a matching
' flag field is set, the ConfigInterfacesMay section is shown, and the save is refused.
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL
Imports ModuloInventarios
Imports ModuloVentas
Imports Torvavan
Imports ModuloCompras
Imports Excel = Microsoft.Office.Interop.Excel
Imports solmeLia
Imports System.Web.Services.Protocols
Imports System.Web.Services
Imports System.ServiceProcess
Imports Ionic.Zip
Imports System.Management




Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase


#Region "Propiedades privadas"
#End Region
#Region "Propiedades privadas y Funciones de Layouts"

    ''' <summary>
    ''' Returns True only when all six grid checks pass. An exception raised anywhere also yields
    ''' False, with the flags left as they were when it was thrown.
    ''' </summary>
    Private Function fnValidaAntesGuardarLayouts(ByVal codigoProveedor As Integer) As Boolean

        Try

            'Recorrer los grids
            lbanderas = 0
            ' Clearing all six flags first means at most one is nonzero after a run, and that one
            ' identifies the check that stopped the save.
            lbanderas2 = 0
            lbanderas3 = 0
            lbanderas4 = 0
            lbanderas5 = 0
            lbanderas6 = 0

            Dim res As Boolean
            Dim resP, resC As Boolean

            'Grid Cambio Precios
            res = fnValidaGridCambioPrecios(codigoProveedor)

            resP = fnValidaGridPrecioPedidos(codigoProveedor)

            resC = fnValidaGridOfertasPedido(codigoProveedor)

            Dim resF As Boolean
            resF = fnValidaGridFacturas(codigoProveedor)

            Dim resCat As Boolean
            resCat = fnValidaGridCatalogo(codigoProveedor)

            Dim resBon As Boolean
            resBon = fnValidaGridBonificacionNC(codigoProveedor)

            ' Results are examined in the order resP, resC, res, resF, resCat, resBon, which
            ' differs from the order the checks ran. Each sets its own flag to a distinct value
            ' from 1 to 6. For example, if resC and resF are both False, only lbanderas2 becomes
            ' 2.
            If resP = False Then
                lbanderas = 1
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If

            If resC = False Then
                lbanderas2 = 2
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If


            If res = False Then
                lbanderas3 = 3
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If

            If resF = False Then
                lbanderas4 = 4
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If

            If resCat = False Then
                lbanderas5 = 5
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If

            If resBon = False Then
                lbanderas6 = 6
                MuestraBotonSeleccionado(SeccionConfig.ConfigInterfacesMay)
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region
End Class
