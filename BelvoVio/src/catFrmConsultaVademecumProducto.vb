' A read-only form that shows one vademecum product. The constructor stores the product, and the
' Load handler copies its fields into text boxes, splits the indications and contraindications
' into two lists, and renders the pharmaceutical form as HTML in a web browser control. The key
' handlers close the form on Escape and block edits to the text boxes. Every handler rethrows any
' error as a plain Exception whose message is the original's full ToString text.
Imports ModuloCatalogos
Public Class catFrmConsultaVademecumProducto
    ''' <summary>
    ''' Set only by the constructor and read by the Load handler, so it must not be Nothing by the
    ''' time the form is shown.
    ''' </summary>
    Private lproducto As VademecumProducto
    Public Sub New(ByVal producto As VademecumProducto)

        Try

            InitializeComponent()

            ' This is stored before Load runs, and Load reads it without checking for Nothing.
            Me.lproducto = producto

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#Region "Eventos"

    Private Sub catFrmConsultaVademecumProducto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            With lproducto
                txtDivision.Text = .prDivision
                txtMarca.Text = .prDescripcion
                txtPresentacion.Text = .prPresentacion
                txtLaboratorio.Text = .prLaboratorio
                txtPropaganda.Text = .prPropaganda
                txtRegistro.Text = .prRegistro
                txtClasificacionSSA.Text = .prClasificacion

                txtFechaAct.Text = .prFechaActualizacion

                Dim delimitador() As Char = {";"c}
                ' Entries are separated by semicolons and trimmed, so "Dolor; fiebre" adds "Dolor"
                ' and "fiebre". An empty string adds one blank item, and a Nothing value throws.
                For Each ind As String In .prIndicaciones.Split(delimitador)
                    lstIndicaciones.Items.Add(ind.Trim)
                Next

                For Each ctra As String In .prContraindicaciones.Split(delimitador)
                    lstContraIndicaciones.Items.Add(ctra.Trim)
                Next

                'Limpiando forma farmaceutica y formulacion
                wbFormaFarmaceutica.Navigate("about:blank")
                ' Navigate is asynchronous, so Document can still be Nothing here, and the write
                ' is guarded.
                If wbFormaFarmaceutica.Document IsNot Nothing Then
                    wbFormaFarmaceutica.Document.Write(String.Empty)
                End If

                'Cargando forma farmaceutica y formulación
                Dim FormatoFormaFarmaceutica As New System.Text.StringBuilder()
                ' This builds a fixed page header that shows paragraphs in uppercase at 12px. The
                ' product text is then placed straight into the body.
                FormatoFormaFarmaceutica.AppendLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.1//EN"" ""http://www.w3.org/TR/xhtml11/DTD/xhtml11.dtd"">")
                FormatoFormaFarmaceutica.AppendLine("<html xmlns=""http://www.w3.org/1999/xhtml"" >")
                FormatoFormaFarmaceutica.AppendLine("<head> <title>Formula Farmaceutica</title>")
                FormatoFormaFarmaceutica.AppendLine("<basefont face=""Segoe UI"">")
                FormatoFormaFarmaceutica.AppendLine("<style> p {text-transform: uppercase; font-size:12px;}")
                FormatoFormaFarmaceutica.AppendLine("</style></head>")
                FormatoFormaFarmaceutica.AppendLine("<body leftmargin=""0px"" topmargin=""0px"" marginwidth=""0px"" border=""10px Solid Red"" marginheight=""0px"">")
                ' Stored text arrives HTML-escaped and is unescaped here so it renders as markup,
                ' e.g. "&lt;b&gt;10 mg&lt;/b&gt;" becomes "<b>10 mg</b>". A Nothing value throws
                ' and the load fails.
                Dim htmlFormaFarmaceutica As String = FormatoFormaFarmaceutica.ToString & vbCr & .prFormaFarmaceutica.Replace("&gt;", ">").Replace("&lt;", "<").Replace("&amp;nbsp;", " ")
                ' The closing tags are added after the product text to finish the page.
                htmlFormaFarmaceutica &= "</body>" & vbCr & "</html>"
                wbFormaFarmaceutica.DocumentText = htmlFormaFarmaceutica

            End With

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Escape anywhere the form receives the key closes it.
    ''' </summary>
    Private Sub catFrmConsultaVademecumProducto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This single handler serves all eight text boxes. The Delete key raises no KeyPress event, so
    ''' it has to be cancelled here.
    ''' </summary>
    Private Sub txtMarca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtPropaganda.KeyDown, txtDivision.KeyDown, txtPresentacion.KeyDown, txtMarca.KeyDown, txtLaboratorio.KeyDown, _
        txtRegistro.KeyDown, txtClasificacionSSA.KeyDown, txtFechaAct.KeyDown

        Try
            If e.KeyCode = Keys.Delete Then
                e.Handled = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub txtMarca_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        txtPropaganda.KeyPress, txtDivision.KeyPress, txtPresentacion.KeyPress, txtMarca.KeyPress, txtLaboratorio.KeyPress, _
        txtRegistro.KeyPress, txtClasificacionSSA.KeyPress, txtFechaAct.KeyPress

        Try
            ' Every typed character, including Backspace, is discarded, so the boxes can't be
            ' edited from the keyboard.
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub
#End Region

End Class
