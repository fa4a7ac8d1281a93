' Typed row classes for a user/role DataSet, each giving checked, typed access to one table's
' columns and to rows in related tables. Links between rows are followed by relation name:
' Aplicaciones to Modulos to Funciones to Operaciones to OperacionesCampos, with Campos as a
' second parent of OperacionesCampos, and AccesosFunciones to AccesosOperaciones to
' AccesosOperacionesCampos. Each row keeps a reference to its typed table, set in its constructor,
' and reads and writes values through that table's column objects. Nullable text, Short, Long and
' Boolean columns throw StrongTypingException when read while DBNull, so callers check the
' matching IsXNull function first. SetXNull clears a value.
Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UsuariosAsignadosDecifradosRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Writes Convert.DBNull rather than Nothing, so DataRow.IsNull on the LogIn column returns
        ''' True afterwards; the same holds for every SetXNull below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogInNull()
            Me(Me.tableUsuariosAsignadosDecifrados.LogInColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reading NombUsuario through a typed getter while this returns True would fail, so this
        ''' check comes first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.NombUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombUsuarioNull()
            Me(Me.tableUsuariosAsignadosDecifrados.NombUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports whether IDUsuarioCifrado holds DBNull; it says nothing about whether the stored
        ''' value is valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsuarioCifradoNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.IDUsuarioCifradoColumn)
        End Function
        
        ''' <summary>
        ''' Clears IDUsuarioCifrado to DBNull. The change follows the row's normal edit state, so it
        ''' can be undone with RejectChanges until AcceptChanges runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsuarioCifradoNull()
            Me(Me.tableUsuariosAsignadosDecifrados.IDUsuarioCifradoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks the resultado column for DBNull, the only state in which its typed read would
        ''' fail.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsresultadoNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.resultadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetresultadoNull()
            Me(Me.tableUsuariosAsignadosDecifrados.resultadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Column1 gets the same null check and clear pair as the other nullable columns of this
        ''' row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColumn1Null() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.Column1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColumn1Null()
            Me(Me.tableUsuariosAsignadosDecifrados.Column1Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ModulosRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Set once in the constructor, so every accessor below reaches its column object without
        ''' casting Me.Table again.
        ''' </summary>
        Private tableModulos As ModulosDataTable
        
        ''' <summary>
        ''' Friend, so code outside the assembly gets rows from the table's row factory rather than
        ''' building them. Me.Table is only available after MyBase.New, which is why the cast comes
        ''' second.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableModulos = CType(Me.Table,ModulosDataTable)
        End Sub
        
        ''' <summary>
        ''' Has no Try block: a DBNull here surfaces as a plain InvalidCastException from CType, not
        ''' a StrongTypingException, because the column is treated as always filled.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableModulos.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableModulos.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pattern as IDAplicacion. Together the two Integer values identify the module within
        ''' its application in this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableModulos.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableModulos.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable text column. CType of DBNull to String throws InvalidCastException. The getter
        ''' catches it and rethrows it as StrongTypingException with the original as inner
        ''' exception, so a caller catches one exception type for every nullable column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombModulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableModulos.NombModuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombModulo' in table 'Modulos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableModulos.NombModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Finds the relation by its name "Aplicaciones_Modulos" on each call. GetParentRow returns
        ''' Nothing when no AplicacionesRow has matching key values. The setter uses SetParentRow,
        ''' which copies the parent's key values into this row's linking columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AplicacionesRow() As AplicacionesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Aplicaciones_Modulos")),AplicacionesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Aplicaciones_Modulos"))
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when NombModulo is DBNull. Calling this before reading NombModulo avoids
        ''' the StrongTypingException the getter would throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombModuloNull() As Boolean
            Return Me.IsNull(Me.tableModulos.NombModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombModuloNull()
            Me(Me.tableModulos.NombModuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns every FuncionesRow whose key values match this module through
        ''' "FK_Modulos_Funciones". The result is an empty array, not Nothing, when the module has
        ''' no functions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFuncionesRows() As FuncionesRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_Modulos_Funciones")),FuncionesRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FuncionesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table, assigned in the constructor and used by every column accessor of
        ''' this row.
        ''' </summary>
        Private tableFunciones As FuncionesDataTable
        
        ''' <summary>
        ''' Same construction order as ModulosRow: base constructor first, then the cast of the
        ''' table this row belongs to.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFunciones = CType(Me.Table,FuncionesDataTable)
        End Sub
        
        ''' <summary>
        ''' Read without a null guard, like every Integer key here. A DBNull surfaces as
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the module identifier stored on the function row. ModulosRowParent follows the
        ''' relation that links it to a ModulosRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Third Integer key of the function row. With IDAplicacion and IDModulo it is what
        ''' OperacionesRow repeats in its own columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull NombFuncion turns the InvalidCastException from CType into a
        ''' StrongTypingException naming the column and table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombFuncion() As String
            Get
                Try 
                    Return CType(Me(Me.tableFunciones.NombFuncionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombFuncion' in table 'Funciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunciones.NombFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short column: values from -32768 to 32767. A DBNull read is wrapped in
        ''' StrongTypingException, so check IsDerechoNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Derecho() As Short
            Get
                Try 
                    Return CType(Me(Me.tableFunciones.DerechoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'Funciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunciones.DerechoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Named with a Parent suffix. Follows "FK_Modulos_Funciones" upward and returns Nothing
        ''' when no module row matches the stored keys.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ModulosRowParent() As ModulosRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Modulos_Funciones")),ModulosRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Modulos_Funciones"))
            End Set
        End Property
        
        ''' <summary>
        ''' Lets callers test NombFuncion for DBNull without the exception path in its getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombFuncionNull() As Boolean
            Return Me.IsNull(Me.tableFunciones.NombFuncionColumn)
        End Function
        
        ''' <summary>
        ''' After this call IsNombFuncionNull returns True and reading NombFuncion throws
        ''' StrongTypingException until a string is assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombFuncionNull()
            Me(Me.tableFunciones.NombFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Checks Derecho for DBNull. Reading Derecho without this check throws on a cleared row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDerechoNull() As Boolean
            Return Me.IsNull(Me.tableFunciones.DerechoColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Derecho. Assigning Nothing through the Short setter would store 0
        ''' instead, which is a different state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDerechoNull()
            Me(Me.tableFunciones.DerechoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Child operations through "FK_Funciones_Operaciones". An empty array means this function
        ''' has no operation rows loaded in the DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOperacionesRows() As OperacionesRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_Funciones_Operaciones")),OperacionesRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OperacionesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the Operaciones accessors, set once in the constructor.
        ''' </summary>
        Private tableOperaciones As OperacionesDataTable
        
        ''' <summary>
        ''' Base constructor first so Me.Table is set before it is cast to OperacionesDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOperaciones = CType(Me.Table,OperacionesDataTable)
        End Sub
        
        ''' <summary>
        ''' First of four Integer keys repeated from the application, module and function levels.
        ''' None of them has a null guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableOperaciones.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperaciones.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the module identifier on the operation row. Reading it when DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableOperaciones.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableOperaciones.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the function identifier on the operation row. FuncionesRowParent uses it, with the
        ''' other keys, to reach the parent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Return CType(Me(Me.tableOperaciones.IDFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperaciones.IDFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer key for the operation itself, read with no DBNull guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDOperacion() As Integer
            Get
                Return CType(Me(Me.tableOperaciones.IDOperacionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperaciones.IDOperacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Text column that may be DBNull; the getter turns the failed cast into
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombOperacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableOperaciones.NombOperacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombOperacion' in table 'Operaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperaciones.NombOperacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short, as in FuncionesRow, so Derecho values can be compared between the two levels
        ''' without conversion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Derecho() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOperaciones.DerechoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'Operaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperaciones.DerechoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean read only from its own column. GetOperacionesCamposRows is never consulted, so a
        ''' True value does not guarantee that child rows exist in the DataSet, and False does not
        ''' rule them out.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TieneCampos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableOperaciones.TieneCamposColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TieneCampos' in table 'Operaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperaciones.TieneCamposColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Parent function through "FK_Funciones_Operaciones". Assigning a row copies that
        ''' function's key values into this operation's linking columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FuncionesRowParent() As FuncionesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Funciones_Operaciones")),FuncionesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Funciones_Operaciones"))
            End Set
        End Property
        
        ''' <summary>
        ''' Guards NombOperacion before its getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombOperacionNull() As Boolean
            Return Me.IsNull(Me.tableOperaciones.NombOperacionColumn)
        End Function
        
        ''' <summary>
        ''' Clears NombOperacion; IsNombOperacionNull then returns True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombOperacionNull()
            Me(Me.tableOperaciones.NombOperacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards Derecho, which throws StrongTypingException when read as DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDerechoNull() As Boolean
            Return Me.IsNull(Me.tableOperaciones.DerechoColumn)
        End Function
        
        ''' <summary>
        ''' Resets Derecho to DBNull rather than to 0, so the two states stay distinguishable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDerechoNull()
            Me(Me.tableOperaciones.DerechoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' A Boolean has no null value of its own, so this check is the only way to tell an unset
        ''' TieneCampos from False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTieneCamposNull() As Boolean
            Return Me.IsNull(Me.tableOperaciones.TieneCamposColumn)
        End Function
        
        ''' <summary>
        ''' After this call the TieneCampos getter throws until True or False is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTieneCamposNull()
            Me(Me.tableOperaciones.TieneCamposColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Child rows through "FK_Operaciones_OperacionesCampos". CamposRow reaches the same table
        ''' through a different relation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOperacionesCamposRows() As OperacionesCamposRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_Operaciones_OperacionesCampos")),OperacionesCamposRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CamposRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for the Campos accessors, set in the constructor.
        ''' </summary>
        Private tableCampos As CamposDataTable
        
        ''' <summary>
        ''' Same construction order: base constructor first, then the cast of Me.Table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampos = CType(Me.Table,CamposDataTable)
        End Sub
        
        ''' <summary>
        ''' Integer key with no null guard. OperacionesCamposRow holds a column of the same name
        ''' that links to it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCampo() As Integer
            Get
                Return CType(Me(Me.tableCampos.IDCampoColumn),Integer)
            End Get
            Set
                Me(Me.tableCampos.IDCampoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable text; DBNull reads are rethrown as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCampo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCampos.NombreCampoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCampo' in table 'Campos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampos.NombreCampoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Tests NombreCampo for DBNull before a typed read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCampoNull() As Boolean
            Return Me.IsNull(Me.tableCampos.NombreCampoColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in NombreCampo, after which the NombreCampo getter throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCampoNull()
            Me(Me.tableCampos.NombreCampoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Same method name as on OperacionesRow but follows "FK_Campos_OperacionesCampos", so one
        ''' OperacionesCamposRow can appear in both parents' arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetOperacionesCamposRows() As OperacionesCamposRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("FK_Campos_OperacionesCampos")),OperacionesCamposRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OperacionesCamposRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table. This row type has two parents, CamposRow and OperacionesRow.
        ''' </summary>
        Private tableOperacionesCampos As OperacionesCamposDataTable
        
        ''' <summary>
        ''' Base constructor first, then the cast, as in the other row types.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOperacionesCampos = CType(Me.Table,OperacionesCamposDataTable)
        End Sub
        
        ''' <summary>
        ''' First of five Integer keys. None of them is guarded against DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableOperacionesCampos.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperacionesCampos.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the module identifier on the OperacionesCampos row. Reading it when DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableOperacionesCampos.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableOperacionesCampos.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the function identifier on the OperacionesCampos row, read with no DBNull guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Return CType(Me(Me.tableOperacionesCampos.IDFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperacionesCampos.IDFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the operation identifier. OperacionesRowParent uses it, with the other keys, to
        ''' reach the parent operation.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDOperacion() As Integer
            Get
                Return CType(Me(Me.tableOperacionesCampos.IDOperacionColumn),Integer)
            End Get
            Set
                Me(Me.tableOperacionesCampos.IDOperacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Links this row to a CamposRow; the CamposRow property follows the relation that uses it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCampo() As Integer
            Get
                Return CType(Me(Me.tableOperacionesCampos.IDCampoColumn),Integer)
            End Get
            Set
                Me(Me.tableOperacionesCampos.IDCampoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short right value for one field. DBNull reads become StrongTypingException; check
        ''' IsDerechoNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Derecho() As Short
            Get
                Try 
                    Return CType(Me(Me.tableOperacionesCampos.DerechoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'OperacionesCampos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperacionesCampos.DerechoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held in this row's own column. It is not read from CamposRow.NombreCampo, so the two can
        ''' differ if only one is updated.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCampo() As String
            Get
                Try 
                    Return CType(Me(Me.tableOperacionesCampos.NombreCampoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCampo' in table 'OperacionesCampos' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperacionesCampos.NombreCampoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Property named like its type. Returns Nothing when no CamposRow matches through
        ''' "FK_Campos_OperacionesCampos".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CamposRow() As CamposRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Campos_OperacionesCampos")),CamposRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Campos_OperacionesCampos"))
            End Set
        End Property
        
        ''' <summary>
        ''' Second parent, through "FK_Operaciones_OperacionesCampos". Assigning copies the
        ''' operation's key values into this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperacionesRowParent() As OperacionesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_Operaciones_OperacionesCampos")),OperacionesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_Operaciones_OperacionesCampos"))
            End Set
        End Property
        
        ''' <summary>
        ''' Guards Derecho against the StrongTypingException its getter throws on DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDerechoNull() As Boolean
            Return Me.IsNull(Me.tableOperacionesCampos.DerechoColumn)
        End Function
        
        ''' <summary>
        ''' Sets Derecho to DBNull rather than 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDerechoNull()
            Me(Me.tableOperacionesCampos.DerechoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards this row's NombreCampo, separately from the one on CamposRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCampoNull() As Boolean
            Return Me.IsNull(Me.tableOperacionesCampos.NombreCampoColumn)
        End Function
        
        ''' <summary>
        ''' Clears only this row's NombreCampo; the parent CamposRow is left unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCampoNull()
            Me(Me.tableOperacionesCampos.NombreCampoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AccesosOperacionesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for AccesosOperaciones, assigned in the constructor.
        ''' </summary>
        Private tableAccesosOperaciones As AccesosOperacionesDataTable
        
        ''' <summary>
        ''' Same order as the other constructors: base constructor, then the cast of Me.Table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccesosOperaciones = CType(Me.Table,AccesosOperacionesDataTable)
        End Sub
        
        ''' <summary>
        ''' Integer here, while the module, function and operation keys below are Long.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableAccesosOperaciones.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableAccesosOperaciones.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long, unlike the Integer IDModulo on ModulosRow. Copying this value into
        ''' ModulosRow.IDModulo needs a narrowing conversion, and a value such as 3000000000
        ''' overflows Integer, whose range ends at 2147483647.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Long
            Get
                Return CType(Me(Me.tableAccesosOperaciones.IDModuloColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperaciones.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long key. The same narrowing rule applies when it is compared with or copied into the
        ''' Integer IDFuncion of FuncionesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Long
            Get
                Return CType(Me(Me.tableAccesosOperaciones.IDFuncionColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperaciones.IDFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long key. The same Long-to-Integer narrowing applies when it is copied into
        ''' OperacionesRow.IDOperacion.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDOperacion() As Long
            Get
                Return CType(Me(Me.tableAccesosOperaciones.IDOperacionColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperaciones.IDOperacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable text; DBNull reads are rethrown as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombOperacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableAccesosOperaciones.NombOperacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombOperacion' in table 'AccesosOperaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccesosOperaciones.NombOperacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long here but Short on OperacionesRow. Assigning 40000 from this property to
        ''' OperacionesRow.Derecho overflows, because Short ends at 32767. Reading it while DBNull
        ''' throws StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Derecho() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAccesosOperaciones.DerechoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Derecho' in table 'AccesosOperaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccesosOperaciones.DerechoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean read only from this row's own column. GetAccesosOperacionesCamposRows is not
        ''' consulted, so its value is not tied to whether child rows exist.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TieneCampos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAccesosOperaciones.TieneCamposColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TieneCampos' in table 'AccesosOperaciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAccesosOperaciones.TieneCamposColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Parent through "AccesosFunciones_AccesosOperaciones". Returns Nothing when no
        ''' AccesosFuncionesRow matches the stored keys.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccesosFuncionesRowParent() As AccesosFuncionesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("AccesosFunciones_AccesosOperaciones")),AccesosFuncionesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("AccesosFunciones_AccesosOperaciones"))
            End Set
        End Property
        
        ''' <summary>
        ''' Guards NombOperacion before its getter is used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombOperacionNull() As Boolean
            Return Me.IsNull(Me.tableAccesosOperaciones.NombOperacionColumn)
        End Function
        
        ''' <summary>
        ''' Clears NombOperacion; its getter then throws until a string is set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombOperacionNull()
            Me(Me.tableAccesosOperaciones.NombOperacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guards the Long Derecho against a DBNull read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDerechoNull() As Boolean
            Return Me.IsNull(Me.tableAccesosOperaciones.DerechoColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull in Derecho rather than 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDerechoNull()
            Me(Me.tableAccesosOperaciones.DerechoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The only way to tell an unset TieneCampos from False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTieneCamposNull() As Boolean
            Return Me.IsNull(Me.tableAccesosOperaciones.TieneCamposColumn)
        End Function
        
        ''' <summary>
        ''' After this call the TieneCampos getter throws until a Boolean is assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTieneCamposNull()
            Me(Me.tableAccesosOperaciones.TieneCamposColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Children through "AccesosOperaciones_AccesosOperacionesCampos"; returns an empty array
        ''' when there are none.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAccesosOperacionesCamposRows() As AccesosOperacionesCamposRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("AccesosOperaciones_AccesosOperacionesCampos")),AccesosOperacionesCamposRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AccesosOperacionesCamposRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table, set in the constructor. This row uses the same Integer/Long key
        ''' types as AccesosOperacionesRow.
        ''' </summary>
        Private tableAccesosOperacionesCampos As AccesosOperacionesCamposDataTable
        
        ''' <summary>
        ''' Base constructor first, then the cast to AccesosOperacionesCamposDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAccesosOperacionesCampos = CType(Me.Table,AccesosOperacionesCamposDataTable)
        End Sub
        
        ''' <summary>
        ''' Integer, matching IDAplicacion on AccesosOperacionesRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableAccesosOperacionesCampos.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableAccesosOperacionesCampos.IDAplicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long, as on AccesosOperacionesRow, so values pass between those two rows without
        ''' narrowing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Long
            Get
                Return CType(Me(Me.tableAccesosOperacionesCampos.IDModuloColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperacionesCampos.IDModuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long function key, read with no DBNull guard.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Long
            Get
                Return CType(Me(Me.tableAccesosOperacionesCampos.IDFuncionColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperacionesCampos.IDFuncionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Long operation key. A DBNull here throws InvalidCastException, not
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDOperacion() As Long
            Get
                Return CType(Me(Me.tableAccesosOperacionesCampos.IDOperacionColumn),Long)
            End Get
            Set
                Me(Me.tableAccesosOperacionesCampos.IDOperacionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
