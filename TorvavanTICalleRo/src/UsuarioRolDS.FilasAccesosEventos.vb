' Defines part of a strongly typed DataSet: fifteen delegate signatures for row-change
' notifications (one per row type), typed row classes for the AccesosOperacionesCampos,
' AccesosFunciones, AccesosModulos and Aplicaciones tables, and the event-argument classes those
' delegates carry. Each typed row holds a reference to its owning typed table and reads or writes
' cells through that table's column objects, converting the boxed cell value to the property's
' declared type. Nullable columns pair a getter that turns a DBNull cast failure into
' StrongTypingException with Is…Null and Set…Null helpers, so callers should test before reading.
' Rows navigate through named DataRelations: Aplicaciones to Modulos, AccesosModulos to
' AccesosFunciones, AccesosFunciones to AccesosOperaciones, and AccesosOperaciones to
' AccesosOperacionesCampos. Each event-argument object pairs one row with the DataRowAction that
' caused the notification.
Option Strict Off
Option Explicit On

Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Each delegate in this group follows the standard sender-plus-EventArgs shape, differing only
    ''' in the event-argument class, so a handler gets the row already typed and needs no cast from
    ''' DataRow.
    ''' </summary>
    Public Delegate Sub UsuariosRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariosRowChangeEvent)

    Public Delegate Sub UsuariosConsRapidaCifradaRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariosConsRapidaCifradaRowChangeEvent)

    Public Delegate Sub UsuariosConsRapidaDescifradaRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariosConsRapidaDescifradaRowChangeEvent)

    Public Delegate Sub UsuariosAsignadosCifradosRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariosAsignadosCifradosRowChangeEvent)

    Public Delegate Sub UsuariosAsignadosDecifradosRowChangeEventHandler(ByVal sender As Object, ByVal e As UsuariosAsignadosDecifradosRowChangeEvent)

    ''' <summary>
    ''' The Modulos, Funciones, Operaciones and Campos handlers share the same two-argument
    ''' signature; a single method cannot serve two of them because each e parameter has a different
    ''' concrete type.
    ''' </summary>
    Public Delegate Sub ModulosRowChangeEventHandler(ByVal sender As Object, ByVal e As ModulosRowChangeEvent)

    Public Delegate Sub FuncionesRowChangeEventHandler(ByVal sender As Object, ByVal e As FuncionesRowChangeEvent)

    Public Delegate Sub OperacionesRowChangeEventHandler(ByVal sender As Object, ByVal e As OperacionesRowChangeEvent)

    Public Delegate Sub CamposRowChangeEventHandler(ByVal sender As Object, ByVal e As CamposRowChangeEvent)

    Public Delegate Sub OperacionesCamposRowChangeEventHandler(ByVal sender As Object, ByVal e As OperacionesCamposRowChangeEvent)

    ''' <summary>
    ''' The Accesos… delegates are matched one-to-one with the Accesos… event-argument classes
    ''' defined further down in this file.
    ''' </summary>
    Public Delegate Sub AccesosOperacionesRowChangeEventHandler(ByVal sender As Object, ByVal e As AccesosOperacionesRowChangeEvent)

    Public Delegate Sub AccesosOperacionesCamposRowChangeEventHandler(ByVal sender As Object, ByVal e As AccesosOperacionesCamposRowChangeEvent)

    Public Delegate Sub AccesosFuncionesRowChangeEventHandler(ByVal sender As Object, ByVal e As AccesosFuncionesRowChangeEvent)

    Public Delegate Sub AccesosModulosRowChangeEventHandler(ByVal sender As Object, ByVal e As AccesosModulosRowChangeEvent)

    Public Delegate Sub AplicacionesRowChangeEventHandler(ByVal sender As Object, ByVal e As AplicacionesRowChangeEvent)

    Partial Public Class AccesosOperacionesCamposRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Strongly typed row for AccesosOperacionesCampos; reads and writes go through the
        ''' tableAccesosOperacionesCampos field that points at the owning table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDCampo() As Long
            Get
                ' IDCampo has no Try block and no null helpers, so a DBNull here surfaces as a
                ' plain InvalidCastException from the Long conversion rather than a
                ' StrongTypingException.
                Return CType(Me(Me.tableAccesosOperacionesCampos.IDCampoColumn), Long)
            End Get
            Set(ByVal value As Long)
                ' Outside a BeginEdit/EndEdit block, each assignment through the row indexer is
                ' validated and raises the column and row change notifications at once.
                Me(Me.tableAccesosOperacionesCampos.IDCampoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NombreCampo() As String
            Get
                Try
                    ' CType of a DBNull cell to String raises InvalidCastException; the Catch
                    ' below relies on that to detect a null value.
                    Return CType(Me(Me.tableAccesosOperacionesCampos.NombreCampoColumn), String)
                Catch e As Global.System.InvalidCastException
                    ' Rethrows with the table and column named and keeps the cast failure as the
                    ' inner exception, so call IsNombreCampoNull first when the column may be
                    ' empty.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCampo' in table 'AccesosOperacionesCampos' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAccesosOperacionesCampos.NombreCampoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Derecho is Long in this table but Byte in AccesosFunciones and AccesosModulos, so
        ''' copying a value from here into those rows needs a narrowing conversion that fails above
        ''' 255.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Derecho() As Long
            Get
                Try
                    Return CType(Me(Me.tableAccesosOperacionesCampos.DerechoColumn), Long)
                Catch e As Global.System.InvalidCastException
                    ' Only InvalidCastException is translated; any other exception from the
                    ' conversion propagates unchanged.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'AccesosOperacionesCampos' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableAccesosOperacionesCampos.DerechoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Navigates the AccesosOperaciones_AccesosOperacionesCampos relation by its name, so
        ''' renaming that relation breaks this property at run time, not at build time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AccesosOperacionesRowParent() As AccesosOperacionesRow
            Get
                ' GetParentRow returns Nothing when no parent row carries the matching key, and
                ' CType of Nothing stays Nothing, so callers must check the result before using
                ' it.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccesosOperaciones_AccesosOperacionesCampos")), AccesosOperacionesRow)
            End Get
            Set(ByVal value As AccesosOperacionesRow)
                ' SetParentRow copies the parent's key values into this row's foreign-key columns,
                ' which is how the link is actually stored.
                Me.SetParentRow(value, Me.Table.ParentRelations("AccesosOperaciones_AccesosOperacionesCampos"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNombreCampoNull() As Boolean
            ' IsNull checks the current value of the cell, so a freshly added row whose column was
            ' never set reports True unless the column has a default.
            Return Me.IsNull(Me.tableAccesosOperacionesCampos.NombreCampoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNombreCampoNull()
            ' Convert.DBNull is the same value as DBNull.Value; writing it is the only way to
            ' clear a typed column, because the typed setters take non-nullable types or a String.
            Me(Me.tableAccesosOperacionesCampos.NombreCampoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDerechoNull() As Boolean
            ' Use this guard before reading Derecho, since the getter above throws on a null cell.
            Return Me.IsNull(Me.tableAccesosOperacionesCampos.DerechoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDerechoNull()
            Me(Me.tableAccesosOperacionesCampos.DerechoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Typed row for AccesosFunciones; it sits between an AccesosModulos parent and its
    ''' AccesosOperaciones children in the relation chain.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosFuncionesRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Caches the owning table already cast to its typed class so each property reaches its
        ''' column objects without casting Me.Table every time.
        ''' </summary>
        Private tableAccesosFunciones As AccesosFuncionesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the row's table to be an AccesosFuncionesDataTable; any other
            ' table would make construction fail with InvalidCastException.
            Me.tableAccesosFunciones = CType(Me.Table, AccesosFuncionesDataTable)
        End Sub

        ''' <summary>
        ''' IDAplicacion is Integer while IDModulo and IDFuncion are Long, so key comparisons across
        ''' these columns need care with widening.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDAplicacion() As Integer
            Get
                ' Key columns have no Try block: a DBNull here raises the raw InvalidCastException
                ' from CType.
                Return CType(Me(Me.tableAccesosFunciones.IDAplicacionColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAccesosFunciones.IDAplicacionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDModulo() As Long
            Get
                Return CType(Me(Me.tableAccesosFunciones.IDModuloColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableAccesosFunciones.IDModuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDFuncion() As Long
            Get
                Return CType(Me(Me.tableAccesosFunciones.IDFuncionColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableAccesosFunciones.IDFuncionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NombFuncion() As String
            Get
                Try
                    ' A DBNull cell makes this String conversion fail, which the Catch turns into
                    ' a StrongTypingException naming NombFuncion.
                    Return CType(Me(Me.tableAccesosFunciones.NombFuncionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombFuncion' in table 'AccesosFunciones' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAccesosFunciones.NombFuncionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Derecho() As Byte
            Get
                Try
                    ' With Option Strict Off, CType converts whatever numeric value the cell
                    ' holds; a value outside 0 to 255 raises OverflowException, which the Catch
                    ' does not translate.
                    Return CType(Me(Me.tableAccesosFunciones.DerechoColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'AccesosFunciones' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                ' The Byte parameter type limits what callers can write here to 0 through 255.
                Me(Me.tableAccesosFunciones.DerechoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AccesosModulosRowParent() As AccesosModulosRow
            Get
                ' Looks up the AccesosModulos_AccesosFunciones relation by name on each call;
                ' Nothing is returned when the module row is absent.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccesosModulos_AccesosFunciones")), AccesosModulosRow)
            End Get
            Set(ByVal value As AccesosModulosRow)
                ' Assigning a different AccesosModulosRow moves this function under that module by
                ' rewriting its key columns.
                Me.SetParentRow(value, Me.Table.ParentRelations("AccesosModulos_AccesosFunciones"))
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNombFuncionNull() As Boolean
            Return Me.IsNull(Me.tableAccesosFunciones.NombFuncionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNombFuncionNull()
            Me(Me.tableAccesosFunciones.NombFuncionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDerechoNull() As Boolean
            ' Check this before reading Derecho; the getter throws when the cell is null.
            Return Me.IsNull(Me.tableAccesosFunciones.DerechoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDerechoNull()
            Me(Me.tableAccesosFunciones.DerechoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetAccesosOperacionesRows() As AccesosOperacionesRow()
            ' GetChildRows returns an empty array when there are no children; the CType to
            ' AccesosOperacionesRow() succeeds only when the returned array's runtime element type
            ' is that typed row.
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("AccesosFunciones_AccesosOperaciones")), AccesosOperacionesRow())
        End Function
    End Class

    ''' <summary>
    ''' Typed row for AccesosModulos, the top of the Accesos chain shown here; it parents
    ''' AccesosFunciones rows.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosModulosRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning AccesosModulosDataTable, filled once in the constructor
        ''' below.
        ''' </summary>
        Private tableAccesosModulos As AccesosModulosDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Fails with InvalidCastException if this row's table is not an
            ' AccesosModulosDataTable.
            Me.tableAccesosModulos = CType(Me.Table, AccesosModulosDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableAccesosModulos.IDAplicacionColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAccesosModulos.IDAplicacionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDModulo() As Long
            Get
                Return CType(Me(Me.tableAccesosModulos.IDModuloColumn), Long)
            End Get
            Set(ByVal value As Long)
                Me(Me.tableAccesosModulos.IDModuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NombModulo() As String
            Get
                ' NombModulo has no Try block and no Is/Set…Null helpers, so reading a DBNull cell
                ' throws a plain InvalidCastException.
                Return CType(Me(Me.tableAccesosModulos.NombModuloColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableAccesosModulos.NombModuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Derecho() As Byte
            Get
                Try
                    ' Byte conversion: InvalidCastException for DBNull is wrapped, while an
                    ' out-of-range number raises an unwrapped OverflowException.
                    Return CType(Me(Me.tableAccesosModulos.DerechoColumn), Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'AccesosModulos' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Byte)
                Me(Me.tableAccesosModulos.DerechoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDerechoNull() As Boolean
            ' The only null check on this row is for Derecho; the other three columns offer none.
            Return Me.IsNull(Me.tableAccesosModulos.DerechoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDerechoNull()
            Me(Me.tableAccesosModulos.DerechoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetAccesosFuncionesRows() As AccesosFuncionesRow()
            ' Returns the functions whose foreign key matches this module's key, through the
            ' AccesosModulos_AccesosFunciones relation; an empty array when none match.
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("AccesosModulos_AccesosFunciones")), AccesosFuncionesRow())
        End Function
    End Class

    ''' <summary>
    ''' Typed row for Aplicaciones; IDAplicacion here is the Integer key that Modulos rows point to
    ''' through the Aplicaciones_Modulos relation.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AplicacionesRow
        Inherits Global.System.Data.DataRow

        Private tableAplicaciones As AplicacionesDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the typed table; construction fails if the row belongs to any other table
            ' class.
            Me.tableAplicaciones = CType(Me.Table, AplicacionesDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDAplicacion() As Integer
            Get
                ' No null handling on the key column: DBNull raises InvalidCastException directly.
                Return CType(Me(Me.tableAplicaciones.IDAplicacionColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAplicaciones.IDAplicacionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NombreAplicacion() As String
            Get
                Try
                    ' DBNull in NombreAplicacion makes this cast fail, and the Catch reports it as
                    ' a StrongTypingException.
                    Return CType(Me(Me.tableAplicaciones.NombreAplicacionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreAplicacion' in table 'Aplicaciones' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAplicaciones.NombreAplicacionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNombreAplicacionNull() As Boolean
            ' Guard for NombreAplicacion, whose getter throws on a null cell.
            Return Me.IsNull(Me.tableAplicaciones.NombreAplicacionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNombreAplicacionNull()
            Me(Me.tableAplicaciones.NombreAplicacionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetModulosRows() As ModulosRow()
            ' Child lookup by relation name; the typed-array cast depends on the runtime element
            ' type being ModulosRow, and no matches give an empty array.
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("Aplicaciones_Modulos")), ModulosRow())
        End Function
    End Class

    ''' <summary>
    ''' Event payload for UsuariosRowChangeEventHandler: carries the affected UsuariosRow and the
    ''' DataRowAction, such as Add, Change or Delete.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UsuariosRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set only in the constructor and exposed read-only, so a handler cannot swap the row the
        ''' event refers to, though it can still modify that row.
        ''' </summary>
        Private eventRow As UsuariosRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As UsuariosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As UsuariosRow
            Get
                ' Returns the same row object the table holds, not a copy, so edits made by a
                ' handler change the table's data.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Lets a handler distinguish, for example, a Delete from a Change before reading
                ' the row's current values.
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for UsuariosConsRapidaCifradaRowChangeEventHandler, built the same way as the
    ''' Usuarios event arguments above.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UsuariosConsRapidaCifradaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As UsuariosConsRapidaCifradaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As UsuariosConsRapidaCifradaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As UsuariosConsRapidaCifradaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for UsuariosConsRapidaDescifradaRowChangeEventHandler; same row-plus-action pairing,
    ''' typed to UsuariosConsRapidaDescifradaRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UsuariosConsRapidaDescifradaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As UsuariosConsRapidaDescifradaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As UsuariosConsRapidaDescifradaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As UsuariosConsRapidaDescifradaRow
            Get
                ' Returns the stored row reference unchanged, or Nothing if Nothing was passed to
                ' the constructor.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for UsuariosAsignadosCifradosRowChangeEventHandler.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UsuariosAsignadosCifradosRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As UsuariosAsignadosCifradosRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As UsuariosAsignadosCifradosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As UsuariosAsignadosCifradosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The action is the DataRowAction value passed at construction, unchanged.
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for UsuariosAsignadosDecifradosRowChangeEventHandler; the row type name is spelled
    ''' Decifrados, matching the delegate.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class UsuariosAsignadosDecifradosRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As UsuariosAsignadosDecifradosRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As UsuariosAsignadosDecifradosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As UsuariosAsignadosDecifradosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for ModulosRowChangeEventHandler; its Row is the ModulosRow that
    ''' AplicacionesRow.GetModulosRows can also reach.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ModulosRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ModulosRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As ModulosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As ModulosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for FuncionesRowChangeEventHandler, pairing a FuncionesRow with its DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class FuncionesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As FuncionesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As FuncionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As FuncionesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for OperacionesRowChangeEventHandler, pairing an OperacionesRow with its
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class OperacionesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As OperacionesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As OperacionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As OperacionesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for CamposRowChangeEventHandler; the row type is CamposRow, distinct from
    ''' AccesosOperacionesCamposRow.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class CamposRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CamposRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As CamposRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As CamposRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for OperacionesCamposRowChangeEventHandler.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class OperacionesCamposRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As OperacionesCamposRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As OperacionesCamposRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As OperacionesCamposRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for AccesosOperacionesRowChangeEventHandler; its Row is the same type returned by
    ''' AccesosFuncionesRow.GetAccesosOperacionesRows.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosOperacionesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccesosOperacionesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AccesosOperacionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AccesosOperacionesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for AccesosOperacionesCamposRowChangeEventHandler, carrying the
    ''' AccesosOperacionesCamposRow defined at the top of this file.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosOperacionesCamposRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccesosOperacionesCamposRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AccesosOperacionesCamposRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AccesosOperacionesCamposRow
            Get
                ' Because this is the live row, a handler reading Derecho must still guard with
                ' IsDerechoNull.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for AccesosFuncionesRowChangeEventHandler, carrying an AccesosFuncionesRow with its
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosFuncionesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccesosFuncionesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AccesosFuncionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AccesosFuncionesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for AccesosModulosRowChangeEventHandler; from its Row a handler can reach child
    ''' functions through GetAccesosFuncionesRows.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AccesosModulosRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AccesosModulosRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AccesosModulosRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AccesosModulosRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Payload for AplicacionesRowChangeEventHandler, the last of the fifteen row-plus-action
    ''' pairs.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AplicacionesRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AplicacionesRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AplicacionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AplicacionesRow
            Get
                ' A handler reading NombreAplicacion from this row should call
                ' IsNombreAplicacionNull first, because that getter throws on a null cell.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
