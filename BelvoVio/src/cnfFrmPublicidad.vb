Imports System.Math
Imports Torvavan.ConexionSQL
Imports System.IO
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports ModuloCatalogos

''' <summary>
''' Advertising window that rotates pictures on one timer and scrolls text messages on another. The
''' picture names and banner messages come through ConfiguracionesEspeciales, and each picture's
''' display time and optional end date are read from its stored name.
''' </summary>
Public Class cnfFrmPublicidad
    Inherits BelvoVio.cnfFrmBase

    Private lConexionBD As Conexion
    Private lClsConfigEsp As ConfiguracionesEspeciales

    ''' <summary>
    ''' 1-based start position within lMensajeBanner for the next banner frame; it advances by two
    ''' characters per tick and resets to 1 when a message has scrolled out.
    ''' </summary>
    Private lCicloBanner As Integer
    Private lMensajeBanner As String = ""
    ''' <summary>
    ''' Rows of banner messages; column 0 holds the text, and lSiguienteMensajeBanner indexes the
    ''' row currently scrolling.
    ''' </summary>
    Private lDTMensajesBanner As New DataTable
    Private lSiguienteMensajeBanner As Integer = 0
    ''' <summary>
    ''' Index into ldtNombreImagenes of the next picture to try; ObtenerImagen advances it and
    ''' reloads the name list once it reaches the row count.
    ''' </summary>
    Private ContadorRecorrido As Integer = 0

    ''' <summary>
    ''' Padding on both sides of a message, so it enters as blanks from the right and leaves as
    ''' blanks before the next one starts.
    ''' </summary>
    Const LONG_MensajeBanner As Integer = 50

    Private ldtNombreImagenes As New DataTable
    ''' <summary>
    ''' Reused buffer for the picture bytes fetched for one name; only row 0's "foto" column is
    ''' read.
    ''' </summary>
    Private dt As New DataTable

    Dim FrmOpciones As BelvoVio.cnfFrmOpcionesGenerales

    Public Sub New(ByVal cn As Conexion)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        lConexionBD = cn
        lClsConfigEsp = New ConfiguracionesEspeciales(cn)
        FrmOpciones = New BelvoVio.cnfFrmOpcionesGenerales(cn, lClsConfiguracionGeneral)
        lblEncabezadoForma.Visible = False

        'Se agrega el intervalo de tiempo:
        timRecorreImagenes.Interval = 15000

        'Se obtiene el nombre de las imagenes:
        traeNombreImagenes()
        ' The name list is loaded and the first picture shown before Load runs, so the picture box
        ' has content when the form first appears. The 15-second interval is only a default that
        ' ObtenerImagen may override per picture.
        RecorrerImagenes()

    End Sub

    Private Sub cnfFrmPublicidad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try


            Me.Height = 625
            Me.Width = 465

            lblMensajeBanner.Text = ""

            Me.Top = 0
            Me.Left = 880

            btnCerrar.Visible = False

            lblMensajeBanner.Height = 34
            picPublicidad.Height = Me.Height
            picPublicidad.Width = Me.Width

            Dim lWithMaximo As Integer = 670
            Dim lHeigthMaximo As Integer
            Dim lWidthMaximo As Integer

            lWidthMaximo = Screen.PrimaryScreen.Bounds.Width
            lHeigthMaximo = Screen.PrimaryScreen.Bounds.Height

            Dim clsResizeForm As New ProyectoBase.clsResizeForm()
            timMensajesBanner.Enabled = True
            lCicloBanner = 1

            Dim lClsConfiguracionesEspeciales As New ConfiguracionesEspeciales(lConexionBD)

            ' Clearing first keeps rows from an earlier fill out of the table.
            lDTMensajesBanner.Clear()
            lClsConfiguracionesEspeciales.TraeMensajes(lDTMensajesBanner)

            ' With no rows, lMensajeBanner stays empty and every banner tick returns at once. A
            ' message "Hola" becomes 50+4+50=104 characters; the 500-character cap limits the
            ' padded length.
            If lDTMensajesBanner.Rows.Count > 0 Then
                lMensajeBanner = _
                   Strings.Left(StrDup(LONG_MensajeBanner, " ") & lDTMensajesBanner.Rows(lSiguienteMensajeBanner).Item(0).ToString.Trim & StrDup(LONG_MensajeBanner, " "), 500)
            End If

            lblMensajeBanner.Text = lMensajeBanner


        Catch ex As Exception

        End Try
    End Sub

    Private Sub timMensajesBanner_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timMensajesBanner.Tick

        Try

            ' A blank message, as when no rows were loaded, leaves the tick idle.
            If lMensajeBanner.Trim = "" Then
                Exit Sub
            End If

            ' Mid from lCicloBanner drops characters from the left, which scrolls the text. With
            ' the 104-character "Hola" example, text stays visible while lCicloBanner is 53 or
            ' less; at 55 only trailing blanks remain, which triggers the switch below.
            lblMensajeBanner.Text = Mid(lMensajeBanner, lCicloBanner, 500)
            lCicloBanner = lCicloBanner + 2

            If Trim(lblMensajeBanner.Text) = "" Then

                ' Wraps to the first row after the last, so a single-row table repeats the same
                ' message.
                If lSiguienteMensajeBanner + 1 > lDTMensajesBanner.Rows.Count - 1 Then
                    lSiguienteMensajeBanner = 0
                Else
                    lSiguienteMensajeBanner = lSiguienteMensajeBanner + 1
                End If

                lCicloBanner = 1

                lblMensajeBanner.Text = _
                    Strings.Left(StrDup(LONG_MensajeBanner, " ") & lDTMensajesBanner.Rows(lSiguienteMensajeBanner).Item(0).ToString.Trim & StrDup(LONG_MensajeBanner, " "), 500)

                ' Storing the padded text keeps later Mid calls aligned with what was just
                ' displayed.
                lMensajeBanner = lblMensajeBanner.Text

            End If

            ' Forcing an immediate repaint keeps the scroll in step with the timer.
            lblMensajeBanner.Refresh()

            Me.Refresh()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub timRecorreImagenes_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timRecorreImagenes.Tick
        Try

            ' RecorrerImagenes falls back to default pictures on its own failures, so this handler
            ' sees only errors raised by those fallbacks.
            RecorrerImagenes()

        Catch ex As Exception

            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub cnfFrmPublicidad_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        Try

            Select Case e.KeyCode


                Case Keys.Escape

                    ' Escape only resets CerrarPantallaEsc; no other key is handled here.
                    CerrarPantallaEsc = False

            End Select

        Catch ex As Exception

            Call mostrarMensaje(ex)

        End Try
    End Sub

    Private Function traeNombreImagenes() As Boolean
        Try


            ' A new table on each call drops the previous names, so changes in storage appear on
            ' the next pass through the list.
            ldtNombreImagenes = New DataTable


            lClsConfigEsp.fillDataNombreImagenes(ldtNombreImagenes)

            Return ldtNombreImagenes.Rows.Count > 0

        Catch lex As Exception
            ' Failures are rethrown wrapped; inside ObtenerImagen they reach that method's catch.
            Throw New Exception("Error al tratar de traer el nombre de las imagenes", lex)

        End Try
    End Function
    Private Sub RecorrerImagenes()
        Try

            ' The picture timer starts only once names exist. With none, the default resource
            ' picture is shown and the timer is left as it was.
            If ldtNombreImagenes.Rows.Count > 0 Then
                timRecorreImagenes.Enabled = True
                ObtenerImagen()
            Else
                picPublicidad.Image = My.Resources.ImagenPublicidadDefault2
            End If

        Catch ex As Exception
            ' If the default resource also fails, the document resource is the last fallback.
            Try
                picPublicidad.Image = My.Resources.ImagenPublicidadDefault2
            Catch f As Exception
                picPublicidad.Image = My.Resources.document
            End Try
        End Try
    End Sub
    Private Sub ObtenerImagen()
        Try


            Dim lblnOcultaImagen As Boolean
            Dim arrpatron() As String
            Dim lImagen As Image
            ' Counts pictures tried in this call; once it exceeds the row count, every name has
            ' been skipped, so the default picture is shown instead of looping forever.
            Dim lIntentos As Integer = 0
            Do
                If ldtNombreImagenes.Rows.Count = 0 Then
                    Exit Sub
                End If
                lIntentos = lIntentos + 1
                If lIntentos > ldtNombreImagenes.Rows.Count Then
                    picPublicidad.Image = My.Resources.ImagenPublicidadDefault2
                    Exit Sub
                End If
                'Condiciones para vuelve a traer las imagenes
                If ContadorRecorrido >= ldtNombreImagenes.Rows.Count Then
                    ' Reaching the end of the list reloads the names and restarts at row 0, so
                    ' each new pass uses the current stored list.
                    traeNombreImagenes()
                    ContadorRecorrido = 0
                End If
                lClsConfigEsp.TraeFotosPublicidad(ldtNombreImagenes.Rows(ContadorRecorrido).Item("nombreFoto"), 2, dt)

                If dt.Rows.Count > 0 Then
                    If Not dt.Rows(0).Item("foto") Is DBNull.Value Then
                        lImagen = Bytes2Image(dt.Rows(0).Item("foto"))


                        If Not lImagen Is Nothing Then
                            ' Stored names are split on "|" as name|seconds|yyyyMMdd; for example,
                            ' "oferta.png|20|yyyyMMdd" gives an interval of 20000 ms while that
                            ' date is still ahead.
                            arrpatron = ldtNombreImagenes.Rows(ContadorRecorrido).Item("nombreFoto").ToString.Trim.Split(CChar("|"))
                            ' With a date part, a picture whose date has passed sets the hide
                            ' flag, so the loop tries the next name. If the seconds part is not
                            ' numeric, neither the picture nor the flag changes, but the index
                            ' still advances.
                            If arrpatron.Length > 2 Then

                                If IsNumeric(arrpatron(1).Trim) Then
                                    If validarFecha(arrpatron(2).Trim) Then
                                        If IsNumeric(arrpatron(1).Trim) Then
                                            timRecorreImagenes.Interval = CInt(Val(arrpatron(1).Trim) * 1000)
                                        Else
                                            timRecorreImagenes.Interval = 15000
                                        End If
                                        picPublicidad.Image = lImagen
                                        lblnOcultaImagen = False
                                        picPublicidad.SizeMode = PictureBoxSizeMode.Zoom
                                    Else
                                        lblnOcultaImagen = True
                                    End If
                                End If
                            ElseIf arrpatron.Length > 1 Then
                                If IsNumeric(arrpatron(1).Trim) Then
                                    timRecorreImagenes.Interval = CInt(Val(arrpatron(1).Trim) * 1000)
                                Else
                                    timRecorreImagenes.Interval = 15000
                                End If
                                picPublicidad.Image = lImagen
                                lblnOcultaImagen = False
                                picPublicidad.SizeMode = PictureBoxSizeMode.Zoom
                            Else
                                timRecorreImagenes.Interval = 15000
                                picPublicidad.Image = lImagen
                                lblnOcultaImagen = False
                                picPublicidad.SizeMode = PictureBoxSizeMode.Zoom
                            End If

                            ' Advancing here, whether the picture was shown or hidden, makes the
                            ' next tick start from the following name.
                            ContadorRecorrido = ContadorRecorrido + 1
                        Else
                            ContadorRecorrido = ContadorRecorrido + 1
                            lblnOcultaImagen = True
                        End If
                    Else
                        ContadorRecorrido = ContadorRecorrido + 1
                        lblnOcultaImagen = True
                    End If

                Else
                    ' An empty photo result reloads the names, restarts at row 0 and retries in 5
                    ' seconds. The hide flag keeps its earlier value, so the loop continues only
                    ' if an earlier pass in this call skipped a picture.
                    traeNombreImagenes()
                    ContadorRecorrido = 0
                    timRecorreImagenes.Interval = 5000
                End If
            Loop While lblnOcultaImagen
        Catch ex As Exception
            ' The document picture is set before rethrowing; RecorrerImagenes then replaces it
            ' with the default picture.
            picPublicidad.Image = My.Resources.document
            Throw New Exception("Error al tratar de recorrer las imagenes.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Expects fecha to begin with eight digits in yyyyMMdd order; shorter or non-numeric text, or
    ''' an impossible day or month, throws.
    ''' </summary>
    Private Function validarFecha(ByVal fecha As String) As Boolean
        Dim dia As Integer
        Dim mes As Integer
        Dim anio As Integer
        Dim fechaSiguiente As Date
        Dim fechaActual As Date
        anio = Convert.ToInt32(fecha.Substring(0, 4))
        mes = Convert.ToInt32(fecha.Substring(4, 2))
        dia = Convert.ToInt32(fecha.Substring(6, 2))

        fechaActual = DateTime.Now
        fechaSiguiente = New DateTime(anio, mes, dia)

        ' The parsed date is midnight, so the strict comparison rejects a picture on its own date:
        ' that date is the first day it is no longer shown.
        If fechaSiguiente > fechaActual Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Serializes as PNG through a temporary file; the Finally block closes the stream and deletes
    ''' the file whether or not saving succeeds.
    ''' </summary>
    Public Shared Function Image2Bytes(ByVal img As Image) As Byte()

        'save the Image to a temporary file
        Dim tempFile As String = Path.GetTempFileName
        Dim fs As FileStream = Nothing
        Try
        fs = New FileStream(tempFile, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        img.Save(fs, System.Drawing.Imaging.ImageFormat.Png)

        'load the entire file into a buffer
        fs.Position = 0
        ' The stream length after saving is the PNG size, so the buffer is sized exactly to it.
        Dim imageLength As Integer = CInt(fs.Length)
        Dim Buffer(imageLength - 1) As Byte
        fs.Read(Buffer, 0, imageLength)
        fs.Close()

        'Return the file as an array of bytes
        Return Buffer
        Finally
            If fs IsNot Nothing Then fs.Close()
            File.Delete(tempFile)
        End Try

    End Function
    ''' <summary>
    ''' Returns Nothing for a null array or for bytes GDI+ cannot decode, so callers must check the
    ''' result, as ObtenerImagen does.
    ''' </summary>
    Public Shared Function Bytes2Image(ByVal bytes As Byte()) As Image

        If (bytes Is Nothing) Then Return Nothing
        'Load the array of bytes into a file stream
        Dim tempStream As New MemoryStream(bytes)

        'Use FromStream to create a new image from the file stream
        Dim ret As Bitmap = Nothing
        Try
            ' The MemoryStream is not disposed because a Bitmap built from a stream needs that
            ' stream for its lifetime.
            ret = New Bitmap(tempStream)
        Catch ex As Exception

        End Try

        Return ret
    End Function
End Class
