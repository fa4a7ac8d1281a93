Option Strict Off
Option Explicit On

Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UsuariosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpiraPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuarios.ExpiraPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiraPassword' in table 'Usuarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuarios.ExpiraPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaExpiracionPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuarios.FechaExpiracionPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaExpiracionPassword' in table 'Usuarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuarios.FechaExpiracionPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExpiraVigencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuarios.ExpiraVigenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExpiraVigencia' in table 'Usuarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuarios.ExpiraVigenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FechaVigencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuarios.FechaVigenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FechaVigencia' in table 'Usuarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuarios.FechaVigenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuarios.EstatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estatus' in table 'Usuarios' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuarios.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogInNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.LogInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogInNull()
            Me(Me.tableUsuarios.LogInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.PasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPasswordNull()
            Me(Me.tableUsuarios.PasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.NombUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombUsuarioNull()
            Me(Me.tableUsuarios.NombUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRolNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.RolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRolNull()
            Me(Me.tableUsuarios.RolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiraPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.ExpiraPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiraPasswordNull()
            Me(Me.tableUsuarios.ExpiraPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaExpiracionPasswordNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.FechaExpiracionPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaExpiracionPasswordNull()
            Me(Me.tableUsuarios.FechaExpiracionPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpiraVigenciaNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.ExpiraVigenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpiraVigenciaNull()
            Me(Me.tableUsuarios.ExpiraVigenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaVigenciaNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.FechaVigenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaVigenciaNull()
            Me(Me.tableUsuarios.FechaVigenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstatusNull() As Boolean
            Return Me.IsNull(Me.tableUsuarios.EstatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstatusNull()
            Me(Me.tableUsuarios.EstatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsuariosConsRapidaCifradaRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuariosConsRapidaCifrada As UsuariosConsRapidaCifradaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuariosConsRapidaCifrada = CType(Me.Table,UsuariosConsRapidaCifradaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuario() As String
            Get
                Return CType(Me(Me.tableUsuariosConsRapidaCifrada.IDUsuarioColumn),String)
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaCifrada.IDUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaCifrada.LogInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogIn' in table 'UsuariosConsRapidaCifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaCifrada.LogInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaCifrada.NombUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombUsuario' in table 'UsuariosConsRapidaCifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaCifrada.NombUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rol() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaCifrada.RolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rol' in table 'UsuariosConsRapidaCifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaCifrada.RolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaCifrada.EstatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estatus' in table 'UsuariosConsRapidaCifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaCifrada.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogInNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaCifrada.LogInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogInNull()
            Me(Me.tableUsuariosConsRapidaCifrada.LogInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaCifrada.NombUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombUsuarioNull()
            Me(Me.tableUsuariosConsRapidaCifrada.NombUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRolNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaCifrada.RolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRolNull()
            Me(Me.tableUsuariosConsRapidaCifrada.RolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstatusNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaCifrada.EstatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstatusNull()
            Me(Me.tableUsuariosConsRapidaCifrada.EstatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsuariosConsRapidaDescifradaRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuariosConsRapidaDescifrada As UsuariosConsRapidaDescifradaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuariosConsRapidaDescifrada = CType(Me.Table,UsuariosConsRapidaDescifradaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuario() As Integer
            Get
                Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioColumn),Integer)
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.LogInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogIn' in table 'UsuariosConsRapidaDescifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.LogInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.NombUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombUsuario' in table 'UsuariosConsRapidaDescifrada' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.NombUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Rol() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.RolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Rol' in table 'UsuariosConsRapidaDescifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.RolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.EstatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Estatus' in table 'UsuariosConsRapidaDescifrada' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.EstatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuarioCifrado() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioCifradoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDUsuarioCifrado' in table 'UsuariosConsRapidaDescifrada' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioCifradoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogInNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaDescifrada.LogInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogInNull()
            Me(Me.tableUsuariosConsRapidaDescifrada.LogInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaDescifrada.NombUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombUsuarioNull()
            Me(Me.tableUsuariosConsRapidaDescifrada.NombUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRolNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaDescifrada.RolColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRolNull()
            Me(Me.tableUsuariosConsRapidaDescifrada.RolColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEstatusNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaDescifrada.EstatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEstatusNull()
            Me(Me.tableUsuariosConsRapidaDescifrada.EstatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDUsuarioCifradoNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioCifradoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDUsuarioCifradoNull()
            Me(Me.tableUsuariosConsRapidaDescifrada.IDUsuarioCifradoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class UsuariosAsignadosCifradosRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuariosAsignadosCifrados As UsuariosAsignadosCifradosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuariosAsignadosCifrados = CType(Me.Table,UsuariosAsignadosCifradosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuario() As String
            Get
                Return CType(Me(Me.tableUsuariosAsignadosCifrados.IDUsuarioColumn),String)
            End Get
            Set
                Me(Me.tableUsuariosAsignadosCifrados.IDUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosCifrados.chkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'chk' in table 'UsuariosAsignadosCifrados' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosCifrados.chkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosCifrados.LogInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogIn' in table 'UsuariosAsignadosCifrados' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosCifrados.LogInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosCifrados.NombUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombUsuario' in table 'UsuariosAsignadosCifrados' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosCifrados.NombUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IschkNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosCifrados.chkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetchkNull()
            Me(Me.tableUsuariosAsignadosCifrados.chkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogInNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosCifrados.LogInColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogInNull()
            Me(Me.tableUsuariosAsignadosCifrados.LogInColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosCifrados.NombUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombUsuarioNull()
            Me(Me.tableUsuariosAsignadosCifrados.NombUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UsuariosAsignadosDecifradosRow
        Inherits Global.System.Data.DataRow
        
        Private tableUsuariosAsignadosDecifrados As UsuariosAsignadosDecifradosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUsuariosAsignadosDecifrados = CType(Me.Table,UsuariosAsignadosDecifradosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuario() As Integer
            Get
                Return CType(Me(Me.tableUsuariosAsignadosDecifrados.IDUsuarioColumn),Integer)
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.IDUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property chk() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.chkColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'chk' in table 'UsuariosAsignadosDecifrados' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.chkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogIn() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.LogInColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogIn' in table 'UsuariosAsignadosDecifrados' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.LogInColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.NombUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombUsuario' in table 'UsuariosAsignadosDecifrados' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.NombUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDUsuarioCifrado() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.IDUsuarioCifradoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDUsuarioCifrado' in table 'UsuariosAsignadosDecifrados' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.IDUsuarioCifradoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property resultado() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.resultadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'resultado' in table 'UsuariosAsignadosDecifrados' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.resultadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Column1() As String
            Get
                Try 
                    Return CType(Me(Me.tableUsuariosAsignadosDecifrados.Column1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Column1' in table 'UsuariosAsignadosDecifrados' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableUsuariosAsignadosDecifrados.Column1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IschkNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.chkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetchkNull()
            Me(Me.tableUsuariosAsignadosDecifrados.chkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogInNull() As Boolean
            Return Me.IsNull(Me.tableUsuariosAsignadosDecifrados.LogInColumn)
        End Function
        
    End Class
    
End Class
