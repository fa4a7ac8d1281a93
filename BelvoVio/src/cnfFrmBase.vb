' Base form for the application's screens: it styles their grids and labels, handles common keys,
' runs a "?" product quick-lookup grid and reports errors. Ctrl shortcuts open other forms through
' Instanciador. Enter moves to the next control, Escape closes the form, F1 opens help and F11
' shows the ticket-reprint panel on mdiFrmMenu. Typing "?" in txtConsulta places grdConsultaRapida
' below or above the input. TextChanged then filters the grid's DataView, and Enter or
' double-click composes ConsultaRapidaValorRegresado from the typed digits plus the selected row's
' value. When the grid becomes visible it clears CerrarPantallaEsc, so the first Escape hides the
' grid instead of closing the form. The connection, lClsBase and the instantiator exist only when
' the form is built with the Conexion constructor.
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL
Imports ModuloVentas
Imports solmeLia
Imports C1.Win.C1TrueDBGrid
Imports Torvavan.TI.CalleRo
Imports System.Data.SqlClient
Imports ModuloCompras

''' -----------------------------------------------------------------------------
''' <summary>
''' Form que representa la cara principal de las formas visuales del sistema
''' en belvoVio.
''' </summary>
''' -----------------------------------------------------------------------------
Public Class cnfFrmBase

#Region "Constantes"
    ''' <summary>
    ''' Created only by the Conexion constructor. The Ctrl shortcuts in cnfFrmBase_KeyDown use it to
    ''' build forms by type name.
    ''' </summary>
    Private lCreaInstancia As Instanciador
    ''' <summary>
    ''' Receives the form built for a Ctrl shortcut. It is set to Nothing before each call, so
    ''' Instanciador is asked for a new instance.
    ''' </summary>
    Private lformaGeneral As Form
    ''' <summary>
    ''' Shared connection. traeDatosCliente reuses its single Command object, so that method clears
    ''' the parameters before adding its own.
    ''' </summary>
    Friend lcnConexion As Conexion
    ''' <summary>
    ''' Passed as the second constructor argument to every form opened by a Ctrl shortcut. Its
    ''' prCodigoSucursal picks the branch when pending sales are loaded.
    ''' </summary>
    Friend lClsConfiguracionGeneral As ConfiguracionGeneral
    ''' <summary>
    ''' Built from LLAVECifrar and used only in the constructors, to produce the two encrypted role
    ''' identifiers.
    ''' </summary>
    Private lclsCripto As DataCripto
    ''' <summary>
    ''' Helper holding the numeric-entry routines (CampoNumerico, Cantidad, ObtieneValores) that the
    ''' txtConsulta handlers call. It is assigned only in the Conexion constructor.
    ''' </summary>
    Public lClsBase As ProyectoBase.ClaseBase
    ''' <summary>
    ''' Background colour that MuestraEtiquetaResaltada gives to highlighted labels.
    ''' </summary>
    Public ColorEtiquetaResaltada As Color = Color.FromArgb(255, 243, 223)
    Public ColorFondoIndicadorCaptura As Color = Color.FromArgb(222, 223, 250)
    ''' <summary>
    ''' The selected-row colours are read by CaracteristicasTrueBDGrid each time it runs, so a value
    ''' changed before Load is what the grids get.
    ''' </summary>
    Public ColorFondoTrueDBGridRenglonSeleccionado As Color = Color.RoyalBlue
    Public ColorLetraTrueDBGridRenglonSeleccionado As Color = Color.Black
    ''' <summary>
    ''' Odd and even row backgrounds, used together with AlternatingRows = True on each styled grid.
    ''' </summary>
    Public ColorFondoTrueDBGridOddRowStyle As Color = Color.FromArgb(238, 240, 238)
    Public ColorFondoTrueDBGridEvenRowStyle As Color = Color.FromArgb(188, 210, 238)

    Public Const CLIENTEPublicoGeneral As Integer = 1
    Public Const NOMBREProyecto As String = "BelvoVio 1.9"
    ''' <summary>
    ''' Key handed to DataCripto in both constructors.
    ''' </summary>
    Friend Const LLAVECifrar As String = "torvavan"
    Public Const pcIDAplicacion As Integer = 1
    Public Const pcAplicacion As String = "Principal"
    ''' <summary>
    ''' Display formats for quantities: "###0" shows whole units, so 12 gives "12", and "###0.000"
    ''' shows bulk quantities to three decimals, so 2.5 gives "2.500".
    ''' </summary>
    Friend Const FORMATCantProductosUnidad As String = "###0"
    Friend Const FORMATCantProductosGranel As String = "###0.000"

    Public Const ModCaja As String = "Caja"
    Public Const ModInventarios As String = "Inventarios"
    Public Const ModCompras As String = "Compras"
    Public Const ModCatalogos As String = "Catálogos"
    Public Const ModConfiguraciones As String = "Configuraciones"
    Public Const ModOpcionesGenerales As String = "Opciones Generales"

#End Region
    'deben estar en el mismo orden que las columnas del grid
    Public ldtlistadoProductos As ModuloCatalogos.ProductosDS.ListadoConsultaDTDataTable

#Region "Variables globales"
    ''' <summary>
    ''' Name of the input control tied to the quick lookup. BuscarObjEntradaDatosConsulta compares
    ''' it, trimmed, with each control's Name.
    ''' </summary>
    Private lEntradaDatosConsultaRapida As String = ""
    ''' <summary>
    ''' Grid position. The pair 0,0 means unset, and grdConsultaRapida_VisibleChanged then replaces
    ''' it with 480,480.
    ''' </summary>
    Private lGridConsultaRapidaTop As Integer = 0
    Private lGridConsultaRapidaLeft As Integer = 0
    ''' <summary>
    ''' Column read from the selected row of grdConsultaRapida to build the returned value.
    ''' </summary>
    Private lGridConsultaRapidaColumnaBusqueda As String = ""
    ''' <summary>
    ''' Column whose FilterText txtConsulta_TextChanged sets from the text after "?".
    ''' </summary>
    Private lGridConsultaRapidaColumnaFiltro As String = ""
    Private lGridConsultaRapidaDT As DataTable
    ''' <summary>
    ''' True lets Escape close the form. Showing the lookup grid sets it to False, so one Escape is
    ''' consumed and the flag is restored.
    ''' </summary>
    Private lCerrarPantallaEsc As Boolean = True
    ''' <summary>
    ''' When False, the next Enter is swallowed instead of moving focus, and the flag goes back to
    ''' True.
    ''' </summary>
    Private lAvanzarEnter As Boolean = True
    ''' <summary>
    ''' Result of the quick lookup: typed digits before "?" followed by the selected row's value, or
    ''' "0" when a non-digit appears before "?".
    ''' </summary>
    Private lConsultaRapidaValorRegresado As String = ""
    Private lControlConEnfoque As String = ""
    ''' <summary>
    ''' Decimal places passed to ObtieneValores and Cantidad. A value of 0 makes the Cantidad call
    ''' fall back to 2.
    ''' </summary>
    Private lDecimales As Short = 3
    ''' <summary>
    ''' Set by ContenedorObjBuscado when the searched control is met during recursion. Callers must
    ''' reset it to False before each search, or the first container visited is returned at once.
    ''' </summary>
    Private ObjEncontrado As Boolean = False
    ''' <summary>
    ''' Encrypted role identifiers, computed the same way in both constructors and exposed to
    ''' derived forms.
    ''' </summary>
    Protected lIDRolAdministradoresCifrado As String
    Protected lIDRolOperadoresCifrado As String
    ''' <summary>
    ''' Created only in the Conexion constructor. The Ctrl shortcut with key code 87 in KeyDown
    ''' builds its own local Ventas instead of using this field.
    ''' </summary>
    Private lClsVentas As Ventas
    Private lClsPedidos As Pedidos
    Private lClsDevoluciones As Devoluciones
    ''' <summary>
    ''' Starts True. It becomes False when the close button is clicked or when KeyDown reaches its
    ''' last line.
    ''' </summary>
    Protected lCancelaOperacion As Boolean = True
    ''' <summary>
    ''' Message form used by every mostrarMensaje overload. Both constructors create it.
    ''' </summary>
    Private frmMensajes As cnfFrmMensajes

#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Name of the control that receives the lookup result. It must match a control placed on the
    ''' form directly or one level inside a Panel.
    ''' </summary>
    Public Property EntradaDatosConsultaRapida() As String
        Get
            Return lEntradaDatosConsultaRapida
        End Get
        Set(ByVal Value As String)
            lEntradaDatosConsultaRapida = Value
        End Set
    End Property
    ''' <summary>
    ''' Screen position for grdConsultaRapida. txtConsulta_KeyPress computes it when "?" is typed,
    ''' and VisibleChanged applies it.
    ''' </summary>
    Public Property GridConsultaRapidaTop() As Integer
        Get
            Return lGridConsultaRapidaTop
        End Get
        Set(ByVal Value As Integer)
            lGridConsultaRapidaTop = Value
        End Set
    End Property
    Public Property GridConsultaRapidaLeft() As Integer
        Get
            Return lGridConsultaRapidaLeft
        End Get
        Set(ByVal Value As Integer)
            lGridConsultaRapidaLeft = Value
        End Set
    End Property
    ''' <summary>
    ''' Column whose value, from the selected row, is appended to the typed prefix to form the
    ''' returned value.
    ''' </summary>
    Public Property GridConsultaRapidaColumnaBusqueda() As String
        Get
            Return lGridConsultaRapidaColumnaBusqueda
        End Get
        Set(ByVal Value As String)
            lGridConsultaRapidaColumnaBusqueda = Value
        End Set
    End Property
    ''' <summary>
    ''' Filter column name. It indexes grdConsultaRapida.Columns, so it must name a column of
    ''' GridConsultaRapidaDT.
    ''' </summary>
    Public Property GridConsultaRapidaColumnaFiltro() As String
        Get
            Return lGridConsultaRapidaColumnaFiltro
        End Get
        Set(ByVal Value As String)
            lGridConsultaRapidaColumnaFiltro = Value
        End Set
    End Property
    ''' <summary>
    ''' Data shown in the lookup grid. VisibleChanged rebinds it each time the grid appears, and
    ''' TextChanged filters its DefaultView.
    ''' </summary>
    Public Property GridConsultaRapidaDT() As DataTable
        Get
            Return lGridConsultaRapidaDT
        End Get
        Set(ByVal Value As DataTable)
            lGridConsultaRapidaDT = Value
        End Set
    End Property
    Public Property ConsultaRapidaValorRegresado() As String
        Get
            Return lConsultaRapidaValorRegresado
        End Get
        Set(ByVal Value As String)
            lConsultaRapidaValorRegresado = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting it to False makes the next Enter in cnfFrmBase_KeyDown do nothing but re-arm it.
    ''' </summary>
    Public Property AvanzarControlEnter() As Boolean
        Get
            Return lAvanzarEnter
        End Get
        Set(ByVal Value As Boolean)
            lAvanzarEnter = Value
        End Set
    End Property
    ''' <summary>
    ''' Read by cnfFrmBase_KeyDown to decide whether Escape closes the form or is only consumed
    ''' once.
    ''' </summary>
    Public Property CerrarPantallaEsc() As Boolean
        Get
            Return lCerrarPantallaEsc
        End Get
        Set(ByVal Value As Boolean)
            lCerrarPantallaEsc = Value
        End Set
    End Property
    Public Property ControlConEnfoque() As String
        Get
            Return lControlConEnfoque
        End Get
        Set(ByVal Value As String)
            lControlConEnfoque = Value
        End Set
    End Property

#End Region
#Region "Manejo de interfaz"
#Region "Nueva interfaz"


    ''' <summary>
    ''' Applies CaracteristicasTrueBDGrid to every C1TrueDBGrid placed directly on the form or one
    ''' level inside a Panel. Deeper grids are not reached, and any error is swallowed so Load
    ''' continues.
    ''' </summary>
    Private Sub CaracteristicasTrueDBGrid()
        Try
            For Each a As Control In Me.Controls
                If TypeOf (a) Is Panel Then
                    For Each b As Control In a.Controls
                        If TypeOf (b) Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then
                            CaracteristicasTrueBDGrid(CType(b, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                        End If
                    Next
                End If
                If TypeOf (a) Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then
                    CaracteristicasTrueBDGrid(CType(a, C1.Win.C1TrueDBGrid.C1TrueDBGrid))
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Looks for the control named in EntradaDatosConsultaRapida, first at the top level and then
    ''' one level inside Panels, and returns it through the ByRef argument. It returns True when
    ''' found and the default False when there is no match.
    ''' </summary>
    Private Function BuscarObjEntradaDatosConsulta(ByRef ObjEntradaDatosConsulta As Control) As Boolean
        Try
            Dim lOcConsulta As Control

            For Each a As Control In Controls
                ObjEntradaDatosConsulta = a
                If TypeOf (ObjEntradaDatosConsulta) Is Panel Then
                    For Each lOcConsulta In ObjEntradaDatosConsulta.Controls
                        If lOcConsulta.Name.ToString.Trim = EntradaDatosConsultaRapida.Trim Then
                            ObjEntradaDatosConsulta = lOcConsulta
                            Return True
                        End If
                    Next
                Else
                    If ObjEntradaDatosConsulta.Name.ToString.Trim = EntradaDatosConsultaRapida.Trim Then
                        Return True
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

    End Function
    ''' <summary>
    ''' Recursive search through Panel, GroupBox and Janus UIGroupBox containers for the container
    ''' that holds a control with the same Name as ObjBuscado. It returns that container, or Nothing
    ''' when not found. It relies on the shared ObjEncontrado flag, which the caller resets first.
    ''' </summary>
    Private Function ContenedorObjBuscado(ByVal ObjContenedor As Object, ByVal ObjBuscado As Control)
        Try
            For Each a As Control In ObjContenedor.Controls
                ' Once the flag is set, the remaining children are skipped and the current
                ' container is handed back up the recursion.
                If Me.ObjEncontrado Then
                    Return ObjContenedor
                End If
                Dim objControl As Object = a
                ' Only these three container types are searched further. A control inside any
                ' other container type is never matched.
                If TypeOf objControl Is Panel Or TypeOf objControl Is GroupBox Or TypeOf objControl Is Janus.Windows.EditControls.UIGroupBox Then
                    Dim valor As Object = ContenedorObjBuscado(objControl, ObjBuscado)
                    If valor IsNot Nothing Then
                        ' A nested result replaces the current container, so the innermost
                        ' container holding the control is the one returned.
                        ObjContenedor = valor
                    End If
                ElseIf objControl.name = ObjBuscado.Name Then
                    Me.ObjEncontrado = True
                End If
            Next
            ' When nothing matched, this level returns Nothing, so a fruitless nested search does
            ' not replace ObjContenedor above.
            Return IIf(Me.ObjEncontrado = True, ObjContenedor, Nothing)
        Catch ex As Exception
            Throw New Exception("", ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Ordinal positions 0 to 10 of the product lookup columns. FormatoGridConsultaRapidaProductos
    ''' addresses the same columns by these indices.
    ''' </summary>
    Public Enum ColumnaGridConsultaProductos
        lCGCcodigoProducto
        lCGCcodigoRelacionado
        lCGCdescripcionProducto
        lCGCestatus
        lCGCcodigoDepartamento
        lCGCdescripcionDepartamento
        lCGCprecioVenta
        lCGCgravaIVA
        lCGCexistenciaActual
        lCGCunidad
        lCGCprecioMaximoPublico
    End Enum

    ''' <summary>
    ''' Horizontal alignment passed to MuestraEtiquetaResaltada. Its numeric value is assigned to
    ''' TextHAlign by implicit conversion.
    ''' </summary>
    Public Enum AlineacionTexto As Byte
        Izquierda = 1
        Centrado = 2
        Derecha = 3
    End Enum

    ''' <summary>
    ''' Gives an Infragistics label the highlighted background, a floating solid outer border,
    ''' middle vertical alignment and the requested horizontal alignment. Failures are rethrown with
    ''' a descriptive message.
    ''' </summary>
    Public Sub MuestraEtiquetaResaltada(ByVal lblEtiqueta As Infragistics.Win.Misc.UltraLabel, ByVal alineacion As AlineacionTexto)
        Try
            lblEtiqueta.Appearance.BackColor = ColorEtiquetaResaltada
            lblEtiqueta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.FloatingSolid
            lblEtiqueta.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            lblEtiqueta.Appearance.TextHAlign = alineacion
        Catch ex As Exception
            Throw New Exception("Error al configurar la etiqueta resaltada", ex)
        End Try
    End Sub
    Public Sub FormatearParaEnfoque(ByVal txtCaptura As Control)
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared look to one grid: colours for the highlighted and selected row, whole-row
    ''' marquee, centred cells, banner header, alternating row colours and filter-bar style. The
    ''' colour fields are read at call time.
    ''' </summary>
    Public Sub CaracteristicasTrueBDGrid(ByVal lGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Try
            With lGrid
                .HighLightRowStyle.BackColor = ColorFondoTrueDBGridRenglonSeleccionado
                .HighLightRowStyle.ForeColor = ColorLetraTrueDBGridRenglonSeleccionado
                .SelectedStyle.BackColor = ColorFondoTrueDBGridRenglonSeleccionado
                .SelectedStyle.ForeColor = ColorLetraTrueDBGridRenglonSeleccionado
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
                .Style.VerticalAlignment = C1.Win.C1TrueDBGrid.AlignVertEnum.Center
                .HeadingStyle.BackgroundImage = My.Resources.Resources.PHEBannerEncabezadoGridAzul
                .HeadingStyle.ForeColor = Color.Navy
                .HeadingStyle.Borders.BorderType = C1.Win.C1TrueDBGrid.BorderTypeEnum.Raised
                .HeadingStyle.Borders.Color = Color.DarkRed
                .AlternatingRows = True
                .OddRowStyle.BackColor = ColorFondoTrueDBGridOddRowStyle
                .EvenRowStyle.BackColor = ColorFondoTrueDBGridEvenRowStyle
                .FilterBarStyle.BackColor = Color.Lavender
                .FilterBarStyle.ForeColor = Color.Black
                .FilterBarStyle.Borders.BorderType = C1.Win.C1TrueDBGrid.BorderTypeEnum.Raised
                .FilterBarStyle.Borders.Color = Color.Black
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the checked Janus radio button stand out: it gets Segoe UI 15 in navy, and every other
    ''' Janus radio button placed directly on the form goes back to Segoe UI 10 in black. An
    ''' unchecked button only resets itself.
    ''' </summary>
    Public Sub RadioButtonJanusChecked(ByVal lRadioButton As Janus.Windows.EditControls.UIRadioButton)
        Try
            If lRadioButton.Checked Then
                ' Only direct children of the form are reset. Radio buttons inside panels or group
                ' boxes keep their font.
                For Each a As Control In Me.Controls
                    If TypeOf (a) Is Janus.Windows.EditControls.UIRadioButton Then
                        If a.Name <> lRadioButton.Name Then
                            a.Font = New Font("Segoe UI", 10)
                            a.ForeColor = Color.Black
                        End If
                    End If
                Next
                lRadioButton.Font = New Font("Segoe UI", 15)
                lRadioButton.ForeColor = Color.Navy
            Else
                lRadioButton.Font = New Font("Segoe UI", 10)
                lRadioButton.ForeColor = Color.Black
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a DataView row-filter expression from the FilterText of each grid column and applies
    ''' it to the table's DefaultView. The expression is also returned. Each column is matched by
    ''' its DataField name and treated according to its data type.
    ''' </summary>
    Public Function filtrarTrueDBGridPorTextCaptura(ByRef grdGrid As C1.Win.C1TrueDBGrid.C1TrueDBGrid, ByRef dtTablaFunc As DataTable) As String
        Try
            Dim sb As New Text.StringBuilder
            Dim band As Boolean = False
            Dim lValorFiltro As String = ""
            Dim vFecha As String
            Dim tFecha As String
            Dim c1Col As C1.Win.C1TrueDBGrid.C1DataColumn
            For Each c1Col In grdGrid.Columns
                If c1Col.FilterText.Length > 0 Then

                    ' Conditions are joined with AND, so a row must satisfy every column filter.
                    If sb.Length > 0 Then
                        sb.Append(" AND ")
                    End If

                    ' The column's type comes from the DataTable, not the grid. If a DataField has
                    ' no matching DataTable column, the exception is rewrapped.
                    Select Case System.Type.GetTypeCode(dtTablaFunc.Columns.Item(c1Col.DataField).DataType)
                        Case TypeCode.String
                            lValorFiltro = c1Col.FilterText
                            ' Quotes are doubled, and % and * are bracketed so LIKE treats them as
                            ' literal characters, not wildcards.
                            lValorFiltro = lValorFiltro.Replace("'", "''")
                            lValorFiltro = lValorFiltro.Replace("%", "[%]")
                            lValorFiltro = lValorFiltro.Replace("*", "[*]")
                            ' Substring match: FilterText O'Br on column Nombre gives [Nombre]
                            ' LIKE '*O''Br*'.
                            sb.Append("[" & c1Col.DataField & "] LIKE '*" & lValorFiltro & "*'")
                        Case TypeCode.Boolean
                            ' Boolean columns compare against the typed text as a quoted literal,
                            ' which the DataView converts.
                            sb.Append("[" & c1Col.DataField & "] = '" & c1Col.FilterText & "'")
                        Case TypeCode.DateTime
                            If IsDate(c1Col.FilterText) Then
                                tFecha = c1Col.NumberFormat
                                ' A typed date is re-rendered with the column's NumberFormat, so
                                ' the literal matches how the grid displays that column.
                                vFecha = Date.Parse(c1Col.FilterText).ToString(tFecha)
                                sb.Append("[" & c1Col.DataField & "] = '" & vFecha & "'")
                            Else
                                ' An unparseable date adds an always-true condition, so the AND
                                ' chain stays well formed.
                                sb.Append("'1' = '1'")
                            End If
                        Case Else
                            ' Numeric columns compare for equality with the typed text.
                            If IsNumeric(c1Col.FilterText) Then
                                sb.Append("[" & c1Col.DataField & "] = '" & c1Col.FilterText & "'")
                            End If
                    End Select
                End If
            Next

            If band = False Then
                ' Setting RowFilter refreshes any control bound to DefaultView at once.
                dtTablaFunc.DefaultView.RowFilter = sb.ToString()
            End If
            Return sb.ToString
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Binds GridConsultaRapidaDT to grdConsultaRapida and locks it down: no editing, sorting,
    ''' column moves, dragging, splits or resizing. Only description, price and stock are left
    ''' visible, with fixed widths and number formats. The indices assume the column order of
    ''' ColumnaGridConsultaProductos.
    ''' </summary>
    Public Sub FormatoGridConsultaRapidaProductos()
        Try
            With grdConsultaRapida
                .DataSource = GridConsultaRapidaDT
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 505
                .AllowColMove = False
                .AllowDrag = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
                .AllowVerticalSplit = False

                ' Hidden by index: 0 product code, 1 related code, 3 status, 4 department code, 5
                ' department description, 7 VAT flag, 9 unit, 10 maximum public price.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(4).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False 'iva
                .Splits(0).DisplayColumns(3).Visible = False 'estatus de Inact/Act
                .Splits(0).DisplayColumns(9).Visible = False 'como se vende
                .Splits(0).DisplayColumns(10).Visible = False

                .Columns(2).Caption = "Descripción"
                .Columns(6).Caption = "Precio"
                .Columns(8).Caption = "Existencia"

                ' Every column is locked, visible or not, so nothing in the grid can be edited.
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True
                .Splits(0).DisplayColumns(8).Locked = True

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(7).Locked = True 'iva
                .Splits(0).DisplayColumns(3).Locked = True 'estatus de Inact/Act
                .Splits(0).DisplayColumns(9).Locked = True 'como se vende
                .Splits(0).DisplayColumns(10).Locked = True

                ' The three visible widths add up to 300 + 100 + 80 = 480 pixels, inside the
                ' 505-pixel grid width.
                .Splits(0).DisplayColumns(2).Width = 300
                .Splits(0).DisplayColumns(6).Width = 100
                .Splits(0).DisplayColumns(8).Width = 80

                ' Price shows thousands separators and two decimals, so 1234.5 displays as
                ' 1,234.50.
                .Splits(0).DisplayColumns(6).DataColumn.NumberFormat = "###,##0.00"

                ' Stock shows no decimals, so 12.6 displays as 13.
                .Splits(0).DisplayColumns(8).DataColumn.NumberFormat = "###,##0"

                .Splits(0).DisplayColumns(2).AllowSizing = False
                .Splits(0).DisplayColumns(6).AllowSizing = False
                .Splits(0).DisplayColumns(8).AllowSizing = False

                .Splits(0).DisplayColumns(0).AllowSizing = False
                .Splits(0).DisplayColumns(1).AllowSizing = False
                .Splits(0).DisplayColumns(4).AllowSizing = False
                .Splits(0).DisplayColumns(5).AllowSizing = False
                .Splits(0).DisplayColumns(7).AllowSizing = False
                .Splits(0).DisplayColumns(3).AllowSizing = False
                .Splits(0).DisplayColumns(9).AllowSizing = False
                .Splits(0).DisplayColumns(10).AllowSizing = False
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Branches first on Environment.OSVersion.Platform, then on the major and minor version
    ''' numbers, to choose a label for OSVersion. Any platform other than Win32Windows or Win32NT
    ''' gets the generic unknown label.
    ''' </summary>
    Public Function obtenerVersionWindows() As String
        Try
            Dim VirtualOperatingSystem As OperatingSystem = Environment.OSVersion
            Dim OSVersion As String = ""

            ' Detectar el Id. de plataforma y la información de la versión para determinar
            ' la versión de Windows.
            Select Case VirtualOperatingSystem.Platform
                Case PlatformID.Win32Windows
                    Select Case VirtualOperatingSystem.Version.Minor
                        Case 0
                            OSVersion = "Windows 95"
                        Case 10
                            If VirtualOperatingSystem.Version.Revision.ToString() = "2222A" Then
                                OSVersion = "Windows 98 Second Edition"
                            Else
                                OSVersion = "Windows 98"
                            End If
                        Case 90
                            OSVersion = "Windows Me"
                    End Select
                    Exit Select

                Case PlatformID.Win32NT
                    Select Case VirtualOperatingSystem.Version.Major
                        Case 3
                            OSVersion = "Windows NT 3.51"
                        Case 4
                            OSVersion = "Windows NT 4.0"
                        Case 5
                            Select Case VirtualOperatingSystem.Version.Minor
                                Case 0
                                    OSVersion = "Windows 2000"
                                Case 1
                                    OSVersion = "Windows XP"
                                Case 2
                                    OSVersion = "Windows 2003 Server"
                            End Select
                        Case 6
                            Select Case VirtualOperatingSystem.Version.Minor
                                Case 0
                                    OSVersion = "Windows Vista"
                                Case 1
                                    OSVersion = "Windows XP"
                                Case 2
                                    OSVersion = "Windows 2003 Server"
                            End Select
                    End Select
                    Exit Select

                Case Else
                    OSVersion = "S.O no conocido"
                    Exit Select
            End Select
            obtenerVersionWindows = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la versión del Sistema Operativo", ex)
        End Try

    End Function
    Public Function traeDatosCliente(ByRef dtDatosCliente As DataTable) As Boolean
        Try
            With lcnConexion
                .Command.CommandType = CommandType.StoredProcedure
                .Command.CommandText = "dbo.upCDatosCliente"
                With .Command.Parameters
                    ' The shared Command keeps parameters from earlier calls, so they are cleared
                    ' before @opcion is added.
                    .Clear()
                    .Add("@opcion", SqlDbType.TinyInt).Value = 1
                End With
            End With

            lcnConexion.ExecSPQuery(dtDatosCliente, True, SchemaType.Source, True)
            ' The connection is closed here if ExecSPQuery left it open, so the next user of
            ' lcnConexion starts from a closed state.
            If lcnConexion.Conection.State <> ConnectionState.Closed Then
                lcnConexion.Conection.Close()
            End If
            Return dtDatosCliente.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del cliente", ex)
        End Try
    End Function
    ''' <summary>
    ''' Central error handler. A base-exception message of "239" maps to the printer-unavailable
    ''' system message. Otherwise, when a license number is registered, the exception is sent to the
    ''' update web service, and a user message is chosen by exception type.
    ''' </summary>
    Friend Function mostrarMensaje(ByVal exepcion As Exception) As DialogResult
        Try
            Dim lwsActualizacion As New ActualizacionWS.wsActualizacion
            Dim lClsConfiguraciones As New ConfiguracionGeneral(Me.lcnConexion)
            Dim dtRegistros As New DataTable
            Dim llave As String = ""
            Dim excepcionBase As Exception = exepcion.GetBaseException
            Dim lExisteExcepcion As Boolean
            ' GetBaseException unwraps the layers added by the many Throw New Exception rewraps in
            ' this class, so the original message is what gets tested.
            If excepcionBase.Message = "239" Then
                Return (Me.mostrarMensaje(MENSAJE.impresoraNoDisponible))
            End If

            ' The first row of the product registration supplies the license number. An empty
            ' number skips the web-service report entirely.
            If lClsConfiguraciones.FillDataRegistroProducto(dtRegistros) Then
                llave = dtRegistros.Rows(0)("numeroLicencia").ToString()
                If llave <> "" Then
                    lExisteExcepcion = lwsActualizacion.GuardarExcepcion(exepcion.ToString, llave)
                    ' When GuardarExcepcion returns False, the client's data from traeDatosCliente
                    ' is sent through ActualizaInformacionCliente.
                    If lExisteExcepcion = False Then
                        Dim dtDatos As New ActualizacionWS.ClientesDS.ClientesDTDataTable
                        If traeDatosCliente(dtDatos) Then
                            lwsActualizacion.ActualizaInformacionCliente(dtDatos)
                        End If
                    End If
                End If
            End If
            ' Socket errors show their own message with an error icon. Every other error shows the
            ' generic notice with an exclamation icon.
            If TypeOf (excepcionBase) Is System.Net.Sockets.SocketException Then
                Return (frmMensajes.mensaje(excepcionBase.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError))
            End If

            Return (frmMensajes.mensaje("Sucedió un error en el sistema", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion))
        Catch ex As Exception
            ' If reporting or the message form fails, the base exception text is shown instead. If
            ' that also fails, a plain MessageBox titled with NOMBREProyecto is used.
            Try
                Return (frmMensajes.mensaje(exepcion.GetBaseException.ToString, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion))
            Catch exAux As Exception
                MessageBox.Show(exepcion.ToString, cnfFrmBase.NOMBREProyecto, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End Try
    End Function
    ''' <summary>
    ''' Shows a catalogued system message by its numeric code through cnfFrmMensajes.
    ''' </summary>
    Friend Function mostrarMensaje(ByVal codigoMensaje As Integer) As System.Windows.Forms.DialogResult
        Try
            Return frmMensajes.mensaje(codigoMensaje)
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar mensajes del sistema", ex)
        End Try
    End Function
    ''' <summary>
    ''' Shows free text with the chosen buttons and icon through cnfFrmMensajes.
    ''' </summary>
    Friend Function mostrarMensaje(ByVal mensaje As String,
                                   ByVal botones As cnfFrmMensajes.tipoBotones,
                                   ByVal icono As cnfFrmMensajes.tipoIcono) As System.Windows.Forms.DialogResult
        Try
            Return frmMensajes.mensaje(mensaje, botones, icono)
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar mensajes del sistema", ex)
        End Try
    End Function
#End Region


#Region "Constructores"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Constructor sobrecargado de las formas Visuales sin argumentos
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New()

        MyBase.New()
        Try
            ' Las pantallas miden 880 × 575 píxeles (cnfFrmBase_Load): no se escalan con la fuente,
            ' que fuera de Windows es otra (Arial mide 8 × 14 y no 7 × 16) y las sacaría de ese marco;
            ' la escala se apaga antes de que InitializeComponent la aplique al reanudar su diseño
            Me.SuspendLayout()
            Me.InitializeComponent()
            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
            Me.ResumeLayout(False)

            'paso de variables locales a generales
            lclsCripto = New DataCripto(LLAVECifrar)
            ' Both constructors build these encrypted values the same way, and derived forms read
            ' them through the Protected fields.
            lIDRolAdministradoresCifrado = lclsCripto.Cifrar("2    ")
            lIDRolOperadoresCifrado = lclsCripto.Cifrar("3    ")
            ' The constructor without arguments ends here: the connection, lClsBase,
            ' lCreaInstancia, ldtlistadoProductos and the sales helpers stay Nothing. Code that
            ' needs them requires the Conexion constructor.
            frmMensajes = New cnfFrmMensajes
        Catch ex As Exception

            Throw New Exception("Error al tratar de instanciar la forma base sin argumentos", ex)
        End Try

    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Constructor sobrecargado de las formas Visuales
    ''' </summary>
    ''' <param name="cn">Objeto conexión para acceder al sistema</param>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal cn As Conexion)
        ' Same layout steps as the constructor without arguments, so the autoscale setting applies
        ' to both.
        MyBase.New()

        Try
            Me.SuspendLayout()
            Me.InitializeComponent()
            Me.AutoScaleMode = Windows.Forms.AutoScaleMode.None
            Me.ResumeLayout(False)

            'paso de variables locales a generales
            lCreaInstancia = New Instanciador
            lcnConexion = cn
            ' lClsBase and the sales helpers are built on the same connection object the form
            ' keeps in lcnConexion.
            lClsBase = New ProyectoBase.ClaseBase(cn)
            ' Empty typed table for the product listing. Its columns follow the order noted above
            ' its declaration.
            ldtlistadoProductos = New ProductosDS.ListadoConsultaDTDataTable
            Me.CerrarPantallaEsc = True
            lclsCripto = New DataCripto(LLAVECifrar)
            lIDRolAdministradoresCifrado = lclsCripto.Cifrar("2    ")
            lIDRolOperadoresCifrado = lclsCripto.Cifrar("3    ")
            lClsVentas = New Ventas(cn)
            lClsPedidos = New Pedidos(cn)
            lClsDevoluciones = New Devoluciones(cn)
            frmMensajes = New cnfFrmMensajes
        Catch ex As Exception

            Throw New Exception("Error al tratar de instanciar la forma base", ex)
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Form-wide key handling for every derived form. It covers Ctrl shortcuts, Enter to advance,
    ''' Escape to hide the lookup or close the form, F1 for help and F11 for ticket reprint. Derived
    ''' forms may override it because it is Overridable.
    ''' </summary>
    Friend Overridable Sub cnfFrmBase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'cuando no hay ninguna forma abierta no hay control a observar
            If e.Control Then
                Select Case e.KeyCode
                    Case 83
                        'tiempo aire
                        lformaGeneral = Nothing
                        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmVentasTiempoAire", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                        Exit Sub
                    Case 84
                        'Pago servicios
                        lformaGeneral = Nothing
                        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmPagoServicios", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                        Exit Sub
                    Case 85
                        'ingresos
                        lformaGeneral = Nothing
                        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmIngresosCaja", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                        Exit Sub
                    Case 87
                        ' Opens the sales capture form, loads pending sale headers for the
                        ' configured branch, and either shows them in that form's pending grid
                        ' with the first row selected or shows system message 165 when there are
                        ' none.
                        Dim lClsVentas As New Ventas(lcnConexion)
                        Dim lc1FrmCapturaVentas As cajFrmCapturaVentas = Nothing
                        lCreaInstancia.Instanciar(lc1FrmCapturaVentas, "cajFrmCapturaVentas", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                        Dim dtVentasPendientes As New ventasDS.ventasPendientesCabDataTable
                        lClsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, dtVentasPendientes, 1)
                        ' The capture form's product lookup grid is hidden and its input cleared,
                        ' so focus goes to the pending-sales grid.
                        If lc1FrmCapturaVentas.grdConsulta.Visible Then
                            lc1FrmCapturaVentas.grdConsulta.Visible = False
                            lc1FrmCapturaVentas.txtEntradaDatos.Text = ""
                        End If
                        If dtVentasPendientes.Rows.Count > 0 Then
                            lc1FrmCapturaVentas.grdVentasPendientes.Visible = True
                            lc1FrmCapturaVentas.FormatoGridVentasPendientes(dtVentasPendientes)
                            lc1FrmCapturaVentas.grdVentasPendientes.Focus()
                            lc1FrmCapturaVentas.grdVentasPendientes.Row = 0
                        Else
                            Me.mostrarMensaje(165)
                        End If
                        Exit Sub

                End Select
            End If
            If e.KeyCode = Keys.Enter Then
                ' These three forms get no Enter handling from the base form.
                If Me.Name = "comFrmComprasDevoluciones" Then
                    Exit Sub
                ElseIf Me.Name = "cajFrmCapturaDevoluciones" Then
                    Exit Sub
                ElseIf Me.Name = "cajFrmCapturaVentas" Then
                    Exit Sub
                End If
                ' One-shot suppression: the Enter is eaten and the flag re-armed, so the following
                ' Enter advances normally.
                If Me.AvanzarControlEnter = False Then
                    e.SuppressKeyPress = True
                    Me.AvanzarControlEnter = True
                Else
                    ' ProcessTabKey(True) moves focus to the next control in tab order, so Enter
                    ' behaves like Tab.
                    Me.ProcessTabKey(True)
                End If

            ElseIf e.KeyCode = Keys.Escape Then
                ' Escape always hides the reprint panel first, whatever form has focus.
                If mdiFrmMenu.pnlReimprimirTicket.Visible Then mdiFrmMenu.pnlReimprimirTicket.Visible = False
                ' For these form and active-control combinations, Escape is consumed and
                ' CerrarPantallaEsc restored without closing the form.
                If Me.Name = "catFrmABCdeProductos" AndAlso Me.ActiveControl.Name = "txtDepartamento" Then
                    Me.CerrarPantallaEsc = True
                    Exit Sub
                ElseIf Me.Name = "comFrmCompras" AndAlso (Me.ActiveControl.Name = "btnF9OK" Or Me.ActiveControl.Name = "btnCancelar" Or Me.ActiveControl.Name = "pnlActualizarPrecioEspecial" Or Me.ActiveControl.Name = "grdProductosPrecios") Then
                    e.SuppressKeyPress = True
                    Me.CerrarPantallaEsc = True
                    Exit Sub
                ElseIf Me.Name = "cajFrmPagoServicios" Then
                    e.SuppressKeyPress = True
                    Me.CerrarPantallaEsc = True
                    Exit Sub
                ElseIf Me.Name = "invFrmTomaInventario" Then
                    e.SuppressKeyPress = True
                    Me.CerrarPantallaEsc = True
                    Exit Sub
                ElseIf Me.Name = "catFrmABCdeProductosImportarExportar" Then
                    Exit Sub
                ElseIf Me.CerrarPantallaEsc = False Then
                    e.SuppressKeyPress = True
                    Me.CerrarPantallaEsc = True
                    Exit Sub
                Else
                    Me.Close()
                    Exit Sub
                End If
            End If

            ' F1 opens PHEManualUsuario.chm from the executable's folder. If the file is missing,
            ' an informational message appears without buttons.
            If e.KeyCode = Keys.F1 Then
                Dim RutaArchivoAyuda As String = ""
                Dim NombreProceso As String = "hh"
                Dim lProcess() As System.Diagnostics.Process
                RutaArchivoAyuda = System.IO.Directory.GetParent(Application.ExecutablePath).FullName
                RutaArchivoAyuda &= "\PHEManualUsuario.chm"
                ' Processes named "hh" are listed before the file check. Only the first one found
                ' is killed, and then the file is started through its shell association.
                lProcess = System.Diagnostics.Process.GetProcessesByName(NombreProceso)
                If My.Computer.FileSystem.GetFileInfo(RutaArchivoAyuda).Exists Then
                    If lProcess.Length > 0 Then
                        lProcess(0).Kill()
                    End If
                    System.Diagnostics.Process.Start(RutaArchivoAyuda)
                Else
                    Me.mostrarMensaje("No se encuentra el archivo de ayuda", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                End If
            End If
            ' F11 shows and enables the reprint panel on mdiFrmMenu, clears its ticket box and
            ' gives it focus.
            If e.KeyCode = Keys.F11 Then
                mdiFrmMenu.pnlReimprimirTicket.Visible = True
                mdiFrmMenu.pnlReimprimirTicket.Enabled = True
                mdiFrmMenu.txtTicket.Value = ""
                mdiFrmMenu.txtTicket.Focus()
            End If
            ' Reached only on paths without an earlier Exit Sub: the Ctrl shortcuts and the Escape
            ' branches return before this line.
            lCancelaOperacion = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Places the form at the top-left corner, copies its caption into the header label, puts the
    ''' close button at the right edge, styles the grids and then fixes the size at 880 by 575.
    ''' </summary>
    Private Sub cnfFrmBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim lClsResizeForm As ProyectoBase.clsResizeForm
            Me.Top = 0
            Me.Left = 0

            Me.lblEncabezadoForma.Text = Me.Text
            Me.btnCerrar.BringToFront()
            ' The close button's position uses the width the form has at this point, before the
            ' size is fixed below.
            Me.btnCerrar.Left = Me.Width - btnCerrar.Width + 1
            CaracteristicasTrueDBGrid()
            Me.Width = 880
            Me.Height = 575
            lClsResizeForm = New ProyectoBase.clsResizeForm
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the operation as not cancelled before closing, the same flag KeyDown clears.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Try
            lCancelaOperacion = False
            Me.Close()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking a lookup row returns its value through ConsultaRapidaValorRegresado and
    ''' hides the grid. It does nothing unless the input control named in EntradaDatosConsultaRapida
    ''' is found.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Dim objEntradaDatos As New System.Windows.Forms.Control
            Dim lExisteEntradaDatosConsulta As Boolean = False
            lExisteEntradaDatosConsulta = BuscarObjEntradaDatosConsulta(objEntradaDatos)


            If lExisteEntradaDatosConsulta Then
                Dim lValor As String = ""
                ' Text that does not start with "?" keeps its leading digits as a prefix. For
                ' input 3?coca with selected value 7501, the result is 37501.
                If objEntradaDatos.Text.Substring(0, 1) <> "?" Then
                    For i As Integer = 0 To objEntradaDatos.Text.Trim.Length - 1
                        If objEntradaDatos.Text.Substring(i, 1) = "?" Then
                            Exit For
                        ElseIf Not IsNumeric(objEntradaDatos.Text.Substring(i, 1)) Then
                            ' A non-digit before "?" aborts the lookup, and the returned value
                            ' becomes "0".
                            ConsultaRapidaValorRegresado = 0
                            Exit Sub
                        Else
                            lValor &= objEntradaDatos.Text.Substring(i, 1)
                        End If

                    Next
                    ' The row value is read with the grid's late-bound Item accessor, using the
                    ' current row and the search column name.
                    lValor += sender.Item(sender.Row, GridConsultaRapidaColumnaBusqueda)
                Else
                    lValor = sender.Item(sender.Row, GridConsultaRapidaColumnaBusqueda)
                End If
                ConsultaRapidaValorRegresado = lValor
                ' Hiding the grid and restoring CerrarPantallaEsc means the next Escape closes the
                ' form again.
                grdConsultaRapida.Visible = False
                Me.CerrarPantallaEsc = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Letters typed while the lookup grid has focus are sent to the input control, so the search
    ''' text keeps growing without leaving the grid. The input must be a C1TextBox for the cast to
    ''' work.
    ''' </summary>
    Private Sub grdConsultaRapida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdConsultaRapida.KeyPress
        Try
            Dim objEntradaDatos As New System.Windows.Forms.Control
            Dim lExisteEntradaDatosConsulta As Boolean = False
            lExisteEntradaDatosConsulta = BuscarObjEntradaDatosConsulta(objEntradaDatos)
            If lExisteEntradaDatosConsulta Then
                If Char.IsLetter(e.KeyChar) Then
                    With CType(objEntradaDatos, C1.Win.C1Input.C1TextBox)
                        ' The caret is moved to the end before and after focusing and appending,
                        ' so the new letter lands at the end of the text.
                        .SelectionStart = .Text.Trim.Length
                        .Focus()
                        .SelectionStart = .Text.Trim.Length
                        .Text &= CStr(e.KeyChar)
                        .SelectionStart = .Text.Trim.Length
                    End With
                End If
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard inside the lookup grid. Backspace trims the input, Escape cancels, and Enter
    ''' returns the selected value the same way a double-click does.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Try
            Dim objEntradaDatos As New System.Windows.Forms.Control
            Dim lExisteEntradaDatosConsulta As Boolean = False
            Dim lValor As String

            lExisteEntradaDatosConsulta = BuscarObjEntradaDatosConsulta(objEntradaDatos)

            If lExisteEntradaDatosConsulta Then

                ' Backspace removes the last character of the trimmed text, and the caret stays at
                ' the end.
                If e.KeyCode = Keys.Back Then
                    objEntradaDatos.Focus()
                    DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).SelectionStart = objEntradaDatos.Text.Trim.Length
                    objEntradaDatos.Text = objEntradaDatos.Text.Remove(objEntradaDatos.Text.Trim.Length - 1)
                    DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).SelectionStart = DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Trim.Length
                End If

                ' Escape hides the grid, empties the input and gives it focus back, so the typed
                ' search is discarded.
                If e.KeyCode = Keys.Escape Then
                    grdConsultaRapida.Visible = False
                    objEntradaDatos.Text = ""
                    objEntradaDatos.Focus()
                    Exit Sub
                End If
                ' Enter builds the returned value as in the double-click handler: leading digits
                ' before "?" plus the selected row's search-column value, or "0" when a non-digit
                ' appears first.
                If e.KeyCode = Keys.Enter Then
                    lValor = ""
                    If DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Substring(0, 1) <> "?" Then
                        For i As Integer = 0 To DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Trim.Length - 1
                            If DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Substring(i, 1) = "?" Then
                                Exit For
                            ElseIf Not IsNumeric(DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Substring(i, 1)) Then
                                ConsultaRapidaValorRegresado = 0
                                Exit Sub
                            Else
                                lValor &= DirectCast(objEntradaDatos, C1.Win.C1Input.C1TextBox).Text.Substring(i, 1)
                            End If

                        Next
                        lValor += sender.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    Else
                        lValor = sender.Item(sender.Row, GridConsultaRapidaColumnaBusqueda)
                    End If
                    ConsultaRapidaValorRegresado = lValor
                    grdConsultaRapida.Visible = False
                    Me.CerrarPantallaEsc = True
                End If

            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Each time the lookup grid becomes visible, it is placed at the stored position, rebound to
    ''' GridConsultaRapidaDT and brought to the front. CerrarPantallaEsc is then cleared, so the
    ''' next Escape in KeyDown does not close the form.
    ''' </summary>
    Private Sub grdConsultaRapida_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.VisibleChanged
        Try
            With sender
                ' When no position was computed (both values zero), a default of 480,480 is used.
                If Me.GridConsultaRapidaLeft = 0 And Me.GridConsultaRapidaTop = 0 Then
                    Me.GridConsultaRapidaLeft = 480
                    Me.GridConsultaRapidaTop = 480
                End If

                If .Visible Then
                    .Top = Me.GridConsultaRapidaTop
                    .Left = Me.GridConsultaRapidaLeft
                    .DataSource = GridConsultaRapidaDT
                    .BringToFront()
                    Me.CerrarPantallaEsc = False
                End If
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' While the lookup grid is open, Up and Down in the input move focus to the grid and shift its
    ''' current row by one. The keystroke is suppressed so the text box does not handle it.
    ''' </summary>
    Friend Sub txtConsulta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsulta.KeyDown
        Try
            If Me.grdConsultaRapida.Visible Then
                If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
                    Me.grdConsultaRapida.Focus()
                    If e.KeyCode = Keys.Up Then
                        Me.grdConsultaRapida.Row -= 1
                    Else
                        Me.grdConsultaRapida.Row += 1
                    End If
                    e.SuppressKeyPress = True
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters keystrokes in txtConsulta. "?" positions the lookup grid, Escape trims the text back
    ''' to its numeric prefix, backspace passes through, non-numeric keys are mostly rejected once
    ''' text exists, and digits go through the lClsBase numeric-entry rules.
    ''' </summary>
    Friend Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            Dim lValor As String = ""
            Dim lInsertoEntradaDatosConsulta As Boolean = False

            ' The grid goes below the input when the container has room for it, otherwise above
            ' it. Example: container height 400, input top 50 and height 20, grid height 200: 400
            ' - 70 = 330 > 200, so top = 71 plus the container's top.
            If CStr(e.KeyChar) = "?" Then
                ' The flag is reset before the recursive search, as ContenedorObjBuscado requires.
                ObjEncontrado = False
                Dim objpanel As Object = ContenedorObjBuscado(Me, sender)
                If (objpanel.Height - (sender.top + sender.Height)) > Me.grdConsultaRapida.Height Then
                    Me.GridConsultaRapidaTop = sender.Top + sender.Height
                    Me.GridConsultaRapidaTop += 1
                    Me.GridConsultaRapidaTop += objpanel.top
                Else
                    ' Placed above, with a 2-pixel gap between the grid's bottom and the input's
                    ' top, then shifted by the container's offset.
                    Me.GridConsultaRapidaTop = (sender.Top - Me.grdConsultaRapida.Height) - 2
                    Me.GridConsultaRapidaTop += objpanel.Top
                End If
                ' The horizontal position is always 100, whatever the input's position.
                Me.GridConsultaRapidaLeft = 100

            End If
            ' Escape hides the grid. Text starting with "?" is cleared. Otherwise the text is
            ' rebuilt from its characters while each one is numeric, and the method returns
            ' unchanged at the first character that is not.
            If e.KeyChar = Chr(27) Then
                grdConsultaRapida.Visible = False
                If sender.Text.Trim.Length > 0 Then
                    If sender.Text.Substring(0, 1) = "?" Then
                        sender.Text = ""
                    Else
                        Dim lEntradaDatos As String = ""
                        For i As Integer = 0 To sender.Text.Trim.Length - 1
                            If Not IsNumeric(sender.text.substring(i, 1)) Then
                                lValor = ""
                                Exit Sub
                            Else
                                If sender.Text.Substring(i, 1) = "?" Then Exit For
                                lEntradaDatos &= sender.Text.Substring(i, 1)
                            End If
                        Next
                        sender.Text = (lEntradaDatos)
                    End If
                    grdConsultaRapida.Visible = False
                    sender.SelectionStart = sender.Text.Trim.Length
                End If
            End If
            ' Backspace returns right away, so deleting is never blocked by the numeric rules
            ' below.
            If e.KeyChar = Chr(8) Then
                If Strings.Right(sender.Text, 1) = "$" Or Strings.Right(sender.Text, 1) = "*" Or Strings.Right(sender.Text, 1) = "%" Then
                Else
                End If
                Exit Sub
            End If

            ' Once text exists, non-numeric keys other than "?" and "." are rejected, except on
            ' comFrmComprasDevoluciones. On empty text they pass, which lets "?" start a lookup.
            If Not IsNumeric(e.KeyChar) Then
                If sender.Text.Trim.Length > 0 Then
                    If CStr(e.KeyChar) <> "?" Then 'cuando la letra, signo, etc es ? no hacer el correr hasta las posiciones del ? para verificar que solo haya un signo de "?" como comodin en la entrada de datos
                        If CStr(e.KeyChar) <> "." Then
                            If Name <> "comFrmComprasDevoluciones" Then e.Handled = True
                        End If
                    Else
                        Return
                    End If

                    Exit Sub
                End If
            Else
                ' El caracter ingresado es numerico
                If lClsBase.TieneCaracteresEspeciales(sender.Text) = False Then
                    ' A leading decimal point gets a 0 in front of it, with the caret moved to the
                    ' end.
                    If CStr(e.KeyChar) = "." And sender.Text.Trim = "" Then
                        sender.Text = "0"
                        sender.SelectionStart = sender.Text.Trim.Length
                    End If
                    ' With no decimal point and nine or more characters already typed, the key is
                    ' checked without allowing a decimal point.
                    If (lClsBase.TieneDecimal(sender.Text) = False And sender.Text.Trim.Length >= 9 And CStr(e.KeyChar) <> ".") Then
                        lClsBase.CampoNumerico(e.KeyChar, "")
                    Else
                        lClsBase.CampoNumerico(e.KeyChar, ".")
                        ' Otherwise Cantidad may rewrite the key character. It receives the
                        ' current text, the key code, a limit of 9, the decimal count (lDecimales,
                        ' or 2 when that is 0) and the caret position.
                        e.KeyChar = CType(lClsBase.Cantidad(sender.Text, AscW(e.KeyChar), 9, IIf(lDecimales <> 0, lDecimales, 2), sender.SelectionStart), Char)
                    End If
                Else
                    ' Text that already holds special characters gets only the plain numeric
                    ' check.
                    lClsBase.CampoNumerico(e.KeyChar, "")
                End If

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar la consulta de productos", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Enter confirms the entry. If the lookup grid is open, the result is built from the typed
    ''' prefix and the selected row and passed to ObtieneValores; otherwise the raw text is passed.
    ''' Escape hides the grid and trims the text before "?".
    ''' </summary>
    Friend Sub txtConsulta_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            Dim lValor As String = ""
            Dim lEntradaDatos As String
            Dim i As Integer

            ' F4 on a bare "?" is ignored.
            If sender.Text = "?" And e.KeyCode = Keys.F4 Then Exit Sub

            ' F3 only moves the caret to the end of the text and stops.
            If e.KeyCode = Keys.F3 Then
                ' salimos apanir de la captura de cantidad
                sender.SelectionStart = sender.Text.Trim.Length
                If sender.Text.Trim.Length > 0 Then
                End If
                Exit Sub
            End If
            lEntradaDatos = sender.Text
            If e.KeyCode = Keys.Enter Then
                If sender.Text = "" Then Exit Sub
                ' lClsBase's previous values are cleared before each new entry is parsed.
                lClsBase.LimpiarValores()
                If Me.grdConsultaRapida.Visible Then
                    lValor = ""
                    ' With a leading "?", the result is just the selected row's search-column
                    ' value.
                    If sender.Text.Substring(0, 1) = "?" Then
                        lValor = Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                        lClsBase.ObtieneValores(lValor, Me.lDecimales)
                    Else
                        ' The characters before the first "?" form the prefix, so 2?leche with
                        ' selected value 7501 gives 27501.
                        For i = 0 To sender.Text.Trim.Length - 1
                            If Not (sender.Text.Substring(i, 1) = "?") Then
                                lValor &= sender.Text.Substring(i, 1)
                            Else
                                Exit For
                            End If
                        Next
                        lValor += Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    End If

                    lClsBase.ObtieneValores(lValor, Me.lDecimales)
                    ' The composed value is exposed to the derived form, and Escape is re-armed to
                    ' close the form.
                    Me.ConsultaRapidaValorRegresado = (lValor)
                    Me.CerrarPantallaEsc = True
                Else
                    ' Without the lookup grid, the typed text itself is parsed.
                    lClsBase.ObtieneValores(sender.Text, Me.lDecimales)
                End If
            End If
            ' Escape clears text that starts with "?" and otherwise keeps the part before "?",
            ' leaving the caret at the end.
            If e.KeyCode = Keys.Escape Then
                Me.grdConsultaRapida.Visible = False
                If sender.Text.Trim.Length > 0 Then
                    If sender.Text.Substring(0, 1) = "?" Then
                        sender.Text = ""
                    Else
                        For i = 0 To sender.Text.Trim.Length - 1
                            If Not sender.Text.Substring(i, 1) = "?" Then
                                lValor &= sender.Text.Substring(i, 1)
                            Else
                                Exit For
                            End If
                        Next
                        sender.Text = lValor
                        Me.grdConsultaRapida.Visible = False
                        sender.SelectionStart = sender.Text.Trim.Length
                    End If
                End If
                If Me.grdConsultaRapida.Visible Then
                    Me.grdConsultaRapida.Visible = False
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' While the lookup grid is visible, the text after each "?" becomes the filter column's
    ''' FilterText and a substring RowFilter on GridConsultaRapidaDT. Empty text, or text without
    ''' "?", hides the grid. Errors show system message 1.
    ''' </summary>
    Friend Sub txtConsulta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsulta.TextChanged
        Try
            Dim lConsultaRapidaFiltro As New System.Text.StringBuilder
            Dim c1Col As C1.Win.C1TrueDBGrid.C1DataColumn
            Dim lConsultaPorCodigo As Boolean
            If Me.grdConsultaRapida.Visible Then

                If sender.Text.Trim.Length > 0 Then
                    ' Every "?" in the text rebuilds the filter, so the last "?" decides the
                    ' filter text.
                    For i As Integer = 0 To sender.Text.Trim.Length - 1
                        If sender.text.substring(i, 1) = "?" Then
                            lConsultaRapidaFiltro = New Text.StringBuilder
                            c1Col = grdConsultaRapida.Columns(Me.GridConsultaRapidaColumnaFiltro)
                            'Se ejecuta para verificar si va haber un filtro o no
                            If sender.Text.Substring(i, 1) = "?" Then
                                'Se obtiene la expresión del filtro sobre el campo que se esta consultando
                                c1Col.FilterText = sender.Text.Substring(i + 1, sender.Text.Length - (i + 1))
                            Else
                                c1Col.FilterText = sender.Text.Substring(i, sender.Text.Length - i)
                            End If
                            ' Input 2?lec on filter column Descripcion gives [Descripcion] LIKE
                            ' '*lec*'.
                            lConsultaRapidaFiltro.Append("[" & c1Col.DataField & "] LIKE '*" & c1Col.FilterText & "*'")
                            Me.GridConsultaRapidaDT.DefaultView.RowFilter = lConsultaRapidaFiltro.ToString
                        End If
                    Next
                Else
                    Me.grdConsultaRapida.Visible = False
                End If
                ' A final scan checks that a "?" is still present. Deleting it closes the lookup.
                For j As Integer = 0 To sender.Text.Trim.Length - 1
                    If sender.Text.Substring(j, 1) = "?" Then lConsultaPorCodigo = True
                Next
                If Not lConsultaPorCodigo Then Me.grdConsultaRapida.Visible = False
            End If
        Catch ex As Exception
            Me.mostrarMensaje(1)
        End Try
    End Sub

    ''' <summary>
    ''' F11 at preview time shows the reprint panel and focuses its ticket box. Unlike KeyDown it
    ''' does not set Enabled, and errors are swallowed.
    ''' </summary>
    Private Sub cnfFrmBase_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        Try
            If e.KeyCode = Keys.F11 Then
                mdiFrmMenu.pnlReimprimirTicket.Visible = True
                mdiFrmMenu.txtTicket.Value = ""
                mdiFrmMenu.txtTicket.Focus()
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
