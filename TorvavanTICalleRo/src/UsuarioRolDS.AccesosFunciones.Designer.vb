Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AccesosOperacionesCamposDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event AccesosOperacionesCamposRowDeleted As AccesosOperacionesCamposRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAccesosOperacionesCamposRow(ByVal row As AccesosOperacionesCamposRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAccesosOperacionesCamposRow( _
                    ByVal IDAplicacion As Integer,  _
                    ByVal IDModulo As Long,  _
                    ByVal IDFuncion As Long,  _
                    ByVal IDOperacion As Long,  _
                    ByVal IDCampo As Long,  _
                    ByVal NombreCampo As String,  _
                    ByVal Derecho As Long) As AccesosOperacionesCamposRow
            Dim rowAccesosOperacionesCamposRow As AccesosOperacionesCamposRow = CType(Me.NewRow,AccesosOperacionesCamposRow)
            Dim columnValuesArray() As Object = New Object() {IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo, NombreCampo, Derecho}
            rowAccesosOperacionesCamposRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccesosOperacionesCamposRow)
            Return rowAccesosOperacionesCamposRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAplicacionIDModuloIDFuncionIDOperacionIDCampo( _
                    ByVal IDAplicacion As Integer,  _
                    ByVal IDModulo As Long,  _
                    ByVal IDFuncion As Long,  _
                    ByVal IDOperacion As Long,  _
                    ByVal IDCampo As Long) As AccesosOperacionesCamposRow
            Return CType(Me.Rows.Find(New Object() {IDAplicacion, IDModulo, IDFuncion, IDOperacion, IDCampo}),AccesosOperacionesCamposRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccesosOperacionesCamposDataTable = CType(MyBase.Clone,AccesosOperacionesCamposDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccesosOperacionesCamposDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnIDOperacion = MyBase.Columns("IDOperacion")
            Me.columnIDCampo = MyBase.Columns("IDCampo")
            Me.columnNombreCampo = MyBase.Columns("NombreCampo")
            Me.columnDerecho = MyBase.Columns("Derecho")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnIDOperacion = New Global.System.Data.DataColumn("IDOperacion", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDOperacion)
            Me.columnIDCampo = New Global.System.Data.DataColumn("IDCampo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCampo)
            Me.columnNombreCampo = New Global.System.Data.DataColumn("NombreCampo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCampo)
            Me.columnDerecho = New Global.System.Data.DataColumn("Derecho", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDerecho)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAplicacion, Me.columnIDModulo, Me.columnIDFuncion, Me.columnIDOperacion, Me.columnIDCampo}, true))
            Me.columnIDAplicacion.AllowDBNull = false
            Me.columnIDModulo.AllowDBNull = false
            Me.columnIDFuncion.AllowDBNull = false
            Me.columnIDOperacion.AllowDBNull = false
            Me.columnIDCampo.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAccesosOperacionesCamposRow() As AccesosOperacionesCamposRow
            Return CType(Me.NewRow,AccesosOperacionesCamposRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccesosOperacionesCamposRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccesosOperacionesCamposRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccesosOperacionesCamposRowChangedEvent) Is Nothing) Then
                RaiseEvent AccesosOperacionesCamposRowChanged(Me, New AccesosOperacionesCamposRowChangeEvent(CType(e.Row,AccesosOperacionesCamposRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccesosOperacionesCamposRowChangingEvent) Is Nothing) Then
                RaiseEvent AccesosOperacionesCamposRowChanging(Me, New AccesosOperacionesCamposRowChangeEvent(CType(e.Row,AccesosOperacionesCamposRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccesosOperacionesCamposRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccesosOperacionesCamposRowDeleted(Me, New AccesosOperacionesCamposRowChangeEvent(CType(e.Row,AccesosOperacionesCamposRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccesosOperacionesCamposRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccesosOperacionesCamposRowDeleting(Me, New AccesosOperacionesCamposRowChangeEvent(CType(e.Row,AccesosOperacionesCamposRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAccesosOperacionesCamposRow(ByVal row As AccesosOperacionesCamposRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As UsuarioRolDS = New UsuarioRolDS()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AccesosOperacionesCamposDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
        
        Private Sub AccesosOperacionesCamposDataTable_AccesosOperacionesCamposRowChanging(ByVal sender As Object, ByVal e As AccesosOperacionesCamposRowChangeEvent) Handles Me.AccesosOperacionesCamposRowChanging
        End Sub
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class AccesosFuncionesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnIDFuncion As Global.System.Data.DataColumn
        
        Private columnNombFuncion As Global.System.Data.DataColumn
        
        Private columnDerecho As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccesosFunciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DerechoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDerecho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Default Public ReadOnly Property Item(ByVal index As Integer) As AccesosFuncionesRow
            Get
                Return CType(Me.Rows(index),AccesosFuncionesRow)
            End Get
        End Property
        
        Public Event AccesosFuncionesRowChanging As AccesosFuncionesRowChangeEventHandler
        
        Public Event AccesosFuncionesRowChanged As AccesosFuncionesRowChangeEventHandler
        
        Public Event AccesosFuncionesRowDeleting As AccesosFuncionesRowChangeEventHandler
        
        Public Event AccesosFuncionesRowDeleted As AccesosFuncionesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAccesosFuncionesRow(ByVal row As AccesosFuncionesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAccesosFuncionesRow(ByVal IDAplicacion As Integer, ByVal IDModulo As Long, ByVal IDFuncion As Long, ByVal NombFuncion As String, ByVal Derecho As Byte) As AccesosFuncionesRow
            Dim rowAccesosFuncionesRow As AccesosFuncionesRow = CType(Me.NewRow,AccesosFuncionesRow)
            Dim columnValuesArray() As Object = New Object() {IDAplicacion, IDModulo, IDFuncion, NombFuncion, Derecho}
            rowAccesosFuncionesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAccesosFuncionesRow)
            Return rowAccesosFuncionesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAplicacionIDModuloIDFuncion(ByVal IDAplicacion As Integer, ByVal IDModulo As Long, ByVal IDFuncion As Long) As AccesosFuncionesRow
            Return CType(Me.Rows.Find(New Object() {IDAplicacion, IDModulo, IDFuncion}),AccesosFuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AccesosFuncionesDataTable = CType(MyBase.Clone,AccesosFuncionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AccesosFuncionesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnNombFuncion = MyBase.Columns("NombFuncion")
            Me.columnDerecho = MyBase.Columns("Derecho")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnNombFuncion = New Global.System.Data.DataColumn("NombFuncion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombFuncion)
            Me.columnDerecho = New Global.System.Data.DataColumn("Derecho", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDerecho)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAplicacion, Me.columnIDModulo, Me.columnIDFuncion}, true))
            Me.columnIDAplicacion.AllowDBNull = false
            Me.columnIDModulo.AllowDBNull = false
            Me.columnIDFuncion.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAccesosFuncionesRow() As AccesosFuncionesRow
            Return CType(Me.NewRow,AccesosFuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AccesosFuncionesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AccesosFuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AccesosFuncionesRowChangedEvent) Is Nothing) Then
                RaiseEvent AccesosFuncionesRowChanged(Me, New AccesosFuncionesRowChangeEvent(CType(e.Row,AccesosFuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AccesosFuncionesRowChangingEvent) Is Nothing) Then
                RaiseEvent AccesosFuncionesRowChanging(Me, New AccesosFuncionesRowChangeEvent(CType(e.Row,AccesosFuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AccesosFuncionesRowDeletedEvent) Is Nothing) Then
                RaiseEvent AccesosFuncionesRowDeleted(Me, New AccesosFuncionesRowChangeEvent(CType(e.Row,AccesosFuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AccesosFuncionesRowDeletingEvent) Is Nothing) Then
                RaiseEvent AccesosFuncionesRowDeleting(Me, New AccesosFuncionesRowChangeEvent(CType(e.Row,AccesosFuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAccesosFuncionesRow(ByVal row As AccesosFuncionesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As UsuarioRolDS = New UsuarioRolDS()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AccesosFuncionesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AccesosModulosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnNombModulo As Global.System.Data.DataColumn
        
        Private columnDerecho As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AccesosModulos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
    End Class
    
End Class
