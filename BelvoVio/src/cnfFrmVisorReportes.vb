Imports ProyectoBase.ClaseBase
Imports ProyectoBase.ModuloRecursosHumanos

''' <summary>
''' Form that shows, prints or exports one Crystal report. Data tables, section visibility and texts
''' are set through the properties below, and then one of the sbGeneReporte methods is called.
''' </summary>
Public Class cnfFrmVisorReportes
    Inherits cnfFrmBase

    Private mConfiguracionSistema As ModuloCatalogos.ConfiguracionesEspeciales
    Private mrptReporte As CrystalDecisions.CrystalReports.Engine.ReportClass
    Private msCaptionFormReporte As String
    Private mdFechaReporte As Date
    Private mbShowGroupTreeButton As Boolean
    Private mbShowRefreshButton As Boolean
    Private mbDisplayGroupTree As Boolean
    Private mbShowZoomButton As Boolean
    Private mbShowExportButton As Boolean
    Private msUserName As String
    Private msEmpresaName As String

    ''' <summary>
    ''' Clase constructora para la creación del objeto
    ''' </summary>
    ''' <param name="cn">La conexion con la que se trabaja</param>
    ''' <param name="reporte">Tipo cnfReporte. Objeto que define el reporte, su contenido, dataset y consulta que lo calcula</param>
    ''' <remarks>Clase constructora para la creación del objeto</remarks>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, _
                   ByVal reporte As CrystalDecisions.CrystalReports.Engine.ReportClass, _
                   ByVal objFormMDI As System.Windows.Forms.Form)
        ' The caption is read from reporte.Name before the other constructor runs, so reporte must
        ' not be Nothing here.
        Me.New(cn, reporte, objFormMDI, reporte.Name)
    End Sub

    ''' <summary>
    ''' Clase constructora con caption de formulario de reporte para la creación del objeto
    ''' </summary>
    ''' <param name="cn">La conexion con la que se trabaja</param>
    ''' <param name="reporte">Tipo cnfReporte. Objeto que define el reporte, su contenido, dataset y consulta que lo calcula</param>
    ''' <param name="objFormMDI">Como Form. Es la forma padre</param>
    ''' <param name="sCaptioFormReporte">Como String. Identificador del formulario de reportes</param>
    ''' <remarks>Clase constructora para la creación del objeto</remarks>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, _
                   ByVal reporte As CrystalDecisions.CrystalReports.Engine.ReportClass, _
                   ByVal objFormMDI As System.Windows.Forms.Form, _
                   ByVal sCaptioFormReporte As String)
        MyBase.New(cn)
        Try

            'Inicializar todos los componentes de la ventana
            Me.InitializeComponent()
            mConfiguracionSistema = New ModuloCatalogos.ConfiguracionesEspeciales(cn)

            mrptReporte = New CrystalDecisions.CrystalReports.Engine.ReportClass

            'El formMDI del proyecto
            Me.MdiParent = objFormMDI

            mrptReporte = reporte

            ' A Nothing caption makes Trim throw. The catch below turns every failure in this
            ' block into one generic message, and the original exception is not attached.
            msCaptionFormReporte = sCaptioFormReporte.Trim

            'la fecha actual dada por la BdD. Un reporte modelo sera el que en la secció de encabezado
            'presente la fecha actual de negocios, pasando esta propiedad creada a los objetos
            'que definen el reporte
            mdFechaReporte = mConfiguracionSistema.FechaActual(cn, ProyectoBase.ClaseBase.uTipoFecha.vFechaHora)


            'Valor por default de las siguientes propiedades
            mbShowGroupTreeButton = True
            mbShowRefreshButton = True
            mbDisplayGroupTree = True
            mbShowZoomButton = True
            mbShowExportButton = True
            ' Empty rather than Nothing, so a report whose name fields were never set gets blank
            ' text in txtNomUsuario and txtNomEmpresa.
            msUserName = ""
            msEmpresaName = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar el objeto de reportes")
        End Try

    End Sub

#Region "Propiedades del objeto reportes"

    ''' <summary>
    ''' Asigna un datatable al reporte activo a través de su nombre
    ''' </summary>
    ''' <param name="item">Valor del DataTable dentro del DataSource físico del reporte</param>
    ''' <remarks>Asigna un datatable al reporte activo a través de su nombre</remarks>
    Default Friend WriteOnly Property prData(ByVal item As String) As DataTable
        Set(ByVal value As DataTable)
            Try
                ' The table is looked up by its name inside the report. An unknown name throws
                ' here, so data must be assigned to every table the report defines before
                ' sbGeneReporte runs.
                mrptReporte.Database.Tables(item).SetDataSource(value)
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el DataTable: " + item + " al reporte: " + mrptReporte.Name)
            End Try
        End Set
    End Property


    ''' <summary>
    ''' Propiedad de lectura que regresa al reporte ClassReport
    ''' </summary>
    ''' <value>El reporte activo</value>
    ''' <remarks>Propiedad de lectura que regresa al reporte ClassReport</remarks>
    Friend ReadOnly Property prReport() As CrystalDecisions.CrystalReports.Engine.ReportClass
        Get
            prReport = mrptReporte
        End Get
    End Property

    ''' <summary>
    ''' Propiedad de lectura-escritura. Visibilidad de una sección determinada en el reporte 
    ''' </summary>
    ''' <param name="Item">La sección del reporte como tipo String</param>
    ''' <value>El valor; verdadero o falso</value>
    ''' <remarks>Propiedad de lectura-escritura. Visibilidad de una sección determinada en el reporte</remarks>
    Friend Property prReportSectionVisible(ByVal Item As String) As Boolean
        Get
            Try
                ' Visibility is the inverse of EnableSuppress: a suppressed section reads as
                ' False.
                prReportSectionVisible = Not mrptReporte.ReportDefinition.Sections(Item).SectionFormat.EnableSuppress
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer el estatus de visibilidad de la sección " + Item + " del reporte", ex)
            End Try
        End Get
        Set(ByVal Value As Boolean)
            Try
                ' Setting True clears EnableSuppress, and setting False suppresses the section.
                mrptReporte.ReportDefinition.Sections(Item).SectionFormat.EnableSuppress = Not Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el estatus de visibilidad de la sección " + Item + " del reporte", ex)
            End Try

        End Set
    End Property


    ''' <summary>
    ''' Propiedad de lectura_escritura. Texto del caption de un objeto TextObject del reporte
    ''' </summary>
    ''' <param name="Item">Caption de String</param>
    ''' <remarks>Propiedad de lectura_escritura. Texto del caption de un objeto TextObject del reporte</remarks>
    Friend Property prReportTextCaption(ByVal Item As String) As String
        Get
            Try
                ' The named object must be a TextObject. Any other kind of report object fails the
                ' cast and is reported as a read error.
                prReportTextCaption = CType(mrptReporte.ReportDefinition.ReportObjects.Item(Item), CrystalDecisions.CrystalReports.Engine.TextObject).Text
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer el texto del objeto Text " + Item + " del reporte", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                CType(mrptReporte.ReportDefinition.ReportObjects.Item(Item), CrystalDecisions.CrystalReports.Engine.TextObject).Text = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar el texto al objeto Text " + Item + " del reporte", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_escritura. Caption del formulario que presenta el reporte
    ''' </summary>
    ''' <value>Caption de String</value>
    ''' <remarks>Propiedad de lectura_escritura. Caption del formulario que presenta el reporte</remarks>
    Friend Property prCaptionFormReporte() As String
        Get
            prCaptionFormReporte = msCaptionFormReporte
        End Get
        Set(ByVal Value As String)
            ' Value is trimmed, so assigning Nothing throws a NullReferenceException, and nothing
            ' here catches it.
            msCaptionFormReporte = Value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. La fecha del reporte. Dada
    ''' </summary>
    ''' <value>Fecha para propiedad</value>
    ''' <remarks>Propiedad de lectura_Escritura. La fecha del reporte</remarks>
    Friend Property prdFechaReporte() As Date
        Get
            prdFechaReporte = mdFechaReporte
        End Get
        Set(ByVal Value As Date)
            mdFechaReporte = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Mostrar el árbol de navegación de grupos del reporte
    ''' </summary>
    ''' <value>True o False</value>
    ''' <remarks>Propiedad de lectura_Escritura. Mostrar el árbol de navegación de grupos del reporte</remarks>
    Friend Property prShowGroupTreeButton() As Boolean
        Get
            prShowGroupTreeButton = mbShowGroupTreeButton
        End Get
        Set(ByVal Value As Boolean)
            mbShowGroupTreeButton = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Mostrar botón de actualización de datos en el visor de reportes
    ''' </summary>
    ''' <value>True o False</value>
    ''' <remarks>Propiedad de lectura_Escritura. Mostrar botón de actualización de datos en el visor de reportes</remarks>
    Friend Property prShowRefreshButton() As Boolean
        Get
            prShowRefreshButton = mbShowRefreshButton
        End Get
        Set(ByVal Value As Boolean)
            mbShowRefreshButton = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Despliegue automático del árbol de navegación de grupos en el visor de reportes
    ''' </summary>
    ''' <value>True o False</value>
    ''' <remarks>Propiedad de lectura_Escritura. Despliegue automático del árbol de navegación de grupos en el visor de reportes</remarks>
    Friend Property prDisplayGroupTree() As Boolean
        Get
            prDisplayGroupTree = mbDisplayGroupTree
        End Get
        Set(ByVal Value As Boolean)
            mbDisplayGroupTree = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Mostrar menú de nivel de acercamiento
    ''' </summary>
    ''' <value>True o False</value>
    ''' <remarks>Propiedad de lectura_Escritura. Mostrar menú de nivel de acercamiento</remarks>
    Friend Property prShowZoomButton() As Boolean
        Get
            prShowZoomButton = mbShowZoomButton
        End Get
        Set(ByVal Value As Boolean)
            mbShowZoomButton = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Mostrar herramienta para exportar el reporte a otros formatos
    ''' </summary>
    ''' <value>True o False</value>
    ''' <remarks>Propiedad de lectura_Escritura. Mostrar herramienta para exportar el reporte a otros formatos</remarks>
    Friend Property prShowExportButton() As Boolean
        Get
            prShowExportButton = mbShowExportButton
        End Get
        Set(ByVal Value As Boolean)
            mbShowExportButton = Value
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Nombre del usuario que emite el reporte
    ''' </summary>
    ''' <value>Nombre de usuario como String</value>
    ''' <remarks>Propiedad de lectura_Escritura. Nombre del usuario que emite el reporte</remarks>
    Friend Property prUserName() As String
        Get
            prUserName = msUserName
        End Get
        Set(ByVal Value As String)
            ' Trimmed like the caption, so Nothing is rejected with a NullReferenceException.
            msUserName = Value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Propiedad de lectura_Escritura. Nombre de la empresa que se presenta en el reporte
    ''' </summary>
    ''' <value>Nombre de empresa como String</value>
    ''' <remarks>Propiedad de lectura_Escritura. Nombre de la empresa que se presenta en el reporte</remarks>
    Friend Property prEmpresaName() As String
        Get
            prEmpresaName = msEmpresaName
        End Get
        Set(ByVal Value As String)
            msEmpresaName = Value.Trim
        End Set
    End Property

#End Region

#Region "Eventos del objeto reportes"

    Private Sub frmVisorReportes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmVisorReportes_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter

    End Sub


    ''' <summary>
    ''' The form disposes itself and its viewer when it closes, so each showing of a report needs a
    ''' new instance.
    ''' </summary>
    Private Sub frmVisorReportes_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Dispose()
    End Sub

#End Region

#Region "Procesos de visualización del reporte"

    ''' <summary>
    ''' Select Case in sbGeneReporte has no Case Else, so any other value binds the report but
    ''' neither shows, prints nor exports it.
    ''' </summary>
    Friend Enum uDestinoReporte
        vArchivo
        vImpresora
        vPantalla
    End Enum

    ''' <summary>
    ''' Procedimiento generador del reporte. El destino de la presentación se selecciona de la clase de enumeración uDestinoReporte
    ''' </summary>
    ''' <param name="presentacion">El destino que se requiere para la presentación: vArchivo, vIpresora o vPantalla</param>
    ''' <remarks>Procedimiento generador del reporte. </remarks>
    Friend Sub sbGeneReporte(ByVal presentacion As uDestinoReporte)
        Try

            Dim rpOB As CrystalDecisions.CrystalReports.Engine.ReportObjects
            ' Short alias for the report's object collection. The other lookups below reach the
            ' same collection through the full path.
            rpOB = mrptReporte.ReportDefinition.ReportObjects


            'La llenada de los objetos de información "condicionadamente". 
            'Esto con el propósito de presentar la información de empresa, fecha de impresion, usuario y 
            'certificación de impresión sólo en el caso de que estos elementos sean definidos dentro de los
            'objetos que contienen la definición del reporte
            'Capturo este error porque no todos los reportes deben contener este tipo de información
            'este tipo de información sólo se presenta en el caso de la impresión de facturas, pólizas de cheques
            'diario y demás documentos "oficiales"

            'Nombre de la empresa
            Try
                ' Each field has its own empty Try, so a report without one of these named objects
                ' still gets the rest. A missing name, or an object that is not a TextObject, is
                ' silently skipped.
                CType(mrptReporte.ReportDefinition.ReportObjects.Item("txtNomEmpresa"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = msEmpresaName
            Catch ex As Exception

            End Try

            'Fecha del reporte
            Try
                ' The Date is converted to text with the current culture's settings. Date and time
                ' both come from the value read from the database at construction, unless
                ' prdFechaReporte replaced it first.
                CType(rpOB.Item("txtFechaImpresion"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = mdFechaReporte
            Catch ex As Exception

            End Try

            'Hora del reporte
            Try
                ' Only the time part is shown here, in the culture's long time format, for example
                ' 14:05:09.
                CType(mrptReporte.ReportDefinition.ReportObjects.Item("txtHoraImpresion"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = FormatDateTime(mdFechaReporte, DateFormat.LongTime)
            Catch ex As Exception

            End Try

            'Nombre del usuario
            Try
                CType(mrptReporte.ReportDefinition.ReportObjects.Item("txtNomUsuario"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = msUserName
            Catch ex As Exception

            End Try

            'El reporte no se emite con el sello o valor de certificado
            Try
                ' This fixed notice is written whenever the report defines txtDoctoSinValidez,
                ' whatever the destination.
                CType(mrptReporte.ReportDefinition.ReportObjects.Item("txtDoctoSinValidez"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Documento informativo sin validez oficial"
            Catch ex As Exception

            End Try


            rpOB = Nothing


            'Dar las carácterísticas visuales al reporte dentro del objeto visor
            With Me.crvVisor
                ' The text objects above are filled before the report is bound to the viewer.
                .ReportSource = mrptReporte

                'Acciones a permitir para el reporte
                .ShowGroupTreeButton = mbShowGroupTreeButton
                .ShowRefreshButton = mbShowRefreshButton
                .DisplayGroupTree = mbDisplayGroupTree
                .ShowZoomButton = mbShowZoomButton
                'Forzar que siempre aparezca el botón para exportar el reporte a otros formatos
                .ShowExportButton = True
            End With

            ' For file and printer output the form is never shown. Only the screen destination
            ' calls Show.
            Select Case presentacion
                Case uDestinoReporte.vArchivo
                    'Enviar el reporte al visor con el formato de la llenada de información condicionado previo
                    crvVisor.ExportReport()
                Case uDestinoReporte.vImpresora
                    crvVisor.PrintReport()
                Case uDestinoReporte.vPantalla
                    'Forzar que el título de la caption de la ventana que contendrá al visor sea igual
                    'al título que hay en el objeto que contine el reporte. Sólo de manera opcional.
                    'En el caso en que no exista tal objeto el título se tomará de la propiedad msCaptionFormReporte
                    Try
                        ' The title comes from the report's txtEncabezado object when it exists.
                        ' Otherwise Me.Text takes the caption held in msCaptionFormReporte.
                        Me.Text = CType(mrptReporte.ReportDefinition.ReportObjects.Item("txtEncabezado"), CrystalDecisions.CrystalReports.Engine.TextObject).Text
                    Catch exEx As Exception
                        Me.Text = msCaptionFormReporte

                    End Try

                    ' Opens the report at 75 percent before the window appears.
                    crvVisor.Zoom(75)
                    Me.Show()

            End Select
        Catch exEx As Exception
            ' Every failure, including a missing data source, ends in this one message, and the
            ' cause is not passed on to the caller.
            Throw New Exception("Error al tratar de presentar el reporte")
        End Try
    End Sub

    ''' <summary>
    ''' Exports through the viewer's export dialog without showing this form.
    ''' </summary>
    Friend Sub sbGeneReporte_A_Archivo()
        sbGeneReporte(uDestinoReporte.vArchivo)
    End Sub

    ''' <summary>
    ''' Prints through the viewer without showing this form.
    ''' </summary>
    Friend Sub sbGeneReporte_A_Impresora()
        sbGeneReporte(uDestinoReporte.vImpresora)
    End Sub

    ''' <summary>
    ''' Shows the form as an MDI child of the form passed to the constructor.
    ''' </summary>
    Friend Sub sbGeneReporte_A_Pantalla()
        sbGeneReporte(uDestinoReporte.vPantalla)
    End Sub

#End Region

End Class
