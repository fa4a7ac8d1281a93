' A form for loyalty-program sales. Depending on the mode passed to the constructor, it lets the
' user pick a program and capture a card, shows the benefits granted for the captured products, or
' shows the panel for a card with no products. The constructor stores the connection-derived sales
' object, the caller's configuration, the products table and the session and card number. The grid
' and panel helpers then read those fields. BloqueaPanelTarjetaActualizar relies on the
' constructor having set the session and card, and LimpiarActualizarTarjeta relies on the
' configuration object. Each helper rethrows failures as a new Exception with a Spanish message
' and the original as inner exception.
Imports C1.Win.C1TrueDBGrid


Partial Public Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase

    ''' <summary>
    ''' Declared WithEvents so the form can handle events raised by these objects; lclsVentas is
    ''' built in the constructor from the connection, while lClsConfiguracionGeneral is the caller's
    ''' own instance.
    ''' </summary>
    Private WithEvents lclsVentas As ModuloVentas.Ventas
    Private WithEvents lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral

    Private dtTempDevoluciones As DataTable

    Private lPanelTop As Short = lblEncabezadoForma.Height + 1
    Private lPanelLeft As Short = 145
    Private lPanelWidth As Short = Me.Width
    Private lPanelHeight As Short = Me.Height
    Private lTarjetaLeida As Boolean = False
    Private lProductoConsultado As Boolean = False

    ''' <summary>
    ''' Plain field holder for one product; existencia is kept as text while precio is a Decimal, so
    ''' any arithmetic on stock needs a conversion first.
    ''' </summary>
    Private Class ProductoComisionable
        Public codigoBarras As String
        Public existencia As String
        Public precio As Decimal
        Public laboratorio As String
    End Class

#Region "Propiedades privadas"

    ''' <summary>
    ''' These properties read and write the backing fields directly with no validation; the
    ''' constructor starts the three Circulo-related fields as empty strings.
    ''' </summary>
    Public Property prNumeroTarjeta() As String
        Set(ByVal value As String)
            lNumeroTarjeta = value
        End Set
        Get
            Return lNumeroTarjeta
        End Get
    End Property

    Public Property prProgramaSeleccionado() As ProgramaBeneficios
        Get
            Return lProgramaSeleccionado
        End Get
        Set(ByVal value As ProgramaBeneficios)
            lProgramaSeleccionado = value
        End Set
    End Property

    Public Property prSesionCirculoDeLaSalud() As String
        Get
            Return lSesionCirculoDeLaSalud
        End Get
        Set(ByVal value As String)
            lSesionCirculoDeLaSalud = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same field the constructor names lCodigoCadenaProgramaBeneficios,
    ''' despite the property's Circulo-specific name.
    ''' </summary>
    Public Property prCodigoCadenaCirculoDeLaSalud() As String
        Get
            Return lCodigoCadenaProgramaBeneficios
        End Get
        Set(ByVal value As String)
            lCodigoCadenaProgramaBeneficios = value
        End Set
    End Property

    Public Property prCodigoSucursalCirculoDeLaSalud() As String
        Get
            Return lCodigoSucursalProgramaBeneficios
        End Get
        Set(ByVal value As String)
            lCodigoSucursalProgramaBeneficios = value
        End Set
    End Property


#End Region


#Region "Métodos y funciones estándar"

    ''' <summary>
    ''' Used only in the card-capture mode; binds the program table that the constructor filled for
    ''' loyalty use and makes every column read-only.
    ''' </summary>
    Private Sub configuraGridProgramas()
        Try
            With Me.grdProgramasBeneficios
                .DataSource = Me.ldtProgramasBeneficios

                CaracteristicasTrueBDGrid(Me.grdProgramasBeneficios)

                .AllowAddNew = False
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True

                Dim vnumInicial As Integer

                ' Column 0 is hidden, so the only visible column is the one captioned below, and
                ' ExtendRightColumn stretches it to the grid width.
                .Splits(0).DisplayColumns(0).Visible = False

                ' Assumes split 0 has one display column per data column, so the same index works
                ' for Columns and DisplayColumns.
                For vnumInicial = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(vnumInicial).Locked = True
                    .Splits(0).DisplayColumns(vnumInicial).AllowSizing = False
                Next vnumInicial

                .Columns(1).Caption = "Programas de Beneficios"

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de programas de beneficios", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Used only in the benefits mode. Requires ldtProductos to have at least 14 columns, because
    ''' display columns up to index 13 are addressed directly and a shorter table raises an index
    ''' error that is wrapped below.
    ''' </summary>
    Private Sub configurarGrid()
        Try

            'información productos: existe antes de enlazar grdProductos, cuyo cambio de renglón la llena
            Me.ldtProductosInformacion = New DataTable()
            With Me.ldtProductosInformacion
                .Columns.Add("precioOferta", GetType(Double))
                .Columns.Add("precioSistema", GetType(Double))
                .Columns.Add("piezasPorEntregrar", GetType(Double))
                .Columns.Add("existencia", GetType(Double))
            End With

            With Me.grdProductos
                .DataSource = Me.ldtProductos

                CaracteristicasTrueBDGrid(Me.grdProductos)

                .AllowAddNew = False
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True

                Dim vnumInicial As Integer

                ' Columns 6 through 13 stay in the bound table but are hidden, leaving columns 0
                ' to 5 visible with the widths and captions set next.
                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(9).Visible = False
                .Splits(0).DisplayColumns(6).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False
                .Splits(0).DisplayColumns(11).Visible = False
                .Splits(0).DisplayColumns(12).Visible = False
                .Splits(0).DisplayColumns(13).Visible = False

                For vnumInicial = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(vnumInicial).Locked = True
                    .Splits(0).DisplayColumns(vnumInicial).AllowSizing = False
                Next vnumInicial

                .Splits(0).DisplayColumns(0).Width = 100
                .Splits(0).DisplayColumns(1).Width = 240
                .Splits(0).DisplayColumns(2).Width = 60
                .Splits(0).DisplayColumns(3).Width = 60
                .Splits(0).DisplayColumns(4).Width = 60
                .Splits(0).DisplayColumns(5).Width = 60

                .Columns(0).Caption = "Código"
                .Columns(1).Caption = "Descripción"
                .Columns(2).Caption = "Compra"
                .Columns(3).Caption = "Gratis"
                .Columns(4).Caption = "Acum."
                .Columns(5).Caption = "Pend."
            End With

            ' Bound to the four-column table built above; captions are assigned by position, so
            ' they must stay in the same order as the Columns.Add calls.
            With Me.grdInformacionProducto
                .DataSource = Me.ldtProductosInformacion

                CaracteristicasTrueBDGrid(Me.grdInformacionProducto)

                .AllowAddNew = False
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True

                Dim vnumInicial As Integer

                For vnumInicial = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(vnumInicial).Locked = True
                    .Splits(0).DisplayColumns(vnumInicial).AllowSizing = False
                    ' With this format, a value of 1234.5 displays as 1,234.50 and 0 displays as
                    ' 0.00.
                    .Splits(0).DisplayColumns(vnumInicial).DataColumn.NumberFormat = "###,##0.00"
                Next vnumInicial

                .Splits(0).DisplayColumns(0).Width = 100
                .Splits(0).DisplayColumns(1).Width = 100
                .Splits(0).DisplayColumns(2).Width = 200
                .Splits(0).DisplayColumns(3).Width = 100

                .Columns(0).Caption = "Precio Oferta"
                .Columns(1).Caption = "Precio Sistema"
                .Columns(2).Caption = "Piezas por Entregar"
                .Columns(3).Caption = "Existencia"

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid.", ex)
        End Try
    End Sub

    Private Sub ConfiguraPanels()
        Dim ctrl As Control

        Try
            ' Only walks the form's top-level controls; panels nested inside other containers are
            ' not visited.
            For Each ctrl In Me.Controls
                If TypeOf ctrl Is Panel Then
                    If ctrl.Name <> "pnlActivarTarjeta" Or ctrl.Name <> "pnlBeneficiosRegresados" Then
                    End If
                End If
            Next
            Return
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar los paneles.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the three general-option buttons and brings their group box to the front, so it is
    ''' drawn over any overlapping panel.
    ''' </summary>
    Private Sub activarOpcionesGenerales(ByVal activar As Boolean)
        Try
            Me.btnCSActualizarDatos.Enabled = activar
            Me.btnCSVentasCliente.Enabled = activar
            Me.btnCSConsultaProducto.Enabled = activar

            gbOpcionesGenerales.BringToFront()

        Catch ex As Exception
            Throw New Exception("Error al tratar de activar los botones de opciones generales de los programas de beneficios", ex)
        End Try
    End Sub

    ''' <summary>
    ''' True shows the customer-update panel and disables the selection panel, benefits panel and
    ''' general options, so input goes only to this panel; false hides it and re-enables the rest.
    ''' </summary>
    Private Sub BloqueaPanelTarjetaActualizar(ByVal resultado As Boolean)
        Try
            If resultado Then
                Me.pnlSeleccionPrograma.Enabled = False
                Me.pnlBeneficiosRegresados.Enabled = False
                Me.pnlCSActualizarCliente.Enabled = True
                Me.pnlCSActualizarCliente.Visible = True
                Me.gbOpcionesGenerales.Enabled = False

                pnlCSActualizarCliente.BringToFront()

                ' Clearing first means that fields the service does not return, such as address,
                ' city, mobile, RFC and CURP, start empty instead of keeping a previous customer's
                ' values.
                LimpiarActualizarTarjeta()

                lblCSNoTarjetaAct.Text = lNumeroTarjetaIniciada

                txtCSNombreAct.Focus()

                ' Clearing left these combos at -1; setting 0 here needs each combo to hold at
                ' least one item.
                cboCSEdoCivilAct.SelectedIndex = 0
                cboCSEstadoAct.SelectedIndex = 0

                Me.pnlCSActualizarCliente.Left = 180
                Me.pnlCSActualizarCliente.Top = 45

                Dim objeto As CirculoDeLaSaludWS.WSCirculodelaSalud
                objeto = New CirculoDeLaSaludWS.WSCirculodelaSalud()
                Dim info As CirculoDeLaSaludWS.InfoPaciente

                ' Synchronous web-service call using the session and card number stored by the
                ' constructor; it blocks the UI while it runs, and any exception it throws is
                ' wrapped by the Catch below.
                info = objeto.GetInfoPatient(lSesionIniciada, lNumeroTarjetaIniciada)

                ' When HuboError is set, the panel stays visible with the cleared values and no
                ' message is shown.
                If Not info.HuboError Then

                    With info
                        txtCSNombreAct.Text = .nombre
                        txtCSApellidoPaternoAct.Text = .apellidopaterno
                        txtCSApellidoMaternoAct.Text = .apellidomaterno

                        dtpCSFechaNacAct.Value = .fechanacimiento
                        'sexo
                        If .sexo.ToString() = "M" Then
                            rbCSMasculinoAct.Checked = True
                        Else
                            rbCSFemeninoAct.Checked = True
                        End If

                        txtCSCPAct.Text = .codigopostal
                        txtCSTelefonoAct.Text = .telefono
                        txtCSEmailAct.Text = .email


                    End With
                End If

            Else
                'se cancela la transacción.
                Me.pnlCSActualizarCliente.Enabled = False
                Me.pnlCSActualizarCliente.Visible = False

                Me.pnlSeleccionPrograma.Enabled = True
                Me.pnlBeneficiosRegresados.Enabled = True
                Me.gbOpcionesGenerales.Enabled = True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de activar los paneles", ex)

        End Try

    End Sub

    ''' <summary>
    ''' Requires lClsConfiguracionGeneral to be assigned, because the last step reads the logged-in
    ''' user's name from it.
    ''' </summary>
    Private Sub LimpiarActualizarTarjeta()
        Try
            txtCSNombreAct.Text = ""
            txtCSApellidoPaternoAct.Text = ""
            txtCSApellidoMaternoAct.Text = ""
            txtCSDireccionAct.Text = ""
            txtCSColoniaAct.Text = ""
            txtCSCiudadAct.Text = ""
            cboCSEstadoAct.Text = ""
            cboCSEstadoAct.SelectedIndex = -1
            txtCSCPAct.Text = ""
            txtCSTelefonoAct.Text = ""
            txtCSCelularAct.Text = ""
            txtCSEmailAct.Text = ""
            ' Resets the birth date to today's date with no time part, so a stale date from a
            ' previous customer is not kept.
            dtpCSFechaNacAct.Value = Today.Date
            txtCSRFCAct.Text = ""
            txtCSCurpAct.Text = ""
            'sexo
            rbCSMasculinoAct.Checked = True
            'estado
            cboCSEstadoAct.Text = ""
            cboCSEstadoAct.SelectedIndex = -1
            'vendedora
            lblCSUsuarioActivoAct.Text = lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar el formulario de activación de tarjeta", ex)

        End Try
    End Sub

    ''' <summary>
    ''' ldtProductos keeps the caller's DataTable reference, so the products grid binds directly to
    ''' the caller's rows rather than to a copy.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral, _
                   ByRef dtProductos As DataTable, ByVal accion As tipoValidacion, ByVal sesion As String, ByVal numTarjeta As String)

        ' The base form receives the connection before InitializeComponent creates the designer
        ' controls used by every step below.
        MyBase.New(cn)

        Try
            InitializeComponent()

            ' The configuration must be assigned before fillDataComboProgramas is called on it a
            ' few lines down.
            lClsConfiguracionGeneral = cnf
            lclsVentas = New ModuloVentas.Ventas(cn)
            ldtProductos = dtProductos
            ' Starts with an empty typed table, which fillDataComboProgramas then fills with the
            ' programs for loyalty use only.
            ldtProgramasBeneficios = New ModuloCatalogos.ProgramasBeneficiosDS.comboProgramasDTDataTable
            lSesionCirculoDeLaSalud = ""
            lCodigoCadenaProgramaBeneficios = ""
            lCodigoSucursalProgramaBeneficios = ""
            lSesionIniciada = sesion
            lNumeroTarjetaIniciada = numTarjeta


            'programas de beneficios con que cuenta la
            ' empresa
            lClsConfiguracionGeneral.fillDataComboProgramas(Me.ldtProgramasBeneficios, UsoDelPrograma.lealtad)

            ' Each mode makes exactly one of the five panels visible. Capture disables the general
            ' options, the two validation modes enable them, and any other value leaves panel
            ' visibility as the designer set it.
            Select Case accion
                Case tipoValidacion.capturaTarjeta
                    Me.pnlSeleccionPrograma.Visible = True
                    Me.pnlBeneficiosRegresados.Visible = False
                    Me.pnlActivarTarjeta.Visible = False
                    Me.pnlCSActualizarCliente.Visible = False
                    Me.pnlCSPanelNoProductos.Visible = False
                    configuraGridProgramas()
                    lblProgramaBeneficios.Text = "Selección de Programa de Lealtad y capture Número de Tarjeta"
                    activarOpcionesGenerales(False)
                Case tipoValidacion.validacionCirculoDeLaSalud
                    lblProgramaBeneficios.Text = "Beneficios Otorgados - Circulo de la Salud"
                    ' configurarGrid runs only in this branch, so ldtProductosInformacion is
                    ' created only in the benefits mode.
                    configurarGrid()
                    Me.pnlSeleccionPrograma.Visible = False
                    Me.pnlBeneficiosRegresados.Visible = True
                    Me.pnlActivarTarjeta.Visible = False
                    Me.pnlCSActualizarCliente.Visible = False
                    Me.pnlCSPanelNoProductos.Visible = False
                    activarOpcionesGenerales(True)
                Case tipoValidacion.circuloSinProductos
                    Me.pnlCSPanelNoProductos.Visible = True
                    Me.pnlSeleccionPrograma.Visible = False
                    Me.pnlBeneficiosRegresados.Visible = False
                    Me.pnlActivarTarjeta.Visible = False
                    Me.pnlCSActualizarCliente.Visible = False
                    activarOpcionesGenerales(True)
                    ' Shows the raw card number passed in; the same value was also stored in
                    ' lNumeroTarjetaIniciada above.
                    lblCSTarjetaPanelNoProductos.Text = numTarjeta
            End Select

            ' Runs for every mode after the panels are chosen.
            ConfiguraPanels()

        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de captura de beneficios.", ex)
        End Try

    End Sub


#End Region

End Class
