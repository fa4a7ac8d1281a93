' Builds an Excel workbook from a DataTable through Office interop, and handles the buttons that
' move the product catalog form between its import, export and preview panels. The export opens a
' hidden Excel instance, writes a formatted header row, then writes every cell of every data row,
' saves to the given path and quits Excel, whether it succeeds or fails. nombreColumna turns
' 1-based column numbers into sheet letters for every cell address the export builds. The import
' handlers share form state: btnImpArchivo_Click sets lTipoIntegracion from the user's answer, and
' the preview and Continue handlers later read it to choose the fill method. The Continue handler
' refills ldtProductosIntegracion, which is the same table the incident report binds to.
Imports System.Data.SqlClient
Imports ModuloCatalogos.ProductosDS
Imports BelvoVio.catFrmABCdeProductosImportarExportar
Imports C1.Win.C1TrueDBGrid
Imports Infragistics.Win.UltraWinGrid
Imports C1.Win.C1Input
Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits cnfFrmBase
#Region "Variables"
#End Region

#Region "Controles"

#End Region

#Region "Funciones basicas"

    ''' <summary>
    ''' Writes dt to the first sheet of a new workbook: the header goes in row 1 and data rows start
    ''' at row 2, so a table of n rows fills rows 1 to n+1. It returns True only on success; any
    ''' failure closes Excel and is rethrown wrapped, so callers never receive False.
    ''' </summary>
    Private Function exportarExcelPorPartes(ByVal dt As DataTable, ByVal ruta As String) As Boolean
        ' Declared outside the Try so that the Catch block can still reach the instance and close
        ' it.
        Dim Exc As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            Dim dc As System.Data.DataColumn 'define una columna
            Dim dr As System.Data.DataRow 'define una fila
            Dim fila As Integer
            Dim columna As Integer
            Dim nombreCol As String
            Dim hoja As Object
            Dim libros_trabajo As Object
            Dim rangos As Microsoft.Office.Interop.Excel.Range
            nombreCol = ""
            Exc = New Microsoft.Office.Interop.Excel.ApplicationClass() 'crea la instancia del objeto excel
            libros_trabajo = Exc.Workbooks.Add 'añade el libro a la coleccion de libros de trabajo del objeto excel
            hoja = libros_trabajo.Worksheets(1) 'accede a la primera hoja de la coleccion de hojas 
            hoja.Visible = Microsoft.Office.Interop.Excel.XlSheetVisibility.xlSheetVisible 'hace visible la hoja de calculo
            hoja.Activate() 'hace activa la hoja de calculo para manipularla
            '*****Crear cabecera del libro************
            fila = 1
            ' columna is zero-based while the header loop runs, so it can be compared with the col
            ' values, but sheet letters are 1-based, hence the +1 when the cell is addressed.
            columna = 0
            hoja.Range("A1").Select() 'me situo en la primera celda
            For Each dc In dt.Columns
                ' A column index that matches no case keeps the title set for the previous column.
                ' For the first column that title is the initial empty string.
                Select Case columna
                    Case col.codigoRelacionado 'Columna Codigo
                        nombreCol = "Código"
                    Case col.activo 'Columna Activo
                        nombreCol = "Activo"
                    Case col.aplicaIVA 'Columna Aplica Iva
                        nombreCol = "Aplica IVA"
                    Case col.caducidad 'Columna Caducidad
                        nombreCol = "Caducidad"
                    Case col.claveMensaje 'Columna Clave Mensaje
                        nombreCol = "Clave Mensaje"
                    Case col.departamento 'Columna Departamento
                        nombreCol = "Departamento"
                    Case col.descripcionProducto
                        nombreCol = "Descripción"
                    Case col.descuento1
                        nombreCol = "% Descuento Precio Final Venta"
                    Case col.descuento2
                        nombreCol = "% Descuento Precio Especial Venta"
                    Case col.margenPrecioEspecialVenta
                        nombreCol = "Margen Precio Especial Venta"
                    Case col.margenPrecioFinalVenta
                        nombreCol = "Margen Precio Final Venta"
                    Case col.mensaje
                        nombreCol = "Mensaje"
                    Case col.precioEspecialVenta
                        nombreCol = "Precio Especial Venta"
                    Case col.precioFarmaciaCompra
                        nombreCol = "Precio Compra"
                    Case col.precioFinalVenta
                        nombreCol = "Precio Final Venta"
                    Case col.precioPublicoVenta
                        nombreCol = "Precio Maximo Público"
                    Case col.seguimiento
                        nombreCol = "Seguimiento"
                    Case col.tipoProducto
                        nombreCol = "Tipo Producto"
                End Select
                ' Example: the first column has columna = 0, so the title goes to nombreColumna(1)
                ' & 1, which is cell "A1".
                hoja.Range(nombreColumna(columna + 1) & 1).Value = nombreCol
                columna += 1
            Next
            ' Moves past the header so the data loop below starts writing at row 2.
            fila += 1
            ' The header range ends at the letter of the last column. With 17 columns this is
            ' "A1:Q1".
            rangos = hoja.Range("A1:" & nombreColumna(dt.Columns.Count) & "1") 'selecciono el rango
            rangos.Font.Bold = True
            ' Fills the header with a fixed palette index and then sets the border line styles by
            ' numeric border index: three indices are cleared and three are drawn as continuous
            ' lines.
            rangos.Cells.Interior.ColorIndex = 15
            rangos.Cells.Borders(5).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
            rangos.Cells.Borders(6).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
            rangos.Cells.Borders(7).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlLineStyleNone
            rangos.Cells.Borders(10).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            rangos.Cells.Borders(8).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            rangos.Cells.Borders(9).LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
            '*********************************************
            columna = 1
            ' Column A, header included, is formatted as text before any value is written, so
            ' codes keep their exact characters (such as leading zeros) instead of being converted
            ' to numbers by Excel.
            With hoja.Range(hoja.Cells(1, 1), hoja.Cells(dt.Rows.Count + 1, 1))
                .NumberFormat = "@" 'se da formato de texto a toda la columna
            End With
            ' The two-decimal format covers the fixed block D through K from row 2 down, whatever
            ' the names or order of dt's columns are.
            With hoja.Range(hoja.Cells(2, 4), hoja.Cells(dt.Rows.Count + 1, 11))
                .NumberFormat = "0.00" 'se da formato numerico a las columnas de precios
            End With
            ' Each value is written with one interop call per cell. fila carries over from the
            ' header step, so the first data row lands in row 2 and each later row lands one row
            ' lower.
            For Each dr In dt.Rows
                columna = 1
                For Each dc In dt.Columns
                    ' The value is read by column name and written under the letter of the
                    ' column's position. Header and data therefore stay aligned only as long as
                    ' both loops walk dt.Columns in the same order.
                    hoja.Range(nombreColumna(columna) & fila).Value = dr(dc.ColumnName)
                    columna += 1
                Next
                fila += 1
            Next
            ' Covers header plus data for auto-fitting. Example: 50 rows and 17 columns give
            ' "A1:Q51".
            rangos = hoja.Range("A1:" & nombreColumna(dt.Columns.Count) & (dt.Rows.Count + 1).ToString)
            rangos.Select()
            rangos.Columns.AutoFit()
            ' xlWorkbookNormal writes the file in the workbook format rather than taking it from
            ' the extension of ruta.
            Exc.ActiveWorkbook.SaveAs(ruta, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal)
            ' Quits Excel, drops the COM references and forces a collection so the runtime
            ' wrappers are released and the Excel process can end.
            Exc.Quit()
            hoja = Nothing
            libros_trabajo = Nothing
            Exc = Nothing
            System.GC.Collect()
            Return True
        Catch ex As Exception
            ' Exc is still Nothing if the failure happened while creating Excel. cerrarExcel skips
            ' that case and otherwise shuts down the instance this call opened.
            cerrarExcel(Exc)
            Throw New Exception("Error al tratar de exportar a excel por partes", ex)
        End Try
    End Function

    ''' <summary>
    ''' Cierra, sin avisos de guardar, el Excel que una exportación dejó abierto al fallar y suelta su referencia.
    ''' </summary>
    Private Sub cerrarExcel(ByRef aplicacion As Microsoft.Office.Interop.Excel.Application)
        If aplicacion IsNot Nothing Then
            ' Errors from Quit are swallowed, so the reference is still cleared and collected even
            ' when Excel no longer responds.
            Try
                aplicacion.DisplayAlerts = False
                aplicacion.Quit()
            Catch
            End Try
            ' The parameter is ByRef, so this also sets the caller's variable to Nothing.
            aplicacion = Nothing
            System.GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Maps a 1-based column number to its sheet letters through a fixed table of 256 entries, for
    ''' example 1 gives "A", 27 gives "AA" and 256 gives "IV". Index 0 was never filled and returns
    ''' Nothing. Numbers above 256 or below 0 throw IndexOutOfRangeException, which limits the
    ''' export to 256 columns.
    ''' </summary>
    Public Function nombreColumna(ByVal numero As Integer) As String
        Dim abc(256) As String
        abc(1) = "A"
        abc(2) = "B"
        abc(3) = "C"
        abc(4) = "D"
        abc(5) = "E"
        abc(6) = "F"
        abc(7) = "G"
        abc(8) = "H"
        abc(9) = "I"
        abc(10) = "J"
        abc(11) = "K"
        abc(12) = "L"
        abc(13) = "M"
        abc(14) = "N"
        abc(15) = "O"
        abc(16) = "P"
        abc(17) = "Q"
        abc(18) = "R"
        abc(19) = "S"
        abc(20) = "T"
        abc(21) = "U"
        abc(22) = "V"
        abc(23) = "W"
        abc(24) = "X"
        abc(25) = "Y"
        abc(26) = "Z"
        abc(27) = "AA"
        abc(28) = "AB"
        abc(29) = "AC"
        abc(30) = "AD"
        abc(31) = "AE"
        abc(32) = "AF"
        abc(33) = "AG"
        abc(34) = "AH"
        abc(35) = "AI"
        abc(36) = "AJ"
        abc(37) = "AK"
        abc(38) = "AL"
        abc(39) = "AM"
        abc(40) = "AN"
        abc(41) = "AO"
        abc(42) = "AP"
        abc(43) = "AQ"
        abc(44) = "AR"
        abc(45) = "AS"
        abc(46) = "AT"
        abc(47) = "AU"
        abc(48) = "AV"
        abc(49) = "AW"
        abc(50) = "AX"
        abc(51) = "AY"
        abc(52) = "AZ"
        abc(53) = "BA"
        abc(54) = "BB"
        abc(55) = "BC"
        abc(56) = "BD"
        abc(57) = "BE"
        abc(58) = "BF"
        abc(59) = "BG"
        abc(60) = "BH"
        abc(61) = "BI"
        abc(62) = "BJ"
        abc(63) = "BK"
        abc(64) = "BL"
        abc(65) = "BM"
        abc(66) = "BN"
        abc(67) = "BO"
        abc(68) = "BP"
        abc(69) = "BQ"
        abc(70) = "BR"
        abc(71) = "BS"
        abc(72) = "BT"
        abc(73) = "BU"
        abc(74) = "BV"
        abc(75) = "BW"
        abc(76) = "BX"
        abc(77) = "BY"
        abc(78) = "BZ"
        abc(79) = "CA"
        abc(80) = "CB"
        abc(81) = "CC"
        abc(82) = "CD"
        abc(83) = "CE"
        abc(84) = "CF"
        abc(85) = "CG"
        abc(86) = "CH"
        abc(87) = "CI"
        abc(88) = "CJ"
        abc(89) = "CK"
        abc(90) = "CL"
        abc(91) = "CM"
        abc(92) = "CN"
        abc(93) = "CO"
        abc(94) = "CP"
        abc(95) = "CQ"
        abc(96) = "CR"
        abc(97) = "CS"
        abc(98) = "CT"
        abc(99) = "CU"
        abc(100) = "CV"
        abc(101) = "CW"
        abc(102) = "CX"
        abc(103) = "CY"
        abc(104) = "CZ"
        abc(105) = "DA"
        abc(106) = "DB"
        abc(107) = "DC"
        abc(108) = "DD"
        abc(109) = "DE"
        abc(110) = "DF"
        abc(111) = "DG"
        abc(112) = "DH"
        abc(113) = "DI"
        abc(114) = "DJ"
        abc(115) = "DK"
        abc(116) = "DL"
        abc(117) = "DM"
        abc(118) = "DN"
        abc(119) = "DO"
        abc(120) = "DP"
        abc(121) = "DQ"
        abc(122) = "DR"
        abc(123) = "DS"
        abc(124) = "DT"
        abc(125) = "DU"
        abc(126) = "DV"
        abc(127) = "DW"
        abc(128) = "DX"
        abc(129) = "DY"
        abc(130) = "DZ"
        abc(131) = "EA"
        abc(132) = "EB"
        abc(133) = "EC"
        abc(134) = "ED"
        abc(135) = "EE"
        abc(136) = "EF"
        abc(137) = "EG"
        abc(138) = "EH"
        abc(139) = "EI"
        abc(140) = "EJ"
        abc(141) = "EK"
        abc(142) = "EL"
        abc(143) = "EM"
        abc(144) = "EN"
        abc(145) = "EO"
        abc(146) = "EP"
        abc(147) = "EQ"
        abc(148) = "ER"
        abc(149) = "ES"
        abc(150) = "ET"
        abc(151) = "EU"
        abc(152) = "EV"
        abc(153) = "EW"
        abc(154) = "EX"
        abc(155) = "EY"
        abc(156) = "EZ"
        abc(157) = "FA"
        abc(158) = "FB"
        abc(159) = "FC"
        abc(160) = "FD"
        abc(161) = "FE"
        abc(162) = "FF"
        abc(163) = "FG"
        abc(164) = "FH"
        abc(165) = "FI"
        abc(166) = "FJ"
        abc(167) = "FK"
        abc(168) = "FL"
        abc(169) = "FM"
        abc(170) = "FN"
        abc(171) = "FO"
        abc(172) = "FP"
        abc(173) = "FQ"
        abc(174) = "FR"
        abc(175) = "FS"
        abc(176) = "FT"
        abc(177) = "FU"
        abc(178) = "FV"
        abc(179) = "FW"
        abc(180) = "FX"
        abc(181) = "FY"
        abc(182) = "FZ"
        abc(183) = "GA"
        abc(184) = "GB"
        abc(185) = "GC"
        abc(186) = "GD"
        abc(187) = "GE"
        abc(188) = "GF"
        abc(189) = "GG"
        abc(190) = "GH"
        abc(191) = "GI"
        abc(192) = "GJ"
        abc(193) = "GK"
        abc(194) = "GL"
        abc(195) = "GM"
        abc(196) = "GN"
        abc(197) = "GO"
        abc(198) = "GP"
        abc(199) = "GQ"
        abc(200) = "GR"
        abc(201) = "GS"
        abc(202) = "GT"
        abc(203) = "GU"
        abc(204) = "GV"
        abc(205) = "GW"
        abc(206) = "GX"
        abc(207) = "GY"
        abc(208) = "GZ"
        abc(209) = "HA"
        abc(210) = "HB"
        abc(211) = "HC"
        abc(212) = "HD"
        abc(213) = "HE"
        abc(214) = "HF"
        abc(215) = "HG"
        abc(216) = "HH"
        abc(217) = "HI"
        abc(218) = "HJ"
        abc(219) = "HK"
        abc(220) = "HL"
        abc(221) = "HM"
        abc(222) = "HN"
        abc(223) = "HO"
        abc(224) = "HP"
        abc(225) = "HQ"
        abc(226) = "HR"
        abc(227) = "HS"
        abc(228) = "HT"
        abc(229) = "HU"
        abc(230) = "HV"
        abc(231) = "HW"
        abc(232) = "HX"
        abc(233) = "HY"
        abc(234) = "HZ"
        abc(235) = "IA"
        abc(236) = "IB"
        abc(237) = "IC"
        abc(238) = "ID"
        abc(239) = "IE"
        abc(240) = "IF"
        abc(241) = "IG"
        abc(242) = "IH"
        abc(243) = "II"
        abc(244) = "IJ"
        abc(245) = "IK"
        abc(246) = "IL"
        abc(247) = "IM"
        abc(248) = "IN"
        abc(249) = "IO"
        abc(250) = "IP"
        abc(251) = "IQ"
        abc(252) = "IR"
        abc(253) = "IS"
        abc(254) = "IT"
        abc(255) = "IU"
        abc(256) = "IV"

        ' The whole table is rebuilt on every call, and the export calls this once per cell.
        Return abc(numero)
    End Function
    ''' <summary>
    ''' The body cannot fail, so this always returns True.
    ''' </summary>
    Public Function habilitarBtnImpresion() As Boolean
        Try
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de habilitar el boton impresion", ex)
        End Try
    End Function
    ''' <summary>
    ''' Shows the incident listing report on screen inside the given MDI form, with
    ''' ldtProductosIntegracion as its data. It returns True once the viewer has been asked to
    ''' render, and errors come back wrapped in a new exception.
    ''' </summary>
    Public Function ImprimirReporteListadoProductos(ByVal objFormMDI As System.Windows.Forms.Form, ByVal descripcion As String, ByVal fecha As DateTime, ByVal datosGenerales As String) As Boolean
        Try
            Dim lintResultado As Boolean = False
            Dim lrptReporte As rptProductosIncidentes
            ' Instanciar el Reporte
            lrptReporte = New rptProductosIncidentes
            ' The viewer receives the form's connection, the report instance, the MDI parent and
            ' the window title.
            Dim objVisor As New cnfFrmVisorReportes(lcnConexion, lrptReporte, objFormMDI, "Listado de Productos con Incidencias")

            With objVisor
                ' Report text objects are addressed by name, so these keys must match the objects
                ' defined in rptProductosIncidentes.
                .prReportTextCaption("txtAplicacion") = datosGenerales
                .prReportTextCaption("txtEncabezado") = "Listado de Productos con Incidencias"
                .prReportTextCaption("txtFiltroReporte") = ""
                ' Binds the form's integration table under the name the report expects. The rows
                ' shown are whatever the Continue handler last loaded.
                .Item("ProductosIntegracionDT") = ldtProductosIntegracion

                ' Hides the group tree and the export button before rendering, so the user can
                ' only view the report.
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .sbGeneReporte_A_Pantalla()
            End With

            lintResultado = True

            Return lintResultado
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

#End Region

#Region "Events"

    ''' <summary>
    ''' Lays the export panel out under the header label with a 2-pixel gap and a fixed size, then
    ''' swaps it in for the selection panel and changes the heading text.
    ''' </summary>
    Private Sub btnExportarCatalogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pnlExportarCatalogo.Top = Me.lblEncabezadoForma.Height + 2
        pnlExportarCatalogo.Left = 2
        pnlExportarCatalogo.Width = 667
        pnlExportarCatalogo.Height = 446
        pnlSeleccionarImportarExportar.Visible = False
        pnlExportarCatalogo.Visible = True
        pnlExportarCatalogo.BringToFront()
        Me.lblEncabezadoForma.Text = "Catálogo de Productos - Exportar"
    End Sub

    ''' <summary>
    ''' Only the checked state is handled here: selecting "all" disables the product selection
    ''' group.
    ''' </summary>
    Private Sub OptExportarTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If OptExportarTodos.Checked = True Then
            gpoSeleccProductosExportar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts a file import: the user picks a file, then chooses between integration and update,
    ''' and the preview panel opens only if importarArchivoExcelTexto reports success.
    ''' </summary>
    Private Sub btnImpArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpArchivo.Click
        Try
            ' Runs only while no provider code is set.
            If lCodigoProveedor = 0 Then
                Dim lResultado As New System.Windows.Forms.OpenFileDialog
                lResultado.Title = "Seleccione el archivo a importar"
                ' The filter offers .xlsx first, then .xls, then .txt, so the dialog opens on the
                ' .xlsx filter.
                lResultado.Filter = "Archivos de Excel 2007-2010|*.xlsx|Archivos de Excel 2000-2003|*.xls|Archivos de texto|*.txt"
                If lResultado.ShowDialog = DialogResult.OK Then
                    Dim olResultado As DialogResult
                    ' Yes selects insertion, No selects update, and Cancel aborts before any file
                    ' is read. lTipoIntegracion keeps the chosen mode for the preview and Continue
                    ' handlers.
                    olResultado = mostrarMensaje("¿Desea Integrar/Actualizar el catálogo de productos?", cnfFrmMensajes.tipoBotones.IntActCancel, cnfFrmMensajes.tipoIcono.tipoPregunta)
                    Select Case olResultado
                        Case System.Windows.Forms.DialogResult.Yes
                            lTipoIntegracion = catFrmABCdeProductosImportarExportar.UtipoIntegracion.insercion
                        Case System.Windows.Forms.DialogResult.No
                            lTipoIntegracion = catFrmABCdeProductosImportarExportar.UtipoIntegracion.actualizacion
                        Case System.Windows.Forms.DialogResult.Cancel
                            Exit Sub
                    End Select

                    ' The extension check is case-sensitive, so a name ending in ".TXT" takes the
                    ' Excel branch. The second argument tells the importer which kind of file it
                    ' is reading.
                    If lResultado.FileName.ToString.EndsWith(".txt") Then
                        If importarArchivoExcelTexto(lResultado.FileName, False) Then
                            mostrarPanelCargaPrevia(lTipoIntegracion)
                        End If
                    Else
                        If importarArchivoExcelTexto(lResultado.FileName, True) Then
                            mostrarPanelCargaPrevia(lTipoIntegracion)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the export panel. Errors are shown to the user instead of being allowed to escape the
    ''' event.
    ''' </summary>
    Private Sub btnExportarCatalogo_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarCatalogo.Click
        Try
            mostrarPanelExportarProductos()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the shared base catalog into ldtProductosIntegracionBase and shows its panel in place
    ''' of the file import and selection panels.
    ''' </summary>
    Private Sub btnImpCatalogoCompartido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImpCatalogoCompartido.Click
        Try
            ' Clearing first ensures the fill starts from an empty table, so clicking again does
            ' not stack a second copy of the catalog.
            Me.ldtProductosIntegracionBase.Clear()

            lclsProductos.fillDataCatalogoProductosBaseAImportar(Me.ldtProductosIntegracionBase)
            pnlImportarProductos.Visible = False
            pnlImportarCatalogoBase.Visible = True
            pnlSeleccionarImportarExportar.Visible = False
            ' Reuses the mode already stored in lTipoIntegracion, which this handler never sets
            ' itself.
            mostrarPanelImportarProductos(lTipoIntegracion)
            '-Cargar el grid delcatalogo base con un datatable de estructura similar al torvavan
            Me.ldtProductosIntegracionBase.Columns(0).ReadOnly = False
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the form into provider entry: it disables the other three entry buttons, shows the
    ''' provider group and leaves an empty name box with focus.
    ''' </summary>
    Private Sub btnImpArchivoProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpArchivoProveedor.Click
        Try
            If Me.btnImpArchivoProveedor.Visible = True Then
                'Habilitar el ingreso de proveedor
                Me.btnImpArchivo.Enabled = False
                Me.btnImpCatalogoCompartido.Enabled = False
                Me.btnExportarCatalogo.Enabled = False
                Me.gpoProveedor.Visible = True
                Me.gpoProveedor.BringToFront()
                Me.txtNombreProveedor.Text = ""
                Me.txtNombreProveedor.Focus()

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Goes back from the preview through Limpiar, with errors shown instead of thrown.
    ''' </summary>
    Private Sub btnCargaPreviaRegresar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCargaPreviaRegresar.Click
        Try
            Limpiar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the rows to integrate for the mode chosen earlier into ldtProductosIntegracion,
    ''' showing the wait cursor while it works.
    ''' </summary>
    Private Sub btnCargaPreviaContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCargaPreviaContinuar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            mostrarPanelImportarProductos(lTipoIntegracion)
            ' Rows are cleared before the fill, so the table holds only the result of this load.
            Me.ldtProductosIntegracion.Rows.Clear()
            ' Only the update and insertion modes load anything. Any other value leaves the table
            ' empty.
            Select Case lTipoIntegracion
                Case catFrmABCdeProductosImportarExportar.UtipoIntegracion.actualizacion
                    lclsProductos.fillDataCatalogoProductosAImportarActualizacion(Me.ldtProductosIntegracion)

                Case catFrmABCdeProductosImportarExportar.UtipoIntegracion.insercion
                    lclsProductos.fillDataCatalogoProductosAImportarInsercion(Me.ldtProductosIntegracion)


            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        Finally
            ' Runs in Finally so the cursor is restored even when the load fails.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
