Imports Torvavan.ConexionSQL
Imports System.Windows.Forms
Imports ModuloVentas
Imports ModuloCatalogos

''' <summary>
''' Borderless 880x50 toolbar. Each button passes a screen name, the active connection and the
''' general settings to Instanciar, with this form's MdiParent as the last argument.
''' </summary>
Public Class cnfFrmOpcionesGenerales

#Region "Declaraciones Privadas"

#Region "Objetos privados"
    Private lCreaInstancia As Instanciador
    Private lformaGeneral As Form


    Private lcnConexion As Conexion 'Conexión Activa
    Private clsVentas As Ventas ' Clase Ventas
    Private ldtVentasPendientesCab As VentasDS.ventasPendientesCabDataTable ' Tabla de ventas
    Private ldsVentas As VentasDS 'Dataset de la Forma
    Private lClsConfiguracionGeneral As ConfiguracionGeneral
    Private frmCapturaVentas As cajFrmCapturaVentas
#End Region

#End Region

    Private Sub cnfFrmOpcionesGenerales_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            'Se utiliza para que cuando la forma tome al enfoque no de comportamientos inesperados

            lformaGeneral = Nothing
            ' On every activation, the sales capture screen name is passed to Instanciar with the
            ' same connection and settings.
            lCreaInstancia.Instanciar(lformaGeneral, "cajFrmCapturaVentas", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
            ' With no border, this matches the designer ClientSize of 880x50. The last button ends
            ' at 772 + 108 = 880.
            Me.Width = 880
            Me.Height = 50
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cnfFrmOpcionesGenerales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sits directly below cnfFrmBase's height, flush with the left edge.
        Me.Top = cnfFrmBase.Height
        Me.Left = 0
        Dim clsResize As New ProyectoBase.clsResizeForm
    End Sub

    Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)

        ' Llamada necesaria para el diseñador.
        ' La barra mide 880 × 50 como las pantallas 880 × 575 (cnfFrmBase): la escala por la fuente se apaga
        ' antes de que InitializeComponent la aplique al reanudar su diseño
        Me.SuspendLayout()
        InitializeComponent()
        Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
        Me.ResumeLayout(False)

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().'

        '------------------------------------------------
        ' Asignación de Objetos Privados
        '------------------------------------------------
        lcnConexion = cn
        ' Both cn and cnf are kept and handed unchanged to every screen opened from this toolbar.
        lClsConfiguracionGeneral = cnf
        lCreaInstancia = New Instanciador
        clsVentas = New Ventas(cn)
        ldtVentasPendientesCab = New VentasDS.ventasPendientesCabDataTable
        ldsVentas = New VentasDS


        ' Every button starts disabled, so nothing on the toolbar can be clicked until a caller
        ' passes True to HabilitarInhabilitarOpciones.
        Me.HabilitarInhabilitarOpciones(False)
    End Sub


    ''' <summary>
    ''' Abre en lformaGeneral la pantalla de la barra con la conexión y la configuración; si Instanciar no la
    ''' pudo abrir, lo avisa.
    ''' </summary>
    Private Sub abrirPantalla(ByVal nombrePantalla As String)
        ' Cleared first, so Instanciar receives Nothing here rather than a form from an earlier
        ' click. Instanciar throws nothing: a screen that fails to open makes it return False.
        lformaGeneral = Nothing
        If Not lCreaInstancia.Instanciar(lformaGeneral, nombrePantalla, New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent) Then
            cnfFrmBase.mostrarMensaje("No se pudo abrir la pantalla", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        End If
    End Sub

    Private Sub btnConsultaMovtos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultaMovtos.Click
        Try
            abrirPantalla("invFrmConsultaMovimientos")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnConsultaSaldosClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultaSaldosClientes.Click
        Try
            abrirPantalla("cajFrmConsultaSaldoClientes")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnConsultaSaldosProveedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultaSaldosProveedores.Click
        Try
            abrirPantalla("comFrmConsultaSaldosProveedores")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnRemesas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemesas.Click
        Try
            lformaGeneral = Nothing
            If Not lCreaInstancia.Instanciar(frmCapturaVentas, "cajFrmVentasRemesas", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent) Then
                cnfFrmBase.mostrarMensaje("No se pudo abrir la pantalla", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnIngresosCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIngresosCaja.Click
        Try
            abrirPantalla("cajFrmIngresosCaja")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnRetirosCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetirosCaja.Click
        Try
            abrirPantalla("cajFrmRetirosCaja")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnTiempoAire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiempoAire.Click
        Try
            abrirPantalla("cajFrmVentasTiempoAire")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnPagoServiciosElectronicos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagoServiciosElectronicos.Click
        Try
            abrirPantalla("cajFrmPagoServicios")
        Catch ex As Exception
        End Try
    End Sub


#Region "Menu"

    Public Sub HabilitarInhabilitarOpciones(ByVal bHabilitar As Boolean)
        Try
            'Habilita o deshabilita los botones encontrados en el Form
            For Each controlItem As Control In Me.Controls
                ' Only Button controls are toggled. The hidden Remesas button is toggled too but
                ' stays invisible, because Enabled does not change Visible.
                If TypeOf controlItem Is System.Windows.Forms.Button Then
                    controlItem.Enabled = bHabilitar
                End If
            Next
        Catch ex As Exception

        End Try


    End Sub

#End Region

    Private Sub btnVademecum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVademecum.Click
        Try
            abrirPantalla("catFrmConsultaVademecum")
        Catch ex As Exception
        End Try
    End Sub
End Class
