' Builds and shows three on-screen reports for the supplier catalog form: a supplier listing, an
' account statement and a payments summary. Each method creates a cnfFrmVisorReportes viewer over
' lcnConexion with its own report object. It binds one DataTable under the name the report
' expects, hides the group tree, enables export, fills named text fields and renders to screen.
' The listing reads lclsProveedoresListado, while the other two read claseCatalogos cast to
' ModuloCatalogos.Proveedores, so those tables must be loaded before calling. Errors are rethrown
' wrapped with the original as inner exception.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ModuloCatalogos.Proveedores
Imports System.IO.IsolatedStorage
Imports System.Security.Cryptography
Imports System.Security


Partial Public Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos

    ''' <summary>
    ''' Infragistics labels exposed publicly with event support on the supplier form.
    ''' </summary>
    Public WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel

#Region "Reportes"

    'Reporte general
    Private Function fnReporte(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean

        Try

            ' A new viewer is built on each call, so no report state carries over between calls.
            Dim oFrmReporte As New cnfFrmVisorReportes(lcnConexion, New catRptProveedores, objFormMdi, "Listado de Proveedores")


            ' With zero listing rows nothing is shown and the method returns False.
            If lclsProveedoresListado.prListadoDT.Rows.Count > 0 Then
                oFrmReporte.Add("ProveedoresListadoDT", lclsProveedoresListado.prListadoDT)
                oFrmReporte.prShowGroupTreeButton = False
                oFrmReporte.prDisplayGroupTree = False
                oFrmReporte.prShowExportButton = True
                ' The caption keys must match text object names inside the report, or the value
                ' has nowhere to go.
                oFrmReporte.prReportTextCaption("txtAplicacion") = Texto
                oFrmReporte.prReportTextCaption("txtEncabezado") = "Listado de Proveedores"
                oFrmReporte.prReportTextCaption("txtFiltroReporte") = ""
                oFrmReporte.sbGeneReporte_A_Pantalla()
                oFrmReporte = Nothing
                Return True
            End If

            Return False

        Catch ex As Exception
            ' Every failure, including in the viewer or report, surfaces as this one message, and
            ' the cause stays in InnerException.
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try

    End Function

    Function fnReporteEstadoCuenta(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean

        Try

            ' Unlike the listing, there is no row check here, so the statement is shown and True
            ' returned even for an empty table.
            Dim oFrmReporte As New cnfFrmVisorReportes(lcnConexion, New catRptProveedoresEdoCuenta, objFormMdi, "Estado de Cuenta")

            ' CType throws if claseCatalogos is not a ModuloCatalogos.Proveedores, and the catch
            ' block then wraps that error.
            oFrmReporte.Add("ComprasCreditoCabDT", CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoCabDT)
            oFrmReporte.prShowGroupTreeButton = False
            oFrmReporte.prDisplayGroupTree = False
            oFrmReporte.prShowExportButton = True
            oFrmReporte.prReportTextCaption("txtAplicacion") = Texto
            oFrmReporte.prReportTextCaption("txtEncabezado") = "Estado de Cuenta"
            oFrmReporte.prReportTextCaption("txtFiltroReporte") = ""
            ' Name and balances are copied as the text the form currently displays, so those
            ' controls must be filled before this runs.
            oFrmReporte.prReportTextCaption("txtCliente") = Me.txtNombreProveedor.Text
            oFrmReporte.prReportTextCaption("txtSaldo") = Me.lblImporteSaldo.Text
            oFrmReporte.prReportTextCaption("txtSaldoFavor") = Me.lblImporteNotasCredito.Text
            oFrmReporte.sbGeneReporte_A_Pantalla()
            oFrmReporte = Nothing
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try

    End Function

    Function fnReporteAbonos(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean

        Try

            Dim oFrmReporte As New cnfFrmVisorReportes(lcnConexion, New catRptProveedoresAbonos, objFormMdi, "Resumen de Abonos")

            ' With no payments, the user sees a message and the method still returns True without
            ' rendering, even though the viewer was already constructed.
            If CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT.Rows.Count <= 0 Then
                mostrarMensaje("No hay abonos registrados para el proveedor", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Return True
            End If

            ' The table name must match the report's data source name.
            oFrmReporte.Add("PagosDT", CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT)
            oFrmReporte.prShowGroupTreeButton = False
            oFrmReporte.prDisplayGroupTree = False
            oFrmReporte.prShowExportButton = True
            oFrmReporte.prReportTextCaption("txtAplicacion") = Texto
            oFrmReporte.prReportTextCaption("txtEncabezado") = "Resumen de Abonos"
            oFrmReporte.prReportTextCaption("txtFiltroReporte") = ""
            oFrmReporte.prReportTextCaption("txtCliente") = Me.txtNombreProveedor.Text
            oFrmReporte.prReportTextCaption("txtSaldo") = Me.lblImporteSaldo.Text
            oFrmReporte.prReportTextCaption("txtSaldoFavor") = Me.lblImporteNotasCredito.Text
            oFrmReporte.sbGeneReporte_A_Pantalla()
            oFrmReporte = Nothing
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try

    End Function

#End Region

End Class
