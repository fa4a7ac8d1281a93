' Drives the import/export screen for the product catalog. The constructor stacks every panel at
' the same spot under the header label, binds the grids and the department combo to the form's
' tables, and opens on the selection panel. The import path reads an Excel sheet or a
' pipe-separated text file into a loose DataTable. It bulk-copies that table into the SQL staging
' table, then refills the typed integration table through the products object so both preview
' grids show the result. Limpiar and mostrarPanelCargaPrevia switch which panel is visible and set
' the header text to match.
Imports ModuloCatalogos.ProductosDS
Imports System.Data
Imports ModuloCatalogos.ProveedoresDS
Imports System.IO

Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits cnfFrmBase

#Region "Declaraciones"

#End Region

#Region "Constructores"

    ''' <summary>
    ''' Builds the form over an open connection and the general configuration. Every helper called
    ''' at the end works on the tables created here, so those assignments must stay ahead of the
    ''' calls.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)

        ' The base form receives the connection first.
        MyBase.New(cn)

        Try

            InitializeComponent()
            lClsConfiguracionGeneral = cnf

            ' Each panel goes to the left edge, one pixel below the header label, so they all
            ' overlap. Only the visibility flags decide which one the user sees.
            pnlExportarCatalogo.Left = 0
            pnlExportarCatalogo.Top = lblEncabezadoForma.Height + 1
            pnlExportarCatalogo.Visible = False

            pnlImportarProductos.Left = 0
            pnlImportarProductos.Top = lblEncabezadoForma.Height + 1
            pnlImportarProductos.Visible = False

            pnlImportarCatalogoBase.Left = 0
            pnlImportarCatalogoBase.Top = lblEncabezadoForma.Height + 1
            pnlImportarCatalogoBase.Visible = False

            pnlCargaPrevia.Left = 0
            pnlCargaPrevia.Top = lblEncabezadoForma.Height + 1
            pnlCargaPrevia.Visible = False

            pnlSeleccionarImportarExportar.Left = 0
            pnlSeleccionarImportarExportar.Top = lblEncabezadoForma.Height + 1
            pnlSeleccionarImportarExportar.Visible = True

            ' The title is set before Limpiar, because Limpiar copies Me.Text into the header
            ' label.
            Me.Text = "Catálogo de Productos - Importar/Exportar"

            lclsProductos = New ModuloCatalogos.Productos(cn)
            lclsDepartamentos = New ModuloCatalogos.Departamentos(cn)
            lclsProveedor = New ModuloCatalogos.Proveedores(cn, 1)
            lclsProveedores = New ModuloCatalogos.Proveedores(cn, 2)
            ' The typed tables are created here and never replaced later. The grid bindings set up
            ' afterwards keep pointing at these same instances.
            ldtProductosIntegracion = New ProductosIntegracionDTDataTable
            ldtProductosIntegracionBase = New ProductosIntegracionBaseDTDataTable
            ' The preview table starts with no columns. The import routine recreates it on every
            ' call and gives it its shape from the file.
            ldtProductosPrevioIntegracion = New DataTable
            ldtProductosPrevioIntegracionCab = New DataTable
            ldtProveedoresListado = New ProveedoresListadoDTDataTable
            ldsConfiguracion = New ModuloCatalogos.ConfiguracionGeneralDS

            ' Limpiar clears the tables and resets the panels, so the form opens on the selection
            ' panel.
            Limpiar()
            lCodigoProveedor = 0
            ' The grids need the typed tables above, because the column indexes used for captions
            ' must already exist.
            Call referenciaGrid()
            Call referenciaGridBase()
            configuraCombo()
        Catch ex As Exception
            ' Any failure during setup is wrapped and rethrown, so the form is never returned
            ' half-built.
            Throw New Exception("Error al tratar de instanciar el formulario de Importación / exportacion Productos", ex)
        End Try

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Binds both product grids to the same integration table, so one refill updates both views.
    ''' Captions go by column position (0 to 17), so the typed table's column order must match these
    ''' indexes.
    ''' </summary>
    Private Sub referenciaGrid()

        Try
            ' The preview grid is read-only and cannot add rows.
            With grdCargaPrevia

                .DataSource = ldtProductosIntegracion
                .DataMember = ldtProductosIntegracion.TableName
                .AllowUpdate = False
                .AllowAddNew = False

                .Columns(0).Caption = "Código"
                .Splits(0).DisplayColumns(0).Width = 95
                .Columns(1).Caption = "Descripción"
                .Splits(0).DisplayColumns(1).Width = 200

                .Columns(2).Caption = "Aplica IVA"

                .Columns(3).Caption = "Costo"
                .Columns(3).NumberFormat = "##,###,##0.00"
                .Columns(4).Caption = "Precio Max. Público"
                .Columns(4).NumberFormat = "##,###,##0.00"
                .Columns(5).Caption = "Descto 1"
                .Columns(5).NumberFormat = "##,###,##0.00"
                .Columns(6).Caption = "Precio Venta"
                .Columns(6).NumberFormat = "##,###,##0.00"
                .Columns(7).Caption = "Margen P. Venta"
                .Columns(7).NumberFormat = "##,###,##0.00"
                .Columns(8).Caption = "Descto 2"
                .Columns(8).NumberFormat = "##,###,##0.00"
                .Columns(9).Caption = "Precio Especial"
                .Columns(9).NumberFormat = "##,###,##0.00"
                .Columns(10).Caption = "Margen P. Especial"
                .Columns(10).NumberFormat = "##,###,##0.00"
                .Columns(11).Caption = "Tipo Producto"
                .Columns(12).Caption = "Seguimiento"
                .Columns(13).Caption = "Activo"
                .Columns(14).Caption = "Departamento"
                .Columns(15).Caption = "Clave Mensaje"
                ' Column 17 is captioned before 16. Each index still receives its own caption, the
                ' same as in the second grid.
                .Columns(17).Caption = "Caducidad"
                .Columns(16).Caption = "Mensaje"
            End With

            ' The import grid blocks edits but does not set AllowAddNew, unlike the preview grid.
            With grdImportarProductos

                .DataSource = ldtProductosIntegracion
                .DataMember = ldtProductosIntegracion.TableName
                .AllowUpdate = False

                .Columns(0).Caption = "Código"
                .Splits(0).DisplayColumns(0).Width = 95
                .Columns(1).Caption = "Descripción"
                .Splits(0).DisplayColumns(1).Width = 200

                .Columns(2).Caption = "Aplica IVA"

                .Columns(3).Caption = "Costo"
                .Columns(3).NumberFormat = "##,###,##0.00"
                .Columns(4).Caption = "Precio Max. Público"
                .Columns(4).NumberFormat = "##,###,##0.00"
                .Columns(5).Caption = "Descto 1"
                .Columns(5).NumberFormat = "##,###,##0.00"
                .Columns(6).Caption = "Precio Venta"
                .Columns(6).NumberFormat = "##,###,##0.00"
                .Columns(7).Caption = "Margen P. Venta"
                .Columns(7).NumberFormat = "##,###,##0.00"
                .Columns(8).Caption = "Descto 2"
                .Columns(8).NumberFormat = "##,###,##0.00"
                .Columns(9).Caption = "Precio Especial"
                .Columns(9).NumberFormat = "##,###,##0.00"
                .Columns(10).Caption = "Margen P. Especial"
                .Columns(10).NumberFormat = "##,###,##0.00"
                .Columns(11).Caption = "Tipo Producto"
                .Columns(12).Caption = "Seguimiento"
                .Columns(13).Caption = "Activo"
                .Columns(14).Caption = "Departamento"
                .Columns(15).Caption = "Clave Mensaje"
                .Columns(16).Caption = "Mensaje"
                .Columns(17).Caption = "Caducidad"
                ' The status column is looked up by name and hidden from the user.
                .Splits(0).DisplayColumns("estatus").Visible = False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de referencia el grid", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the base-catalog grid. Its columns are shifted one place to the right of the
    ''' integration grid: column 0 has no caption and is 45 wide. That first column is the only one
    ''' left unlocked, so AllowUpdate = True lets the user edit just that column.
    ''' </summary>
    Private Sub referenciaGridBase()

        Try
            With grdImportarCatalogoBase

                .DataSource = ldtProductosIntegracionBase
                .DataMember = ldtProductosIntegracionBase.TableName
                .AllowUpdate = True
                .AllowAddNew = False

                .Columns(0).Caption = ""
                .Splits(0).DisplayColumns(0).Width = 45
                .Columns(1).Caption = "Código"
                .Splits(0).DisplayColumns(1).Width = 95
                .Splits(0).DisplayColumns(1).Locked = True
                .Columns(2).Caption = "Descripción"
                .Splits(0).DisplayColumns(2).Width = 200
                .Splits(0).DisplayColumns(2).Locked = True
                .Columns(3).Caption = "Aplica IVA"
                .Splits(0).DisplayColumns(3).Width = 70
                .Splits(0).DisplayColumns(3).Locked = True
                .Columns(4).Caption = "Costo"
                .Columns(4).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(4).Locked = True
                .Columns(5).Caption = "Precio Max. Público"
                .Columns(5).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(5).Locked = True
                .Columns(6).Caption = "Descto 1"
                .Columns(6).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(6).Locked = True
                .Columns(7).Caption = "Precio Venta"
                .Columns(7).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(7).Locked = True
                .Columns(8).Caption = "Margen P. Venta"
                .Columns(8).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(8).Locked = True
                .Columns(9).Caption = "Descto 2"
                .Columns(9).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(9).Locked = True
                .Columns(10).Caption = "Precio Especial"
                .Columns(10).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(10).Locked = True
                .Columns(11).Caption = "Margen P. Especial"
                .Columns(11).NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(11).Locked = True
                .Columns(12).Caption = "Tipo Producto"
                .Splits(0).DisplayColumns(12).Locked = True
                .Columns(13).Caption = "Seguimiento"
                .Splits(0).DisplayColumns(13).Locked = True
                .Columns(14).Caption = "Activo"
                .Splits(0).DisplayColumns(14).Locked = True
                .Columns(15).Caption = "Departamento"
                .Splits(0).DisplayColumns(15).Locked = True
                .Columns(16).Caption = "Clave Mensaje"
                .Splits(0).DisplayColumns(16).Locked = True
                .Columns(17).Caption = "Mensaje"
                .Splits(0).DisplayColumns(17).Locked = True
                .Columns(18).Caption = "Caducidad"
                .Splits(0).DisplayColumns(18).Locked = True
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de referencia el grid", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the department combo to the departments table. The stored value is the department code
    ''' and the shown text is the description. Rows appear once llenarCombos fills that table.
    ''' </summary>
    Private Sub configuraCombo()
        Dim lstrCampoCompartido As String
        Dim lstrCampoDescripcion As String
        Dim lstrCampoSucursales As String
        Dim lstrCampoModificar As String

        Try
            lstrCampoCompartido = lclsDepartamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
            lstrCampoDescripcion = lclsDepartamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
            lstrCampoSucursales = lclsDepartamentos.prDepartamentosDT.diasInventarioColumn.ColumnName
            lstrCampoModificar = lclsDepartamentos.prDepartamentosDT.ModificarColumn.ColumnName

            With cboSelDepartamento
                .DataSource = lclsDepartamentos.prDepartamentosDT
                .ValueMember = lstrCampoCompartido
                .DisplayMember = lstrCampoDescripcion
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False only when three things hold together: export by selection is chosen, the
    ''' department filter is checked, and the combo has no selected value. In every other
    ''' combination the data passes.
    ''' </summary>
    Private Function validaDatosExportar() As Boolean

        Try
            ' Verificación de datos
            If OptExportarSeleccion.Checked = True AndAlso (chkSelDepartamento.Checked = True And cboSelDepartamento.SelectedValue = Nothing) Then
                mostrarMensaje("Seleccione un departamento", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos para exportar", ex)
        End Try

    End Function

    ''' <summary>
    ''' Loads department data through the departments object that configuraCombo bound to the combo.
    ''' </summary>
    Private Sub llenarCombos()

        Try
            lclsDepartamentos.fillData()
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a workbook (archivoExcel True) or a text file into the preview table and bulk-copies
    ''' it to the SQL staging table. It then refills the integration table for the current
    ''' integration type. Returns True on success. When the path does not exist, nothing is read and
    ''' the function ends returning False. Format and load errors show a message and return False.
    ''' </summary>
    Private Function importarArchivoExcelTexto(ByVal ruta As String, ByVal archivoExcel As Boolean) As Boolean

        Dim lstrCadena As String
        Dim lstrRenglones() As String
        Dim lstrSeparadores() As String
        Dim ldrRow As DataRow
        Dim Consulta As OleDb.OleDbDataAdapter
        Dim Comando As OleDb.OleDbCommand
        Dim ConexionExcel As OleDb.OleDbConnection
        Dim lcnConexionSql As SqlClient.SqlConnection
        Dim lbulkCOpy As SqlClient.SqlBulkCopy

        Try

            ' A new table is created on each call, so columns and rows from an earlier import
            ' never carry over.
            ldtProductosPrevioIntegracion = New DataTable

            Me.Cursor = Cursors.WaitCursor

            If File.Exists(ruta) Then

                ' The ACE connection is created only for a workbook: the text path never opens it,
                ' and where there is no OLE DB provider creating it already fails.
                ConexionExcel = Nothing
                lcnConexionSql = Nothing
                ' These counters serve both branches: i for rows or columns, filas for the last
                ' row index, c for fields.
                Dim i, filas, c As Integer

                Try

                    If archivoExcel Then

                        ' Conexión al archivo
                        ConexionExcel = New OleDb.OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & ruta & ";Extended Properties=Excel 8.0;")
                        ' The sheet is always read from the tab named Hoja1. A workbook without
                        ' that tab makes the query fail, and the error is handled by the catch
                        ' below.
                        Comando = New OleDb.OleDbCommand("SELECT * FROM [Hoja1$];", ConexionExcel)
                        Consulta = New OleDb.OleDbDataAdapter
                        ConexionExcel.Open()

                        ' Asignación de datos a la tabla
                        Consulta.SelectCommand = Comando
                        Consulta.Fill(ldtProductosPrevioIntegracion)

                        ' The file must have exactly one column fewer than the integration table.
                        ' For example, a 19-column table needs an 18-column sheet, because the
                        ' table's last column has no counterpart in the file.
                        If (ldtProductosIntegracion.Columns.Count - 1) <> ldtProductosPrevioIntegracion.Columns.Count Then
                            mostrarMensaje("Formato de archivo no válido para importar. No tiene el mismo numero de columnas.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If

                        ' Obteniendo el número de filas
                        filas = ldtProductosPrevioIntegracion.Rows.Count - 1

                        For i = 0 To filas
                            ' Values in the first column that begin with an apostrophe lose every
                            ' apostrophe in the cell, not only the leading one. For example,
                            ' "'00123" becomes "00123".
                            If ldtProductosPrevioIntegracion.Rows(i).Item(0).ToString.StartsWith("'") Then
                                ldtProductosPrevioIntegracion.Rows(i).Item(0) = ldtProductosPrevioIntegracion.Rows(i).Item(0).ToString.Replace("'", "")
                            End If
                        Next

                    Else

                        lstrRenglones = File.ReadAllLines(ruta)

                        ' For text input the columns are copied by name from the integration
                        ' table, leaving out its last column. This gives the same count the Excel
                        ' check expects.
                        For i = 0 To ldtProductosIntegracion.Columns.Count - 2
                            ldtProductosPrevioIntegracion.Columns.Add(ldtProductosIntegracion.Columns(i).ColumnName)
                        Next

                        For Each lstrCadena In lstrRenglones

                            ' Each line is split on '|'. A blank line splits into a single field,
                            ' so it fails the count check like any malformed line.
                            lstrSeparadores = lstrCadena.Split("|"c)
                            ' The first line with the wrong number of fields stops the whole
                            ' import. Rows read before it are dropped and nothing is sent to the
                            ' server.
                            If lstrSeparadores.Length <> ldtProductosPrevioIntegracion.Columns.Count Then
                                mostrarMensaje("Formato de archivo no válido para importar. No tiene el mismo numero de columnas.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Return False
                            End If

                            ldrRow = ldtProductosPrevioIntegracion.NewRow()
                            ldrRow.BeginEdit()

                            For c = 0 To ldtProductosPrevioIntegracion.Columns.Count - 1
                                ldrRow(c) = lstrSeparadores(c)

                            Next
                            ldrRow.EndEdit()

                            ldtProductosPrevioIntegracion.Rows.Add(ldrRow)

                        Next

                        ' Rows are accepted as Unchanged before the bulk copy. Each row is still
                        ' written to the server.
                        ldtProductosPrevioIntegracion.AcceptChanges()

                    End If

                    ' Borrando
                    lclsProductos.borrarIntegracionProductos()

                    ' The bulk copy uses the shared connection from lcnConexion. The finally block
                    ' closes it afterwards, whatever its state was on entry.
                    lcnConexionSql = lcnConexion.Conection
                    lbulkCOpy = New SqlClient.SqlBulkCopy(lcnConexionSql)
                    ' Rows go to the server in batches of 100. For example, 250 rows are sent as
                    ' 100, 100 and 50.
                    lbulkCOpy.BatchSize = 100
                    lbulkCOpy.DestinationTableName = "catProductosIntegracionTemp"
                    If lcnConexionSql.State = ConnectionState.Closed Then lcnConexionSql.Open()

                    ' No column mappings are set, so SqlBulkCopy matches columns by position. The
                    ' file's column order must therefore match the staging table.
                    lbulkCOpy.WriteToServer(ldtProductosPrevioIntegracion)

                    ' Limpiando la tabla
                    ldtProductosPrevioIntegracion.Rows.Clear()

                Catch ex As Exception
                    ' Si ha ocurrido un error
                    mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False
                Finally
                    ' Each connection is closed only if it was created and is not already closed.
                    ' On the text path the Excel connection stays Nothing.
                    If ConexionExcel IsNot Nothing AndAlso ConexionExcel.State <> ConnectionState.Closed Then ConexionExcel.Close()
                    If lcnConexionSql IsNot Nothing AndAlso lcnConexionSql.State <> ConnectionState.Closed Then lcnConexionSql.Close()
                End Try

                ' Limpiando la tabla
                ldtProductosIntegracion.Rows.Clear()

                'mostrando el resultado en grilla
                Select Case lTipoIntegracion
                    ' lTipoIntegracion picks which loader refills the table. Any other value
                    ' leaves it empty, and the function still returns True.
                    Case UtipoIntegracion.actualizacion
                        lclsProductos.fillDataCatalogoProductosCargaPreviaActualizacion(ldtProductosIntegracion)
                    Case UtipoIntegracion.insercion
                        lclsProductos.fillDataCatalogoProductosCargaPreviaInsercion(ldtProductosIntegracion)
                End Select

                Return True

            End If

        Catch ex As Exception
            ' Unexpected errors show the full exception text. The function then returns its
            ' default value, False.
            mostrarMensaje(ex.ToString, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        Finally
            ' The wait cursor is always restored, including on the early returns inside the inner
            ' block.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Resets the form to its starting state: both typed tables emptied, only the selection panel
    ''' visible, the three action buttons enabled, the provider group hidden and the provider code
    ''' set to zero. The header label goes back to the form title.
    ''' </summary>
    Private Sub Limpiar()

        Try

            With ldtProductosIntegracion
                ldtProductosIntegracion.Rows.Clear()
            End With


            With ldtProductosIntegracionBase
                ldtProductosIntegracionBase.Rows.Clear()
            End With

            lblEncabezadoForma.Text = Me.Text

            pnlCargaPrevia.Visible = False
            pnlImportarProductos.Visible = False
            pnlExportarCatalogo.Visible = False
            pnlImportarCatalogoBase.Visible = False
            pnlSeleccionarImportarExportar.Visible = True

            btnImpArchivo.Enabled = True
            btnImpCatalogoCompartido.Enabled = True
            btnExportarCatalogo.Enabled = True

            gpoProveedor.Visible = False
            lCodigoProveedor = 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de Limpiar la pantalla", ex)
        End Try

    End Sub

    Private Function integracionProductos() As Boolean

        Dim ldtDatosPorValidar() As ProductosIntegracionDTRow
        Dim lintCiclo As Integer

        Try

            ' Picks the integration rows whose status column holds an empty string.
            ldtDatosPorValidar = ldtProductosIntegracion.Select(ldtProductosIntegracion.estatusColumn.ColumnName & "=''")

            For lintCiclo = 0 To ldtDatosPorValidar.Length - 1

            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de integrar el archivo de excel de productos", ex)
        End Try

    End Function

    ''' <summary>
    ''' Shows only the preview panel and sets the header by integration type. A type other than
    ''' update or insert leaves the header unchanged.
    ''' </summary>
    Private Sub mostrarPanelCargaPrevia(ByVal tipo As UtipoIntegracion)
        Try
            pnlSeleccionarImportarExportar.Visible = False
            pnlCargaPrevia.Visible = True
            pnlExportarCatalogo.Visible = False
            pnlImportarProductos.Visible = False
            pnlImportarCatalogoBase.Visible = False
            Select Case tipo
                Case UtipoIntegracion.actualizacion
                    lblEncabezadoForma.Text = "Catálogo de Productos - Previo Actualizar"
                Case UtipoIntegracion.insercion
                    lblEncabezadoForma.Text = "Catálogo de Productos - Previo Integrar"
            End Select
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel Carga Previa", ex)
        End Try
    End Sub

#End Region

End Class
