' Sustituto (stand-in) de CrystalDecisions.Windows.Forms.CrystalReportViewer: muestra los textos
' del reporte y sus tablas en una rejilla (una tabla a la vez, elegida en la barra), imprime el texto
' del reporte en la impresora que se elija y lo exporta a PDF o a texto.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly barra As New ToolStrip
        Private ReadOnly btnImprimir As New ToolStripButton("Imprimir")
        Private ReadOnly btnExportar As New ToolStripButton("Exportar")
        Private ReadOnly cboTabla As New ToolStripComboBox
        Private ReadOnly txtTextos As New TextBox
        Private ReadOnly grdDatos As New DataGridView
        Private mReporte As ReportDocument
        Private mSource As Object

        'Lineas pendientes de la impresion en curso.
        Private mLineasImpresion As List(Of String)
        Private mLineaActual As Integer

        Public Sub New()
            txtTextos.Multiline = True
            txtTextos.ReadOnly = True
            txtTextos.ScrollBars = ScrollBars.Vertical
            txtTextos.Dock = DockStyle.Top
            txtTextos.Height = 70

            grdDatos.Dock = DockStyle.Fill
            grdDatos.ReadOnly = True
            grdDatos.AllowUserToAddRows = False
            grdDatos.AllowUserToDeleteRows = False

            cboTabla.DropDownStyle = ComboBoxStyle.DropDownList
            barra.Items.AddRange(New ToolStripItem() {btnImprimir, btnExportar, cboTabla})
            barra.Dock = DockStyle.Top

            Controls.Add(grdDatos)
            Controls.Add(txtTextos)
            Controls.Add(barra)

            AddHandler btnImprimir.Click, Sub() PrintReport()
            AddHandler btnExportar.Click, Sub() ExportReport()
            AddHandler cboTabla.SelectedIndexChanged, AddressOf MostrarTabla
        End Sub

        Public Property ActiveViewIndex() As Integer
        Public Property SelectionFormula() As String = ""
        Public Property ViewTimeSelectionFormula() As String = ""

        'Este visor no tiene arbol de grupos, boton de actualizar ni menu de acercamiento.
        Public Property DisplayGroupTree() As Boolean
        Public Property ShowGroupTreeButton() As Boolean
        Public Property ShowRefreshButton() As Boolean
        Public Property ShowZoomButton() As Boolean

        Public Property ShowExportButton() As Boolean
            Get
                Return btnExportar.Visible
            End Get
            Set(ByVal value As Boolean)
                btnExportar.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' El reporte (ReportDocument) que se muestra.
        ''' </summary>
        Public Property ReportSource() As Object
            Get
                Return mSource
            End Get
            Set(ByVal value As Object)
                mSource = value
                mReporte = TryCast(value, ReportDocument)
                Mostrar()
            End Set
        End Property

        Private Sub Mostrar()
            cboTabla.Items.Clear()
            grdDatos.DataSource = Nothing
            txtTextos.Text = ""
            If mReporte Is Nothing Then Return

            txtTextos.Text = String.Join(vbCrLf, mReporte.ReportDefinition.ReportObjects.Lista.OfType(Of TextObject) _
                .Where(Function(t) Not t.ObjectFormat.EnableSuppress AndAlso Not String.IsNullOrEmpty(t.Text)).Select(Function(t) t.Text))
            For Each tabla As Table In mReporte.Database.Tables.Lista
                If tabla.Datos IsNot Nothing Then cboTabla.Items.Add(tabla.Name)
            Next
            If cboTabla.Items.Count > 0 Then cboTabla.SelectedIndex = 0
            cboTabla.Visible = cboTabla.Items.Count > 1
        End Sub

        Private Sub MostrarTabla(ByVal sender As Object, ByVal e As EventArgs)
            grdDatos.DataSource = mReporte.Database.Tables(CStr(cboTabla.SelectedItem)).Datos
        End Sub

        'Acercamiento en porcentaje sobre la letra del visor.
        Public Sub Zoom(ByVal ZoomLevel As Integer)
            grdDatos.Font = New Font(Font.FontFamily, Font.Size * ZoomLevel / 100.0F)
        End Sub

        ''' <summary>
        ''' Imprime el texto del reporte en la impresora elegida en el dialogo de impresion.
        ''' </summary>
        Public Sub PrintReport()
            If mReporte Is Nothing Then Return
            Using dlg As New PrintDialog, documento As New PrintDocument
                documento.DocumentName = mReporte.Name
                documento.DefaultPageSettings.Landscape = (mReporte.PrintOptions.PaperOrientation = PaperOrientation.Landscape)
                AddHandler documento.PrintPage, AddressOf ImprimirPagina
                dlg.Document = documento
                If dlg.ShowDialog() = DialogResult.OK Then
                    mLineasImpresion = Nothing
                    mLineaActual = 0
                    documento.Print()
                End If
            End Using
        End Sub

        Private Sub ImprimirPagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Using letra As New Font(FontFamily.GenericMonospace, 8)
                'En puntos: Mono pone y mide el texto de la impresora en puntos aunque la unidad sea otra;
                'los margenes vienen en centesimas de pulgada.
                e.Graphics.PageUnit = GraphicsUnit.Point
                Dim margen As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
                'Las lineas, partidas al ancho de la hoja (los caracteres que caben entre sus margenes).
                If mLineasImpresion Is Nothing Then
                    mLineasImpresion = mReporte.Lineas(CInt(Math.Floor(margen.Width * 100 / e.Graphics.MeasureString(New String("0"c, 100), letra).Width)))
                End If
                Dim y As Single = margen.Top
                While mLineaActual < mLineasImpresion.Count AndAlso y + letra.GetHeight(e.Graphics) <= margen.Bottom
                    e.Graphics.DrawString(mLineasImpresion(mLineaActual), letra, Brushes.Black, margen.Left, y)
                    y += letra.GetHeight(e.Graphics)
                    mLineaActual += 1
                End While
            End Using
            e.HasMorePages = mLineaActual < mLineasImpresion.Count
        End Sub

        ''' <summary>
        ''' Pide el archivo destino y exporta el reporte a PDF o a texto.
        ''' </summary>
        Public Sub ExportReport()
            If mReporte Is Nothing Then Return
            Using dlg As New SaveFileDialog
                dlg.Filter = "Documento PDF (*.pdf)|*.pdf|Texto (*.txt)|*.txt"
                dlg.FileName = mReporte.Name
                If dlg.ShowDialog() = DialogResult.OK Then
                    mReporte.ExportOptions.ExportFormatType = If(dlg.FilterIndex = 2, ExportFormatType.Text, ExportFormatType.PortableDocFormat)
                    mReporte.ExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    mReporte.ExportOptions.DestinationOptions = New DiskFileDestinationOptions With {.DiskFileName = dlg.FileName}
                    mReporte.Export()
                End If
            End Using
        End Sub

    End Class

End Namespace
