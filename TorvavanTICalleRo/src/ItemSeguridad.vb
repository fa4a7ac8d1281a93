' Describes one security or menu entry: application, module, function and form names, plus its
' menu level, id, parent and separator flags. Its own ItemsSeguridadDS keeps a list of operations
' and the fields under each operation. addOperacion and addCampo fill the two tables.
' CamposByOperacion and OperacionConCampos search the Campos table by operation id using
' DataTable.Select filter strings.
Imports System.Data

Public Class ItemSeguridad
    ''' <summary>
    ''' Gives the string fields empty values except lNombreForma, which stays Nothing until
    ''' NombreForma is set. Each instance gets its own empty dataset.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Sub New()
        Try
            lNombreAplicacion = ""
            lNombreModulo = ""
            lNombreFuncion = ""
            lNombreMenu = ""
            lEsElementoMenu = False
            lNivel = 0
            lIDMenu = 0
            lMenuPadre = 0
            lEsMenuPadre = False
            lEsSeparador = False
            ldsItemsSeg = New ItemsSeguridadDS
        Catch ex As Exception
            Throw New Exception("No se pudo crear la instancia de la clase. ", ex)
        End Try
    End Sub

#Region "Propiedades"
    Private lNombreAplicacion, lNombreModulo, lNombreFuncion, lNombreForma As String
    Private lNombreMenu As String
    Private lEsElementoMenu As Boolean
    ''' <summary>
    ''' Byte, so the menu level is limited to 0 through 255.
    ''' </summary>
    Private lNivel As Byte
    Private lIDMenu As Integer
    Private lMenuPadre As Integer
    Private lEsMenuPadre As Boolean
    Private lEsSeparador As Boolean
    Private ldsItemsSeg As ItemsSeguridadDS
    Public Property NombreAplicacion() As String
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNombreAplicacion
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As String)
            lNombreAplicacion = Value
        End Set
    End Property
    Public Property NombreModulo() As String
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNombreModulo
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As String)
            lNombreModulo = Value
        End Set
    End Property
    Public Property NombreFuncion() As String
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNombreFuncion
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As String)
            lNombreFuncion = Value
        End Set
    End Property
    Public Property NombreForma() As String
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNombreForma
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As String)
            lNombreForma = Value
        End Set
    End Property
    Public Property NombreMenu() As String
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNombreMenu
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As String)
            lNombreMenu = Value
        End Set
    End Property
    Public Property EsElementoMenu() As Boolean
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lEsElementoMenu
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Boolean)
            lEsElementoMenu = Value
        End Set
    End Property
    Public Property NivelMenu() As Byte
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lNivel
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Byte)
            lNivel = Value
        End Set
    End Property
    Public Property IDMenu() As Integer
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lIDMenu
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Integer)
            lIDMenu = Value
        End Set
    End Property
    Public Property MenuPadre() As Integer
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lMenuPadre
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Integer)
            lMenuPadre = Value
        End Set
    End Property
    Public Property EsMenuPadre() As Boolean
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lEsMenuPadre
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Boolean)
            lEsMenuPadre = Value
        End Set
    End Property
    Public Property EsSeparador() As Boolean
        <System.Diagnostics.DebuggerStepThrough()> Get
            Return lEsSeparador
        End Get
        <System.Diagnostics.DebuggerStepThrough()> Set(ByVal Value As Boolean)
            lEsSeparador = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live table, so rows added through it belong to this item's dataset.
    ''' </summary>
    Public ReadOnly Property Operaciones() As ItemsSeguridadDS.OperacionesDataTable
        <System.Diagnostics.DebuggerStepThrough()> Get
            Try
                Return ldsItemsSeg.Operaciones
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
    Public ReadOnly Property Campos() As ItemsSeguridadDS.CamposDataTable
        <System.Diagnostics.DebuggerStepThrough()> Get
            Try
                Return ldsItemsSeg.Campos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Default property. The argument is compared with the operation id column, and the matches are
    ''' copied into a new, detached table. For example, rows with operation ids 1, 2, 1 and an
    ''' argument of 1 give a table with two rows, and edits to it do not reach the item's dataset.
    ''' </summary>
    Default Public ReadOnly Property CamposByOperacion(ByVal IDCampo As Short) As ItemsSeguridadDS.CamposDataTable
        <System.Diagnostics.DebuggerStepThrough()> Get
            Dim dv As ItemsSeguridadDS.CamposDataTable
            Dim dtr As ItemsSeguridadDS.CamposRow
            Try
                dv = New ItemsSeguridadDS.CamposDataTable
                With ldsItemsSeg.Campos
                    ' Builds a filter string such as "IDOperaacion = 3"; a Short always gives
                    ' numeric text.
                    For Each dtr In .Select(.IDOperaacionColumn.ColumnName + " = " + IDCampo.ToString)
                        dv.AddCamposRow(dtr.IDOperaacion, dtr.NombreCampo)
                    Next
                End With
                Return dv
            Catch ex As Exception
                Throw New Exception("Error al tratar de acceder a la propiedad.", ex)
            End Try
        End Get
    End Property
    ''' <summary>
    ''' The parameter is untyped, so its ToString text goes straight into the filter. Non-numeric
    ''' text makes Select throw, and that error is wrapped.
    ''' </summary>
    Public ReadOnly Property OperacionConCampos(ByVal IDOperacion) As Boolean
        <System.Diagnostics.DebuggerStepThrough()> Get
            Try
                Return ldsItemsSeg.Campos.Select(ldsItemsSeg.Campos.IDOperaacionColumn.ColumnName + " = " + IDOperacion.ToString).Length > 0
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Returns the IDOperacion that the new row holds after the table has added it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Function addOperacion(ByVal NombreOperacion As String) As Short
        Try
            Return ldsItemsSeg.Operaciones.AddOperacionesRow(NombreOperacion).IDOperacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar la operación.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The operation id arrives as text. CShort throws on non-numeric or out-of-range values. The
    ''' method returns the operation id the field was filed under, not a field id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Function addCampo(ByVal IDOperacion As String, ByVal NombreCampo As String) As Short
        Try
            Return ldsItemsSeg.Campos.AddCamposRow(CShort(IDOperacion), NombreCampo).IDOperaacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar el campo.", ex)
        End Try
    End Function
#End Region
End Class
