''' <summary>
''' Modal quick-lookup form. The constructor copies the caller's DataTable twice and builds one
''' configuration row per column. Callers may then adjust columns with sbConfigurarColumna, and
''' fnConsultar removes unwanted columns, sizes the grid and form to the data, and shows the dialog.
''' Choosing a row by double-click or Enter builds a filter from that row's primary-key values.
''' After the dialog closes, fnConsultar uses the filter to select the matching rows from the
''' untouched copy. Escape, or closing without a choice, returns Nothing.
''' </summary>
Public Class genConsultaRapida

    ''' <summary>
    ''' mdtConsulta is the working copy that fnConsultar strips of columns and binds to the grid.
    ''' mdtConsulta_Original keeps every column, so the rows handed back to the caller are complete.
    ''' </summary>
    Private mdtConsulta, mdtConsulta_Original As DataTable
    ''' <summary>
    ''' Holds one row per query column, found by NombreColumna, with caption, inclusion, visibility,
    ''' alignment, sizing and key flag; fnConsultar reads it to lay out the grid.
    ''' </summary>
    Private mdsConfigConsulta As dsGenConConsultaRapida.dtConfigConsultaDataTable
    ''' <summary>
    ''' mstrCadena holds the Select expression built from the chosen row; if it is still empty after
    ''' the dialog closes, nothing was chosen.
    ''' </summary>
    Private mstrCaptionFrm, mstrCadena As String
    ''' <summary>
    ''' Stays None as set in the constructor, and fnConsultar applies it to the grid's
    ''' AllowRowSizing.
    ''' </summary>
    Private mrseGridResizableRens As C1.Win.C1TrueDBGrid.RowSizingEnum
    Private mblnGridResizableCols As Boolean
    Private Const mcNoMaxRengGrid As Byte = 20    'Debe ser mayor que 10


    Public Sub New(ByRef dt As DataTable, ByVal sCaptionFrm As String, ByVal bAllFieldsAddToGrid As Boolean, ByVal bAllFieldsSizables As Boolean)
        MyBase.New()
        Try

            'Se requiere para el Diseñador Windows Forms
            InitializeComponent()

            'Se instancia un datatable de configuraciones para la consulta
            mdsConfigConsulta = New dsGenConConsultaRapida.dtConfigConsultaDataTable
            'Se inicializan los datatables a utilizar
            mdtConsulta = New DataTable
            mdtConsulta_Original = New DataTable
            ' Copy brings over both the schema, including the primary key, and the rows, so
            ' removing columns from mdtConsulta later leaves the caller's table and
            ' mdtConsulta_Original intact.
            mdtConsulta = dt.Copy
            mdtConsulta_Original = dt.Copy
            mrseGridResizableRens = C1.Win.C1TrueDBGrid.RowSizingEnum.None

            'Se recorren las columnas del datatable de la consulta con el objetivo de llenar 
            'el datatable de configuraciones
            For Each dc As DataColumn In mdtConsulta.Columns
                Dim fila As dsGenConConsultaRapida.dtConfigConsultaRow = mdsConfigConsulta.NewdtConfigConsultaRow
                With fila
                    .NombreColumna = dc.ColumnName
                    .CaptionGrid = dc.ColumnName
                    .AllowAddToGrid = bAllFieldsAddToGrid
                    ' Visibility follows inclusion, so a column left out of the grid starts
                    ' hidden; bAllFieldsSizables affects only AllowSizable.
                    .AllowVisible = bAllFieldsAddToGrid
                    .AllowKey = False
                    .AlinHorizontal = 0
                    .AlinVertical = 0
                    .AllowSizable = bAllFieldsSizables
                    .NumberFormat = ""
                End With
                mdsConfigConsulta.AdddtConfigConsultaRow(fila)
            Next dc
            mdsConfigConsulta.AcceptChanges()
            'Se configuran las columnas "llave" del mdt consulta
            For Each cl As DataColumn In mdtConsulta.PrimaryKey
                mdsConfigConsulta.FindByNombreColumna(cl.ColumnName).AllowKey = True
            Next cl
            mstrCaptionFrm = sCaptionFrm
            mstrCadena = ""

        Catch ex As Exception
            ' Any failure, for example dt being Nothing, is rethrown with the original exception
            ' kept as InnerException.
            Throw New Exception("Error al tratar de instanciar la forma de consulta rapida.", ex)
        End Try
    End Sub

    Private Sub GrdDetalles_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdDetalles.DoubleClick
        ' Takes the grid's current row as the choice; closing the form then ends the ShowDialog
        ' call in fnConsultar.
        sbGeneraCadenaBusqueda()
        Me.Close()
    End Sub
    Private Sub GrdDetalles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdDetalles.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                sbGeneraCadenaBusqueda()
                Me.Close()
            ' Escape closes without building a filter, so mstrCadena keeps its previous value
            ' (empty on first use) and fnConsultar returns Nothing.
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub GrdDetalles_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdDetalles.FilterChange
        Try
            Dim clFiltrosTDBG As New Torvavan.TI.CalleRo.ManejoTDBG
            ' Filtering is handed to ManejoTDBG, which receives the grid that raised the event and
            ' the bound working table.
            clFiltrosTDBG.PP_FiltrarGridsPorTextCaptura(sender, mdtConsulta)

        Catch ex As Exception
            Throw New Exception("Error al tratar de filtrar la infromación del grid de consultas.", ex)
        End Try
    End Sub

    Public WriteOnly Property prBackColorAlternateRow() As Color
        Set(ByVal Value As Color)
            ' Colours even rows only, which gives alternating row colours; set it before
            ' fnConsultar shows the form.
            GrdDetalles.EvenRowStyle.BackColor = Value
        End Set
    End Property

    Friend Sub sbConfigurarColumna(ByVal sNombreColumna As String, ByVal sCaptionGrid As String, ByVal bAgregarAGrid As Boolean, ByVal bVisible As Boolean)
        ' With no alignment given, General and Center are passed as the horizontal and vertical alignments.
        sbConfigurarColumna(sNombreColumna, sCaptionGrid, bAgregarAGrid, bVisible, C1.Win.C1TrueDBGrid.AlignHorzEnum.General, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)
    End Sub
    Friend Sub sbConfigurarColumna(ByVal sNombreColumna As String, ByVal sCaptionGrid As String, ByVal bAgregarAGrid As Boolean, ByVal bVisible As Boolean, ByVal AlinHorizontal As C1.Win.C1TrueDBGrid.AlignHorzEnum)
        ' Vertical alignment defaults to Center when only the horizontal alignment is given.
        sbConfigurarColumna(sNombreColumna, sCaptionGrid, bAgregarAGrid, bVisible, AlinHorizontal, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)
    End Sub
    ''' <summary>
    ''' Call this before fnConsultar, which reads the configuration. An unknown column name makes
    ''' FindByNombreColumna return Nothing, and the failure surfaces as the wrapped exception.
    ''' </summary>
    Friend Sub sbConfigurarColumna(ByVal sNombreColumna As String, ByVal sCaptionGrid As String, ByVal bAgregarAGrid As Boolean, ByVal bVisible As Boolean, ByVal AlinHorizontal As C1.Win.C1TrueDBGrid.AlignHorzEnum, ByVal AlinVertical As C1.Win.C1TrueDBGrid.AlignVertEnum)
        Try
            Dim fila As dsGenConConsultaRapida.dtConfigConsultaRow = mdsConfigConsulta.FindByNombreColumna(sNombreColumna)
            With fila
                .CaptionGrid = sCaptionGrid
                ' Key columns are always kept in the grid because the filter is read from grid
                ' cells, so bAgregarAGrid is ignored for them.
                .AllowAddToGrid = IIf(.AllowKey = True, True, bAgregarAGrid)
                ' A column left out of the grid is forced invisible, whatever bVisible says.
                .AllowVisible = IIf(bAgregarAGrid = False, False, bVisible)
                .AlinHorizontal = CInt(AlinHorizontal)
                .AlinVertical = CInt(AlinVertical)
                .EndEdit()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar las columnas de la consulta rapida", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks until the user closes the dialog. It returns the rows of the full copy that match the
    ''' chosen key values, or Nothing when the table is empty or no row was chosen.
    ''' </summary>
    Friend Function fnConsultar() As DataRow()
        Try
            Dim dblAlturaRengGrid As Double
            Dim stAnchoGrid As Short = 0, iIndCol As Short = 0
            If mdtConsulta.Rows.Count > 0 Then
                Dim fila As dsGenConConsultaRapida.dtConfigConsultaRow
                'Se localizan las columnas a mostrar en el grid y a filtrar
                For Each fila In mdsConfigConsulta
                    ' A key column excluded by configuration is kept in the grid but hidden, so
                    ' its value is still there for the filter.
                    If fila.AllowKey Then
                        If Not fila.AllowAddToGrid Then
                            fila.AllowVisible = False
                            fila.AllowAddToGrid = True
                        End If
                    Else    'Si no es llave primaria
                        If Not fila.AllowAddToGrid Then
                            ' Removes the column only from the working copy, before binding, so
                            ' the grid gets no column for it while mdtConsulta_Original still has
                            ' it.
                            mdtConsulta.Columns.Remove(fila.NombreColumna)
                        End If
                    End If
                Next fila
                'Se inicia la configuración del grid
                With GrdDetalles
                    .DataSource = mdtConsulta
                    ' Rows get taller as the count drops. For 3 rows the height is 25 each, so the
                    ' grid grows by 75; for 30 rows growth is capped at 20 × 16.29 = 325.8.
                    If mdtConsulta.Rows.Count = 1 Then
                        dblAlturaRengGrid = 40
                    ElseIf mdtConsulta.Rows.Count = 2 Then
                        dblAlturaRengGrid = 30
                    ElseIf mdtConsulta.Rows.Count = 3 Then
                        dblAlturaRengGrid = 25
                    ElseIf mdtConsulta.Rows.Count <= 5 Then
                        dblAlturaRengGrid = 17.5
                    ElseIf mdtConsulta.Rows.Count <= 10 Then
                        dblAlturaRengGrid = 16.5
                    ElseIf mdtConsulta.Rows.Count <= 15 Then
                        dblAlturaRengGrid = 16.44
                    ElseIf mdtConsulta.Rows.Count <= 20 Then
                        dblAlturaRengGrid = 16.44
                    ElseIf mdtConsulta.Rows.Count > 20 Then
                        dblAlturaRengGrid = 16.29
                    End If
                    If mdtConsulta.Rows.Count <= 20 Then
                        .Height += mdtConsulta.Rows.Count * dblAlturaRengGrid
                    Else
                        .Height += 20 * dblAlturaRengGrid
                    End If
                    ' Each grid column's DataField leads back to its configuration row. Every cell
                    ' is locked, so the grid is read-only.
                    For iIndCol = 0 To .Columns.Count - 1
                        fila = mdsConfigConsulta.FindByNombreColumna(.Columns(iIndCol).DataField)
                        .Columns(iIndCol).Caption = fila.CaptionGrid
                        .Splits(0).DisplayColumns.Item(iIndCol).Visible = fila.AllowVisible
                        .Splits(0).DisplayColumns.Item(iIndCol).Locked = True
                        .Splits.Item(0).DisplayColumns(iIndCol).AutoSize()
                        ' Auto-sized widths are capped at 250. With visible widths of 300, 120 and
                        ' 80 the total is 250+120+80 = 450, giving a grid 495 wide and a form 503
                        ' wide.
                        If .Splits.Item(0).DisplayColumns(iIndCol).Width > 250 Then
                            stAnchoGrid += 250
                            .Splits(0).DisplayColumns.Item(iIndCol).Width = 250
                        ElseIf .Splits.Item(0).DisplayColumns(iIndCol).Visible Then
                            stAnchoGrid += GrdDetalles.Splits(0).DisplayColumns.Item(iIndCol).Width
                        End If
                        .Splits(0).DisplayColumns.Item(iIndCol).Style.HorizontalAlignment = CType(fila.AlinHorizontal, C1.Win.C1TrueDBGrid.AlignHorzEnum)
                        .Splits(0).DisplayColumns.Item(iIndCol).Style.VerticalAlignment = CType(fila.AlinVertical, C1.Win.C1TrueDBGrid.AlignVertEnum)
                        .Splits(0).DisplayColumns.Item(iIndCol).AllowSizing = fila.AllowSizable
                    Next iIndCol    'Se encontró la columna a mostrar en el grid
                    ' Capping the total at 750 keeps the grid at most 795 wide and the form at
                    ' most 803 wide.
                    If stAnchoGrid >= 750 Then stAnchoGrid = 750
                    .AllowRowSizing = mrseGridResizableRens            'Se permite manipular los renglones del grid
                    .Width = stAnchoGrid + 45
                    Me.Width = .Width + 8
                    ' The form height adds the horizontal scroll bar's height only when that bar
                    ' is shown.
                    Me.Height = .Location.Y + .Height + 30 + IIf(.HScrollBar.Visible, .HScrollBar.Height, 0)
                End With

                'Se muestra el grid de consulta y se espera al seleccionado del usuario
                Me.Activate()
                Me.Text = mstrCaptionFrm
                ' Returns only when a grid handler closes the form; mstrCadena has been filled by
                ' then if a row was chosen.
                Me.ShowDialog()
                If mstrCadena.Length > 0 Then
                    ' The filter runs against the original copy, so the returned rows carry every
                    ' column, including those removed from the grid.
                    Return mdtConsulta_Original.Select(mstrCadena)
                Else
                    Return Nothing
                End If
            Else
                'Si no hay renglones en el Datatable que se mandó como parámetro en lugar de mostrar el grid le llega el mensaje al usuario
                MessageBox.Show("No se encontró información", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return Nothing
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar la pantalla de consulta", ex)
        End Try
    End Function

    Private Sub sbGeneraCadenaBusqueda()
        ' Cleared first so that a repeated choice does not append to an earlier filter.
        mstrCadena = ""
        Dim fila As dsGenConConsultaRapida.dtConfigConsultaRow
        ' AllowKey is Boolean, so "= True" selects the key columns. With keys Id and Linea this
        ' builds, for example, "Id = 5 AND Linea = 2".
        For Each fila In mdsConfigConsulta.Select(mdsConfigConsulta.AllowKeyColumn.ColumnName & " = True")
            With GrdDetalles
                mstrCadena += IIf(mstrCadena.Length > 0, " AND ", "") & fila.NombreColumna & fnValorFiltro(.Item(.Row, fila.NombreColumna))
            End With
        Next fila
    End Sub

    ''' <summary>
    ''' Turns one cell value into the operator-and-literal part of a DataTable.Select expression.
    ''' </summary>
    Private Function fnValorFiltro(ByVal valor As Object) As String
        ' Null cells need IS NULL because "= NULL" would not match them.
        If valor Is Nothing OrElse IsDBNull(valor) Then Return " IS NULL"
        If TypeOf valor Is String OrElse TypeOf valor Is Char OrElse TypeOf valor Is Guid Then
            ' Text is quoted with embedded quotes doubled, so O'Hara becomes " = 'O''Hara'".
            Return " = '" & valor.ToString().Replace("'", "''") & "'"
        End If
        If TypeOf valor Is Date Then
            ' Dates use the #MM/dd/yyyy HH:mm:ss# literal with the invariant culture, which Select
            ' parses no matter what the current culture is.
            Return " = #" & CDate(valor).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
        End If
        ' Numbers and booleans are formatted with the invariant culture, so 3.5 gives " = 3.5"
        ' even where the local decimal separator is a comma.
        Return " = " & Convert.ToString(valor, System.Globalization.CultureInfo.InvariantCulture)
    End Function

End Class
