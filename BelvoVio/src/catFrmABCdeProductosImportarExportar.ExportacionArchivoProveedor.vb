' Supports the product catalog form's import and export screens. It switches which panel is
' visible. For export, it writes the product table to a tab-delimited temporary text file and
' converts that file into an Excel workbook through Office interop. For import, it reads a
' supplier's layout configuration of fixed-width field positions, gets the catalog file by FTP or
' from a local path, and hands the file and positions to the products class for integration. It
' then fills a preview table for insertion or update. importarIntegrarArchivoProveedor must set
' lTipoIntegracion before importarArchivoProveedor runs, because that field picks both the preview
' fill and the panel heading.
Imports System.data.sqlClient
Imports ModuloCatalogos
Imports System.IO
Imports System.Text
Imports C1.Win.C1TrueDBGrid
Imports solmeLia.Licencia

Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Hides the other panels and shows only the import panel. It clears the filter on every import
    ''' grid column so a filter left from an earlier visit cannot hide rows, then sets the heading
    ''' for the chosen mode.
    ''' </summary>
    Private Sub mostrarPanelImportarProductos(ByVal tipo As UtipoIntegracion)

        Try

            Me.pnlSeleccionarImportarExportar.Visible = False
            Me.pnlCargaPrevia.Visible = False
            Me.pnlExportarCatalogo.Visible = False
            Me.pnlImportarProductos.Visible = True


            For i As Integer = 0 To Me.grdImportarCatalogoBase.Columns.Count - 1 Step 1

                Me.grdImportarCatalogoBase.Columns(i).FilterText = ""
            Next


            ' Only actualizacion and insercion change the heading; any other value leaves the
            ' previous heading text in place.
            Select Case tipo

                Case UtipoIntegracion.actualizacion

                    Me.lblEncabezadoForma.Text = "Catálogo de Productos -  Importar Actualizar"
                Case UtipoIntegracion.insercion

                    Me.lblEncabezadoForma.Text = "Catálogo de Productos - Importar Integrar"

            End Select

        Catch ex As Exception
            ' Every failure is rethrown with context, and the original exception is kept as the
            ' inner exception.
            Throw New Exception("Error al tratar de mostrar el panel Importar", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Resets the export options to fixed defaults each time the panel is shown, so choices from an
    ''' earlier export are not carried over.
    ''' </summary>
    Private Sub mostrarPanelExportarProductos()

        Try

            Me.pnlExportarCatalogo.Visible = True
            ' The department combo starts disabled because "export all" is preselected on the next
            ' line.
            Me.cboSelDepartamento.Enabled = False
            Me.OptExportarTodos.Checked = True

            Me.pnlCargaPrevia.Visible = False
            Me.OptExportarTodos.Focus()


            Me.pnlImportarProductos.Visible = False

            ' Exportar
            Me.rdbSeguimientoSi.Checked = True
            Me.rdbGravaIvaSi.Checked = True
            Me.rdbEstatusActivo.Checked = True
            Me.rdbTipoProductoUnidad.Checked = True
            Me.rdbConExistencia.Checked = True

            Me.pnlSeleccionarImportarExportar.Visible = False

            Me.lblEncabezadoForma.Text = "Catálogo de Productos -  Exportar"

            ' llenarCombos runs last, after the panels are switched, and inside the Try, so its
            ' failures are wrapped with this method's message.
            llenarCombos()

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel Exportar Productos", ex)
        End Try
    End Sub


    'crea el archivo temporal para exportar el catálogo de prodcutos
    Private Function creaArchivoTemporal(ByVal fileName As String, ByVal dt As DataTable) As Boolean
        ' Writes column captions as a tab-separated header, then one line per row. It returns True
        ' on success and otherwise throws a wrapped exception, never False.
        Try
            Dim col As Integer = 0
            Dim textoInsertar As String = String.Empty
            ' Overwrites any existing file (append is False) and uses Encoding.Default, the
            ' system's ANSI code page.
            Dim sw As New StreamWriter(fileName, False, System.Text.Encoding.Default)
            For Each dc As DataColumn In dt.Columns
                textoInsertar = textoInsertar & dc.Caption & vbTab
            Next
            ' Strips the header's trailing tab. A table with no columns leaves an empty string, so
            ' Remove(-1, 1) throws ArgumentOutOfRangeException.
            sw.WriteLine(textoInsertar.Remove(textoInsertar.Length - 1, 1))
            textoInsertar = String.Empty
            For Each dr As DataRow In dt.Rows
                For Each dc As DataColumn In dt.Columns
                    ' A DBNull value becomes an empty field, so later values stay under the right
                    ' header. For example, values 1 and null give "1<tab><tab>".
                    If Not IsDBNull(dr.Item(dc.ColumnName)) Then
                        textoInsertar = textoInsertar & CStr(dr.Item(dc.ColumnName)) & vbTab
                    Else
                        textoInsertar = textoInsertar & vbTab
                    End If
                    col = col + 1
                Next
                ' Unlike the header, data lines keep their trailing tab.
                sw.WriteLine(textoInsertar)
                textoInsertar = String.Empty
                col = 0
            Next
            sw.Close()
            Return True

        Catch ex As Exception

            Throw New Exception("Error al tratar de crear el archivo temporal", ex)
        End Try
    End Function

    'exporta el archivo de productos a excel con interop
    Private Function exportarExcelConInterop(ByVal dtProductos As DataTable, ByVal ruta As String) As Boolean

        ' Builds a temporary tab-delimited file using VB legacy file I/O on file number 1, then
        ' returns TextToExcel's result. File number 1 must not already be open, or FileOpen fails.
        Try
            ' GetTempFileName creates an empty file and returns its path; FileOpen in Output mode
            ' then overwrites it.
            Dim Temp As String = System.IO.Path.GetTempFileName()
            Dim dc As DataColumn
            Dim dr As DataRow
            Dim numColumna As Integer

            Dim texto As String = ""
            FileOpen(1, Temp, OpenMode.Output)

            ' Each column index is cast to the col enum to pick a caption. This assumes the enum
            ' values match the column positions in dtProductos.
            For c As col = 0 To CType(dtProductos.Columns.Count - 1, col)
                Select Case c
                    Case col.codigoRelacionado
                        texto &= "Código"
                    Case col.activo
                        texto += "Activo"
                    Case col.aplicaIVA
                        texto += "Aplica IVA"
                    Case col.caducidad
                        texto += "Caducidad"
                    Case col.claveMensaje
                        texto += "Clave Mensaje"
                    Case col.departamento
                        texto += "Departamento"
                    Case col.descripcionProducto
                        texto &= "Descripción"
                    Case col.descuento1
                        texto &= "% Descuento Precio Final Venta"

                    Case col.descuento2
                        texto += "% Descuento Precio Especial Venta"
                    Case col.margenPrecioEspecialVenta
                        texto &= "Margen Precio Especial Venta"
                    Case col.margenPrecioFinalVenta
                        texto &= "Margen Precio Final Venta"
                    Case col.mensaje
                        texto &= "Mensaje"
                    Case col.precioEspecialVenta
                        texto &= "Precio Especial Venta"
                    Case col.precioFarmaciaCompra
                        texto &= "Precio Compra"
                    Case col.precioFinalVenta
                        texto &= "Precio Final Venta"
                    Case col.precioPublicoVenta
                        texto &= "Precio Maximo Público"
                    Case col.seguimiento
                        texto &= "Seguimiento"
                    Case col.tipoProducto
                        texto &= "Tipo Producto"
                End Select
                ' A tab follows every caption, including indexes that match no case (these get an
                ' empty caption), so the header keeps one field per table column.
                texto &= vbTab
            Next
            PrintLine(1, texto)
            numColumna = 0
            For Each dr In dtProductos.Rows
                numColumna = 0
                texto = ""
                For Each dc In dtProductos.Columns
                    ' Values are read by position rather than by name, matching the header's
                    ' index-based captions.
                    If Not IsDBNull(dr.Item(numColumna)) Then
                        texto &= CStr(dr.Item(numColumna)) & vbTab
                    Else
                        texto &= vbTab
                    End If
                    numColumna = numColumna + 1
                Next
                PrintLine(1, texto)
            Next
            FileClose(1)
            Return TextToExcel(Temp, ruta, dtProductos)
        Catch ex As Exception
            Throw New Exception("Error al tratar de crear el archivo de texto con Interop", ex)
        End Try

    End Function

    'convierte un archivo de texto a excel con interop
    Private Function TextToExcel(ByVal pFileName As String, ByVal ruta As String, ByVal dtProductos As DataTable) As Boolean


        ' Declared outside the Try so the Catch can hand it to cerrarExcel. It is still Nothing if
        ' Excel could not be started.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = Nothing
        Try
            xlApp = New Microsoft.Office.Interop.Excel.Application
            ' FieldInfo is a one-row array of (column number, data type). Column 1 is imported as
            ' text, so codes with leading zeros keep them.
            Dim ImportOpts(0, 1) As Integer
            ImportOpts(0, 0) = 1
            ImportOpts(0, 1) = Microsoft.Office.Interop.Excel.XlColumnDataType.xlTextFormat
            ' The positional arguments turn the text qualifier off and set Tab to True as the
            ' delimiter. ImportOpts goes in as FieldInfo.
            xlApp.Workbooks.OpenText(pFileName,  , , , Microsoft.Office.Interop.Excel.XlTextQualifier.xlTextQualifierNone, , True, , , , , , ImportOpts)
            Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.ActiveWorkbook
            Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet = xlBook.ActiveSheet
            xlSheet.Name = "Hoja1"

            Dim fmt As Microsoft.Office.Interop.Excel.XlRangeAutoFormat
            fmt = Microsoft.Office.Interop.Excel.XlRangeAutoFormat.xlRangeAutoFormatReport6
            ' Applies a built-in report AutoFormat from A1 to the last used row and column.
            xlSheet.Range(xlSheet.Cells(1, 1), _
               xlSheet.Cells(xlSheet.UsedRange.Rows.Count, xlSheet.UsedRange.Columns.Count)).AutoFormat(fmt)

            ' Makes the header row bold with a grey fill. The string built from nombreColumna for
            ' the used column count is used as the last column reference.
            Dim rango As Microsoft.Office.Interop.Excel.Range = xlSheet.Range("A1:" & nombreColumna(xlSheet.UsedRange.Columns.Count) & "1")
            rango.Font.Bold = True
            rango.Cells.Interior.ColorIndex = 15
            rango = xlSheet.Range("A1:" & nombreColumna(xlSheet.UsedRange.Columns.Count) & _
                                  xlSheet.UsedRange.Rows.Count.ToString)
            rango.Select()

            ' Autofits every used column after formatting, so widths reflect the bold header.
            rango.Columns.AutoFit()

            ' Forces column 1 below the header to text. Columns 4 through 11 get two decimals, so
            ' 12.5 shows as 12.50. These positions are fixed whatever the header mapping.
            xlSheet.Range(xlSheet.Cells(2, 1), _
             xlSheet.Cells(xlSheet.UsedRange.Rows.Count, 1)).NumberFormat = "@"

            xlSheet.Range(xlSheet.Cells(2, 4), _
             xlSheet.Cells(xlSheet.UsedRange.Rows.Count, 11)).NumberFormat = "0.00"


            pFileName = System.IO.Path.GetTempFileName().Replace("tmp", "xls")

            System.IO.File.Delete(pFileName)
            Dim lstrRuta As String

            lstrRuta = ruta

            ' Saves in xlWorkbookNormal format only when a path was given. With an empty ruta,
            ' Excel quits without saving and the method still returns True.
            If lstrRuta <> "" Then
                xlApp.ActiveWorkbook.SaveAs(lstrRuta, Microsoft.Office.Interop.Excel.XlFileFormat.xlWorkbookNormal, , , , , Microsoft.Office.Interop.Excel.XlSaveAsAccessMode.xlNoChange)
            End If

            ' Quits Excel, drops the COM references and forces a collection so the Excel process
            ' can end.
            xlApp.Quit()
            xlSheet = Nothing
            xlBook = Nothing
            xlApp = Nothing
            GC.Collect()
            Return True

        Catch ex As Exception
            ' cerrarExcel receives xlApp even when it is Nothing, which happens if creating the
            ' Application failed.
            cerrarExcel(xlApp)
            Throw New Exception("Error al tratar de exportar el archivo de texto a excel con Interop", ex)
        End Try
    End Function

    ''' <summary>
    ''' Binds the supplier lookup grid to ldtProveedoresListado as read-only: no resizing, adding,
    ''' deleting, editing, filtering or sorting. Display columns 0 and 2 are hidden and column 1
    ''' shows the supplier name. The table needs at least three columns, or the index access throws
    ''' and is wrapped.
    ''' </summary>
    Private Sub configuraGridProveedores()

        Try

            With Me.grdConsultaRapida

                .DataSource = Me.ldtProveedoresListado
                .DataMember = Me.ldtProveedoresListado.TableName

                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowFilter = False
                .AllowSort = False

                .Width = 300


                'con esto oculto las columnas 
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False

                ' Column 1 is given the same 300 width as the grid itself, so it fills the visible
                ' area.
                .Splits(0).DisplayColumns(1).Width = 300
                .Columns(1).Caption = "Proveedor"

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de consulta rapida de proveedores", ex)
        End Try


    End Sub

    ''' <summary>
    ''' Asks for the mode first: Yes means insertion, No means update, and Cancel clears the
    ''' supplier name and returns False. Any other dialog result leaves lTipoIntegracion unchanged
    ''' and the import continues. The mode must be set here because importarArchivoProveedor reads
    ''' it to choose the preview fill.
    ''' </summary>
    Private Function importarIntegrarArchivoProveedor(ByVal codigoProveedor As Integer) As Boolean

        Try
            Select Case Me.mostrarMensaje("¿Desea Integrar/Actualizar el catálogo de productos?", _
                                          cnfFrmMensajes.tipoBotones.IntActCancel, cnfFrmMensajes.tipoIcono.tipoPregunta)
                Case Windows.Forms.DialogResult.Yes

                    Me.lTipoIntegracion = UtipoIntegracion.insercion
                Case Windows.Forms.DialogResult.No

                    Me.lTipoIntegracion = UtipoIntegracion.actualizacion

                Case Windows.Forms.DialogResult.Cancel

                    Me.txtNombreProveedor.Text = Nothing
                    Me.txtNombreProveedor.Focus()
                    Return False

            End Select
            ' On success, the preview panel opens for the chosen mode. On failure, the supplier
            ' name is cleared and refocused so the user can choose again.
            If Me.importarArchivoProveedor(codigoProveedor) = True Then

                Me.mostrarPanelCargaPrevia(Me.lTipoIntegracion)
                Return True
            Else
                Me.txtNombreProveedor.Text = Nothing
                Me.txtNombreProveedor.Focus()
                Return False

            End If


        Catch ex As Exception

            Throw New Exception("Error al tratar de importar/integrar el archivo de proveedores", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the supplier's layout, works out seven fixed-width field positions, gets the catalog
    ''' file and runs the integration and preview fill. It returns False when configuration or the
    ''' file is missing. Failures during download are shown as messages and return False, while
    ''' other failures are thrown.
    ''' </summary>
    Private Function importarArchivoProveedor(ByVal codigoProveedor As Integer) As Boolean


        'posición inicial de la siguinte columna
        Dim lidentificadorInicio, lDescripcionInicio, lLaboratorioInicio, lCostoInicio, lExistenciaInicio, _
                        lGranelInicio, lPresentacionInicio As Int16
        'LONGITUD DE la siguinte columna
        Dim lidentificadorLongitud, lDescripcionLongitud, lLaboratorioLongitud, lCostoLongitud, lExistenciaLongitud, _
                        lGranelLongitud, lPresentacionLongitud As Int16

        Dim lcadena As String

        Dim ldtProductosIntegracion As ModuloCatalogos.ProductosDS.ProductosIntegracionDTDataTable

        Try

            ldtProductosIntegracion = New ModuloCatalogos.ProductosDS.ProductosIntegracionDTDataTable


            'Declara la conexion
            Dim cnnConexion As System.Data.SqlClient.SqlConnection = Nothing
            'Verificamos si tenemos datos del proyeveedor
            Me.ldsConfiguracion = New ConfiguracionGeneralDS

            ' Loads this branch's and supplier's layout configuration into a new dataset. Only the
            ' first LayOutCatalogoDT row is used afterward.
            Me.lClsConfiguracionGeneral.FillDataLayOut(Me.lClsConfiguracionGeneral.prCodigoSucursal, _
            codigoProveedor, Me.ldsConfiguracion, 1)

            If Me.ldsConfiguracion.LayOutCatalogoDT.Rows.Count > 0 Then


                Dim rutaFTP As String = Me.ldsConfiguracion.LayOutCatalogoDT(0).directorioFTP
                Dim usuarioFTP As String = Me.ldsConfiguracion.LayOutCatalogoDT(0).usuarioFTP
                Dim passwordFTP As String = Me.ldsConfiguracion.LayOutCatalogoDT(0).passwordFTP

                'Ruta donde se va bajar el archivo
                Dim archivodestino As String = Me.ldsConfiguracion.LayOutCatalogoDT(0).rutaArchivo

                ' Identificararador
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos1
                ' Each datosN value holds a three-digit start position in characters 0–2 and an
                ' end position in characters 4–6; the character at index 3 is skipped. Length is
                ' end − start + 1, so start "010" and end "045" give start 10 and length 36. A
                ' string shorter than seven characters makes Substring throw, and the outer Catch
                ' wraps the error.
                lidentificadorInicio = CShort(lcadena.Substring(0, 3))
                lidentificadorLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lidentificadorInicio + 1)
                'descripcion
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos2
                lDescripcionInicio = CShort(lcadena.Substring(0, 3))
                lDescripcionLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lDescripcionInicio + 1)
                'costo
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos3
                lCostoInicio = CShort(lcadena.Substring(0, 3))
                lCostoLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lCostoInicio + 1)
                'laboratorio
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos4
                lLaboratorioInicio = CShort(lcadena.Substring(0, 3))
                lLaboratorioLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lLaboratorioInicio + 1)


                'PVC
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos5
                lExistenciaInicio = CShort(lcadena.Substring(0, 3))
                lExistenciaLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lExistenciaInicio + 1)

                'Granel - Unidad
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos6
                lGranelInicio = CShort(lcadena.Substring(0, 3))
                lGranelLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lGranelInicio + 1)

                'Presentacion
                lcadena = Me.ldsConfiguracion.LayOutCatalogoDT(0).datos7
                lPresentacionInicio = CShort(lcadena.Substring(0, 3))
                lPresentacionLongitud = CShort(CDbl(lcadena.Substring(4, 3)) - lPresentacionInicio + 1)

                ' This inner Try turns any download or file error into a message and a False
                ' return instead of an exception.
                Try

                    ' A download is tried only when user, password, FTP path and destination path
                    ' are all non-empty. Otherwise the method falls back to a file that already
                    ' exists locally.
                    If usuarioFTP <> "" And passwordFTP <> "" And rutaFTP <> "" And rutaFTP <> "" And archivodestino <> "" Then


                        'Verificamos si el archivo destino Existe, si Existe lo borramos
                        If My.Computer.FileSystem.GetFileInfo(archivodestino).Exists Then
                            My.Computer.FileSystem.DeleteFile(archivodestino)
                        Else

                            'Verificamos si Existe la ruta Para crearla.
                            Dim strFullPath As String = My.Computer.FileSystem.GetParentPath(archivodestino)
                            If Not My.Computer.FileSystem.DirectoryExists(strFullPath) Then

                                My.Computer.FileSystem.CreateDirectory(strFullPath)

                            End If

                        End If

                        ' The remote file name is the local destination's file name, appended to
                        ' the FTP directory.
                        Dim strNombreArchivo As String = My.Computer.FileSystem.GetName(archivodestino)

                        ' When the supplier name contains this literal, the download uses an
                        ' FtpWebRequest in active, binary mode with keep-alive off. Every other
                        ' supplier goes through WebClient.
                        If Me.txtNombreProveedor.Text.ToString.IndexOf("ALMACEN DE DROGAS") > -1 Then

                            ' The trailing slash makes sure the file name is joined as a path
                            ' segment and not glued onto the last folder name.
                            If Not rutaFTP.EndsWith("/") Then rutaFTP &= "/"
                            Dim RutaOrigen As String = archivodestino

                            Dim reqFTPDescargar As System.Net.FtpWebRequest = DirectCast(System.Net.WebRequest.Create(rutaFTP & strNombreArchivo), System.Net.FtpWebRequest)

                            'Aqui se establecen los credenciales de inicio
                            reqFTPDescargar.Credentials = New System.Net.NetworkCredential(usuarioFTP, passwordFTP)
                            reqFTPDescargar.KeepAlive = False
                            'La siguiente linea se asegura de que se cargue y se modo Binary 
                            reqFTPDescargar.UseBinary = True

                            'La siguiente y dependiendo del FIREWALL necesitarás o no habilitar el modo activo o PASSIVE 
                            reqFTPDescargar.UsePassive = False

                            reqFTPDescargar.Method = System.Net.WebRequestMethods.Ftp.DownloadFile

                            Try
                                Using response As System.Net.FtpWebResponse = CType(reqFTPDescargar.GetResponse(), System.Net.FtpWebResponse)
                                    Using responseStream As Stream = response.GetResponseStream()

                                        'Creamos un archivo en nuestra ruta con un ciclo y escribimos byte por byte  
                                        Using writeStream As New FileStream(RutaOrigen, mode:=FileMode.Create)
                                            ' Copies the response in 2 KB chunks until Read
                                            ' returns 0. The final zero-length Write is harmless.
                                            Dim buffer As Byte() = New Byte(2047) {}
                                            Dim bytesread As Integer = 0
                                            Do
                                                bytesread = responseStream.Read(buffer, 0, buffer.Length)
                                                writeStream.Write(buffer, 0, bytesread)
                                            Loop While (bytesread <> 0)

                                            responseStream.Close()
                                            writeStream.Flush()
                                            writeStream.Close()
                                        End Using
                                        responseStream.Close()
                                    End Using
                                    response.Close()
                                End Using
                            Catch ex As Exception
                                ' Rethrows with the original stack; the enclosing Catch then shows
                                ' its message.
                                Throw
                            End Try

                        Else

                            ' Esta instruccion descarga del FTP al servidor local
                            Using client As New System.Net.WebClient()
                                client.Credentials = New System.Net.NetworkCredential(usuarioFTP, passwordFTP)
                                ' Setting Proxy to Nothing bypasses any default system proxy for
                                ' this download.
                                client.Proxy = Nothing

                                If Not rutaFTP.EndsWith("/") Then rutaFTP &= "/"

                                client.DownloadFile(rutaFTP & strNombreArchivo, _
                               archivodestino)
                            End Using

                        End If

                    Else

                        ' With no download configuration, the import goes on only if a destination
                        ' path is set and a file already exists there.
                        If archivodestino <> "" Then

                            If Not My.Computer.FileSystem.GetFileInfo(archivodestino).Exists Then
                                Me.mostrarMensaje("No se encontró el archivo del catálogo de forma local, verifique que exista o configure correctamente la descarga.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Return False
                            End If
                        Else

                            Me.mostrarMensaje("Faltan datos de configuración del proveedor", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False

                        End If


                    End If

                Catch ex As Exception

                    Me.mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False
                End Try


                ' Passes the supplier, the current connection's database and server, the local
                ' file path, and seven start/length pairs to the integration. The pairs come in
                ' this order: identifier, description, cost, laboratory, stock, bulk,
                ' presentation. Errors here are not caught by the inner Try, so they reach the
                ' outer wrap.
                Me.lclsProductos.IntegraArchivoProductosProveedores(codigoProveedor, lcnConexion.Conection.Database, _
                  archivodestino, lcnConexion.Conection.DataSource, lidentificadorInicio, lidentificadorLongitud, lDescripcionInicio, _
                  lDescripcionLongitud, lCostoInicio, lCostoLongitud, lLaboratorioInicio, lLaboratorioLongitud, lExistenciaInicio, _
                  lExistenciaLongitud, lGranelInicio, lGranelLongitud, lPresentacionInicio, lPresentacionLongitud)

                'Truncamos
                Me.ldtProductosIntegracion.Rows.Clear()
                ' The form-level preview table was cleared just above, then refilled according to
                ' the caller's mode. Any other mode leaves it empty, yet the method still returns
                ' True.
                Select Case Me.lTipoIntegracion

                    Case UtipoIntegracion.actualizacion

                        Me.lclsProductos.fillDataCatalogoProductosCargaPreviaActualizacion(Me.ldtProductosIntegracion)
                    Case UtipoIntegracion.insercion
                        Me.lclsProductos.fillDataCatalogoProductosCargaPreviaInsercion(Me.ldtProductosIntegracion)
                End Select

                Return True
            Else

                ' Without a layout row there are no field positions, so the import stops before
                ' any file work.
                Me.mostrarMensaje("No existe una configuración para la importación de catálogos de este proveedor", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return False


            End If


        Catch ex As Exception

            ' Wraps layout parsing, integration and preview-fill failures under a single
            ' configuration-loading message.
            Throw New Exception("Error al tratar de cargar la configuración del proveedor", ex)
        End Try
    End Function
End Class
