Option Strict Off
Option Explicit On

Namespace ServiciosDSTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ServiciosElectronicosDTTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "ServiciosElectronicosDT"
            tableMapping.ColumnMappings.Add("codigoServicioElectronico", "codigoServicioElectronico")
            tableMapping.ColumnMappings.Add("SKU", "SKU")
            tableMapping.ColumnMappings.Add("descripcion", "descripcion")
            tableMapping.ColumnMappings.Add("tipoServicioTAE", "tipoServicioTAE")
            tableMapping.ColumnMappings.Add("telefonica", "telefonica")
            tableMapping.ColumnMappings.Add("proveedor", "proveedor")
            tableMapping.ColumnMappings.Add("importe", "importe")
            tableMapping.ColumnMappings.Add("tasaIVA", "tasaIVA")
            tableMapping.ColumnMappings.Add("cobrarComision", "cobrarComision")
            tableMapping.ColumnMappings.Add("importeComision", "importeComision")
            tableMapping.ColumnMappings.Add("tasaIVAComision", "tasaIVAComision")
            tableMapping.ColumnMappings.Add("longitudReferencia", "longitudReferencia")
            tableMapping.ColumnMappings.Add("caracteresPermitidosReferencia", "caracteresPermitidosReferencia")
            tableMapping.ColumnMappings.Add("status", "status")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[catServiciosElectronicosCat] WHERE (([codigoServicioElectronic"& _ 
                "o] = @Original_codigoServicioElectronico) AND ([SKU] = @Original_SKU) AND ([desc"& _ 
                "ripcion] = @Original_descripcion) AND ([tipoServicioTAE] = @Original_tipoServici"& _ 
                "oTAE) AND ([telefonica] = @Original_telefonica) AND ([proveedor] = @Original_pro"& _ 
                "veedor) AND ([importe] = @Original_importe) AND ([tasaIVA] = @Original_tasaIVA) "& _ 
                "AND ([cobrarComision] = @Original_cobrarComision) AND ([importeComision] = @Ori"& _ 
                "ginal_importeComision) AND ([tasaIVAComision] = @Original_tasaIVAComision) AND ("& _ 
                "[longitudReferencia] = @Original_longitudReferencia) AND ([caracteresPermitidosR"& _ 
                "eferencia] = @Original_caracteresPermitidosReferencia) AND ([status] = @Original"& _ 
                "_status))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoServicioElectronico", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoServicioElectronico", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SKU", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SKU", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descripcion", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoServicioTAE", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoServicioTAE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_telefonica", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "telefonica", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_proveedor", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "proveedor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importe", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importe", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cobrarComision", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cobrarComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeComision", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVAComision", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVAComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_longitudReferencia", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "longitudReferencia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_caracteresPermitidosReferencia", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "caracteresPermitidosReferencia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_status", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "status", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[catServiciosElectronicosCat] ([SKU], [descripcion], [tipoServi"& _ 
                "cioTAE], [telefonica], [proveedor], [importe], [tasaIVA], [cobrarComision], [imp"& _ 
                "orteComision], [tasaIVAComision], [longitudReferencia], [caracteresPermitidosRef"& _ 
                "erencia], [status]) VALUES (@SKU, @descripcion, @tipoServicioTAE, @telefonica, @"& _ 
                "proveedor, @importe, @tasaIVA, @cobrarComision, @importeComision, @tasaIVAComisi"& _ 
                "on, @longitudReferencia, @caracteresPermitidosReferencia, @status);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoServicioElectroni"& _ 
                "co, SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, tasaIVA, "& _ 
                "cobrarComision, importeComision, tasaIVAComision, longitudReferencia, caracteres"& _ 
                "PermitidosReferencia, status FROM catServiciosElectronicosCat WHERE (codigoServic"& _ 
                "ioElectronico = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SKU", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SKU", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descripcion", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoServicioTAE", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoServicioTAE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@telefonica", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "telefonica", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@proveedor", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "proveedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importe", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importe", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cobrarComision", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cobrarComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeComision", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVAComision", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVAComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@longitudReferencia", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "longitudReferencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@caracteresPermitidosReferencia", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "caracteresPermitidosReferencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "status", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[catServiciosElectronicosCat] SET [SKU] = @SKU, [descripcion] = @des"& _ 
                "cripcion, [tipoServicioTAE] = @tipoServicioTAE, [telefonica] = @telefonica, [pro"& _ 
                "veedor] = @proveedor, [importe] = @importe, [tasaIVA] = @tasaIVA, [cobrarComisio"& _ 
                "n] = @cobrarComision, [importeComision] = @importeComision, [tasaIVAComision] = "& _ 
                "@tasaIVAComision, [longitudReferencia] = @longitudReferencia, [caracteresPermiti"& _ 
                "dosReferencia] = @caracteresPermitidosReferencia, [status] = @status WHERE (([co"& _ 
                "digoServicioElectronico] = @Original_codigoServicioElectronico) AND ([SKU] = @Or"& _ 
                "iginal_SKU) AND ([descripcion] = @Original_descripcion) AND ([tipoServicioTAE] ="& _ 
                " @Original_tipoServicioTAE) AND ([telefonica] = @Original_telefonica) AND ([prov"& _ 
                "eedor] = @Original_proveedor) AND ([importe] = @Original_importe) AND ([tasaIVA]"& _ 
                " = @Original_tasaIVA) AND ([cobrarComision] = @Original_cobrarComision) AND ([i"& _ 
                "mporteComision] = @Original_importeComision) AND ([tasaIVAComision] = @Original"& _ 
                "_tasaIVAComision) AND ([longitudReferencia] = @Original_longitudReferencia) AND"& _ 
                " ([caracteresPermitidosReferencia] = @Original_caracteresPermitidosReferencia) "& _ 
                "AND ([status] = @Original_status));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT codigoServicioElectronico, "& _ 
                "SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, tasaIVA, cobr"& _ 
                "arComision, importeComision, tasaIVAComision, longitudReferencia, caracteresPerm"& _ 
                "itidosReferencia, status FROM catServiciosElectronicosCat WHERE (codigoServicioE"& _ 
                "lectronico = @codigoServicioElectronico)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SKU", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SKU", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@descripcion", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcion", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tipoServicioTAE", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoServicioTAE", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@telefonica", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "telefonica", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@proveedor", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "proveedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importe", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importe", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cobrarComision", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cobrarComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@importeComision", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tasaIVAComision", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVAComision", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@longitudReferencia", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "longitudReferencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@caracteresPermitidosReferencia", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "caracteresPermitidosReferencia", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@status", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "status", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_codigoServicioElectronico", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoServicioElectronico", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_SKU", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "SKU", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_descripcion", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "descripcion", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tipoServicioTAE", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tipoServicioTAE", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_telefonica", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "telefonica", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_proveedor", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "proveedor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importe", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importe", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVA", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVA", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cobrarComision", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cobrarComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_importeComision", Global.System.Data.SqlDbType.Money, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "importeComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_tasaIVAComision", Global.System.Data.SqlDbType.SmallMoney, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "tasaIVAComision", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_longitudReferencia", Global.System.Data.SqlDbType.TinyInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "longitudReferencia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_caracteresPermitidosReferencia", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "caracteresPermitidosReferencia", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_status", Global.System.Data.SqlDbType.[Char], 0, Global.System.Data.ParameterDirection.Input, 0, 0, "status", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@codigoServicioElectronico", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "codigoServicioElectronico", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection
            Me._connection.ConnectionString = Global.ModuloVentas.My.MySettings.Default.BDBelvoVioProduccionConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT codigoServicioElectronico, SKU, descripcion, tipoServicioTAE, telefonica,"& _ 
                " proveedor, importe, tasaIVA, cobrarComision, importeComision, tasaIVAComision, "& _ 
                "longitudReferencia, caracteresPermitidosReferencia, status FROM dbo.catServicios"& _ 
                "ElectronicosCat"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As ServiciosDS.ServiciosElectronicosDTDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As ServiciosDS.ServiciosElectronicosDTDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As ServiciosDS.ServiciosElectronicosDTDataTable = New ServiciosDS.ServiciosElectronicosDTDataTable
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As ServiciosDS.ServiciosElectronicosDTDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As ServiciosDS) As Integer
            Return Me.Adapter.Update(dataSet, "ServiciosElectronicosDT")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_codigoServicioElectronico As Integer, ByVal Original_SKU As String, ByVal Original_descripcion As String, ByVal Original_tipoServicioTAE As Boolean, ByVal Original_telefonica As Byte, ByVal Original_proveedor As Byte, ByVal Original_importe As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_cobrarComision As Boolean, ByVal Original_importeComision As Decimal, ByVal Original_tasaIVAComision As Decimal, ByVal Original_longitudReferencia As Byte, ByVal Original_caracteresPermitidosReferencia As String, ByVal Original_status As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_codigoServicioElectronico,Integer)
            If (Original_SKU Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SKU")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_SKU,String)
            End If
            If (Original_descripcion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_descripcion")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_descripcion,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_tipoServicioTAE,Boolean)
            Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_telefonica,Byte)
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_proveedor,Byte)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_importe,Decimal)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_tasaIVA,Decimal)
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_cobrarComision,Boolean)
            Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_importeComision,Decimal)
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_tasaIVAComision,Decimal)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_longitudReferencia,Byte)
            If (Original_caracteresPermitidosReferencia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_caracteresPermitidosReferencia")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_caracteresPermitidosReferencia,String)
            End If
            If (Original_status Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_status")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_status,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal SKU As String, ByVal descripcion As String, ByVal tipoServicioTAE As Boolean, ByVal telefonica As Byte, ByVal proveedor As Byte, ByVal importe As Decimal, ByVal tasaIVA As Decimal, ByVal cobrarComision As Boolean, ByVal importeComision As Decimal, ByVal tasaIVAComision As Decimal, ByVal longitudReferencia As Byte, ByVal caracteresPermitidosReferencia As String, ByVal status As String) As Integer
            If (SKU Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SKU")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(SKU,String)
            End If
            If (descripcion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("descripcion")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(descripcion,String)
            End If
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(tipoServicioTAE,Boolean)
            Me.Adapter.InsertCommand.Parameters(3).Value = CType(telefonica,Byte)
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(proveedor,Byte)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(importe,Decimal)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(tasaIVA,Decimal)
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(cobrarComision,Boolean)
            Me.Adapter.InsertCommand.Parameters(8).Value = CType(importeComision,Decimal)
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(tasaIVAComision,Decimal)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(longitudReferencia,Byte)
            If (caracteresPermitidosReferencia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("caracteresPermitidosReferencia")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(caracteresPermitidosReferencia,String)
            End If
            If (status Is Nothing) Then
                Throw New Global.System.ArgumentNullException("status")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(status,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal SKU As String, ByVal descripcion As String, ByVal tipoServicioTAE As Boolean, ByVal telefonica As Byte, ByVal proveedor As Byte, ByVal importe As Decimal, ByVal tasaIVA As Decimal, ByVal cobrarComision As Boolean, ByVal importeComision As Decimal, ByVal tasaIVAComision As Decimal, ByVal longitudReferencia As Byte, ByVal caracteresPermitidosReferencia As String, ByVal status As String, ByVal Original_codigoServicioElectronico As Integer, ByVal Original_SKU As String, ByVal Original_descripcion As String, ByVal Original_tipoServicioTAE As Boolean, ByVal Original_telefonica As Byte, ByVal Original_proveedor As Byte, ByVal Original_importe As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_cobrarComision As Boolean, ByVal Original_importeComision As Decimal, ByVal Original_tasaIVAComision As Decimal, ByVal Original_longitudReferencia As Byte, ByVal Original_caracteresPermitidosReferencia As String, ByVal Original_status As String, ByVal codigoServicioElectronico As Integer) As Integer
            If (SKU Is Nothing) Then
                Throw New Global.System.ArgumentNullException("SKU")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(SKU,String)
            End If
            If (descripcion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("descripcion")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(descripcion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(tipoServicioTAE,Boolean)
            Me.Adapter.UpdateCommand.Parameters(3).Value = CType(telefonica,Byte)
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(proveedor,Byte)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(importe,Decimal)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(tasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(cobrarComision,Boolean)
            Me.Adapter.UpdateCommand.Parameters(8).Value = CType(importeComision,Decimal)
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(tasaIVAComision,Decimal)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(longitudReferencia,Byte)
            If (caracteresPermitidosReferencia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("caracteresPermitidosReferencia")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(caracteresPermitidosReferencia,String)
            End If
            If (status Is Nothing) Then
                Throw New Global.System.ArgumentNullException("status")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(status,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_codigoServicioElectronico,Integer)
            If (Original_SKU Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_SKU")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(Original_SKU,String)
            End If
            If (Original_descripcion Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_descripcion")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_descripcion,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(Original_tipoServicioTAE,Boolean)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_telefonica,Byte)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(Original_proveedor,Byte)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_importe,Decimal)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_tasaIVA,Decimal)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_cobrarComision,Boolean)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_importeComision,Decimal)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_tasaIVAComision,Decimal)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_longitudReferencia,Byte)
            If (Original_caracteresPermitidosReferencia Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_caracteresPermitidosReferencia")
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_caracteresPermitidosReferencia,String)
            End If
            If (Original_status Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_status")
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_status,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(codigoServicioElectronico,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Dim returnValue As Integer
            Try 
                returnValue = Me.Adapter.UpdateCommand.ExecuteNonQuery
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal SKU As String, ByVal descripcion As String, ByVal tipoServicioTAE As Boolean, ByVal telefonica As Byte, ByVal proveedor As Byte, ByVal importe As Decimal, ByVal tasaIVA As Decimal, ByVal cobrarComision As Boolean, ByVal importeComision As Decimal, ByVal tasaIVAComision As Decimal, ByVal longitudReferencia As Byte, ByVal caracteresPermitidosReferencia As String, ByVal status As String, ByVal Original_codigoServicioElectronico As Integer, ByVal Original_SKU As String, ByVal Original_descripcion As String, ByVal Original_tipoServicioTAE As Boolean, ByVal Original_telefonica As Byte, ByVal Original_proveedor As Byte, ByVal Original_importe As Decimal, ByVal Original_tasaIVA As Decimal, ByVal Original_cobrarComision As Boolean, ByVal Original_importeComision As Decimal, ByVal Original_tasaIVAComision As Decimal, ByVal Original_longitudReferencia As Byte, ByVal Original_caracteresPermitidosReferencia As String, ByVal Original_status As String) As Integer
            Return Me.Update(SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, tasaIVA, cobrarComision, importeComision, tasaIVAComision, longitudReferencia, caracteresPermitidosReferencia, status, Original_codigoServicioElectronico, Original_SKU, Original_descripcion, Original_tipoServicioTAE, Original_telefonica, Original_proveedor, Original_importe, Original_tasaIVA, Original_cobrarComision, Original_importeComision, Original_tasaIVAComision, Original_longitudReferencia, Original_caracteresPermitidosReferencia, Original_status, Original_codigoServicioElectronico)
        End Function
    End Class
    
End Namespace
