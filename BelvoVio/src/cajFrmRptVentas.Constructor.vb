' Constructs the sales report form. It first sets panel geometry and builds the designer controls,
' then creates the catalog, sales and electronic-services objects, which all share the given
' connection. It opens on the sales listing section and sets default report options. One toolbar
' button is hidden unless the billing type is "P".
Partial Public Class cajFrmRptVentas
    Inherits BelvoVio.cnfFrmBase

    Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        Me.lPanelTop = 58
        Me.lPanelLeft = 131
        Me.lPanelWidth = 750
        Me.lPanelHeight = 519
        Try
            InitializeComponent()
            ConfiguraPanels()
            'Inicializar Variables
            Me.lClsConfiguracionGeneral = cnf
            lClsVentas = New ModuloVentas.Ventas(cn)                                    'Clase Ventas
            lClsClientes = New ModuloCatalogos.Clientes(cn, 2)                          'Clase Clientes
            lClsProductos = New ModuloCatalogos.Productos(cn)                           'Clase Productos
            lClsDepartamentos = New ModuloCatalogos.Departamentos(cn)                   'Clase Departamentos
            lClsUsuarios = New ModuloCatalogos.UsuariosRoles(cn)
            lclsServicios = New ModuloVentas.ServiciosElectronicos(cn, cnf)
            ' Reuses the form's LLAVECifrar value, so that value must already be set by the base
            ' constructor.
            lUsuarioTemporal = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, Me.LLAVECifrar) 'Usuario TEMPORAL para la autentificacion del supervisor
            MuestraPanelCorrespondiente(Me.pnlListadoVentas)
            Me.lblEncabezadoConfiguracion.Text = "Listado de Ventas"
            ' The section is stored in the field first, then passed on, so both refer to the same
            ' section.
            lSeccionSeleccionada = SeccionReporte.ReporteVentas
            Me.MuestraBotonSeleccionado(lSeccionSeleccionada)
            'Configuracion de Usuario
            Me.rdbCofepris.Checked = True
            Me.rdbReporteVentasUtilidad.Checked = True
            Me.rdbReporteGastos.Checked = False
            'Ventas Personales
            groupAgrupadoPor.Enabled = False
            optDetallado.Checked = True
            optDetalladoDev.Checked = True

            gpbProductosMasyMenosVentas.Enabled = False

            ' A value of "P" keeps toolbar item 6 visible, and any other value, including
            ' lowercase "p", hides it.
            If Not Me.lClsConfiguracionGeneral.prFETipoFacturacion = "P" Then
                Me.barraBotones.Groups(0).Items(6).Visible = False
            End If
        Catch ex As Exception
            ' The original exception becomes the inner exception, so its detail is not lost.
            Throw New Exception("Error al tratar de inicializar el formulario de reporte de ventas", ex)
        End Try
    End Sub

End Class
