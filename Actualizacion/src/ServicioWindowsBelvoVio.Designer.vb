<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServicioWindowsBelvoVio
    Inherits System.ServiceProcess.ServiceBase

    'UserService reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' Punto de entrada principal del proceso
    <System.Diagnostics.DebuggerNonUserCode()> _
    <MTAThread()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' Dentro de un mismo proceso, puede ejecutar varios servicios NT.
        ' Para agregar un servicio al proceso, cambie la línea que sigue para
        ' crear un segundo objeto de servicio. Por ejemplo,
        '   ServicesToRun = New System.ServiceProcess.ServiceBase () {New Service1, New MySecondUserService}
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New ServicioWindowsBelvoVio}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Requerido por el Diseñador de componentes
    Private components As System.ComponentModel.IContainer

    ' NOTA: el Diseñador de componentes requiere el siguiente procedimiento
    ' Se puede modificar usando el Diseñador de componentes. No lo modifique
    ' con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PharmacyLog = New System.Diagnostics.EventLog
        CType(Me.PharmacyLog, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ServicioWindowsBelvoVio
        '
        Me.ServiceName = "Service1"
        CType(Me.PharmacyLog, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents PharmacyLog As System.Diagnostics.EventLog
End Class
